' Stand-in for Microsoft Chart Controls (System.Windows.Forms.DataVisualization.Charting): Mono's own assembly of that
' name is an unfinished copy whose ChartAreas.Add and Series.Add throw NotImplementedException, so the program builds
' against these types instead. A chart draws its series with GDI+ in its first chart area (lines with markers and value
' labels over the points' axis labels, the Y axis scaled to the data or to the set Minimum/Maximum), a legend on the
' right, and prints itself through a PrintDocument.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        Line = 3
    End Enum

    Public Enum MarkerStyle
        None = 0
        Square = 1
        Circle = 2
        Diamond = 3
        Triangle = 4
        Cross = 5
    End Enum

    Public Enum IntervalAutoMode
        FixedCount = 0
        VariableCount = 1
    End Enum

    Public Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits ObjectModel.Collection(Of T)
        Friend Owner As Chart
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found = Items.FirstOrDefault(Function(x) x.Name = name)
                If found Is Nothing Then Throw New ArgumentException("No chart element named '" & name & "'.")
                Return found
            End Get
        End Property
        ''' <summary>
        ''' Names are not checked here, so a duplicate name is accepted and the name indexer returns
        ''' the first match; Chart Controls instead rejects a second element with the same name by
        ''' throwing ArgumentException.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : Owner?.Invalidate()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Owner?.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Owner?.Invalidate()
        End Sub
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class Axis
        Public ReadOnly Property MajorGrid As New Grid
        Public Property IsMarginVisible As Boolean = True
        ''' <summary>
        ''' This stub stores IntervalAutoMode but never reads it when drawing. Label spacing comes
        ''' only from the step and the label widths worked out in PaintChart.
        ''' </summary>
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsStartedFromZero As Boolean = True
        ' NaN: taken from the data.
        Public Property Maximum As Double = Double.NaN
        Public Property Minimum As Double = Double.NaN
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        ' The scale is worked out each time the chart is drawn.
        Public Sub RecalculateAxesScale()
        End Sub
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property AxisLabel As String = ""
        Public Property IsEmpty As Boolean
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
    End Class

    Public Class DataPointCollection
        Inherits ObjectModel.Collection(Of DataPoint)
        ' One point per X value: a text X becomes the point's axis label; a Y that is Nothing, DBNull or no number
        ' makes an empty point (Y 0).
        Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues As IEnumerable())
            Clear()
            ' Only the first Y source is read, and any further yValues arguments are ignored.
            ' Chart Controls binds each array to the point's matching Y value.
            Dim xs = xValue.Cast(Of Object)().ToList(), ys = yValues(0).Cast(Of Object)().ToList()
            For i = 0 To xs.Count - 1
                Dim p As New DataPoint, y = If(i < ys.Count, ys(i), Nothing)
                If TypeOf xs(i) Is String Then p.AxisLabel = CStr(xs(i)) Else p.XValue = CDbl(xs(i))
                If y Is Nothing OrElse IsDBNull(y) OrElse Not IsNumeric(y) Then p.IsEmpty = True Else p.YValues = {CDbl(y)}
                Add(p)
            Next
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        ''' <summary>
        ''' This stub defaults a new series to Line. In Chart Controls the default ChartType is
        ''' Column, so a series left without a type draws as a line here but as columns there.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property Color As Color = Color.Empty
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class PrintingManager
        Private ReadOnly _chart As Chart
        Friend Sub New(chart As Chart)
            _chart = chart
            PrintDocument = New PrintDocument With {.DocumentName = chart.Name}
            AddHandler PrintDocument.PrintPage, Sub(s, e) PrintPaint(e.Graphics, e.MarginBounds)
        End Sub
        Public Property PrintDocument As PrintDocument
        ' Prints on the document's printer (after the print dialog when showPrintDialog).
        Public Sub Print(showPrintDialog As Boolean)
            If showPrintDialog Then
                Using dlg As New PrintDialog With {.Document = PrintDocument}
                    If dlg.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            PrintDocument.Print()
        End Sub
        Public Sub PrintPreview()
            Using dlg As New PrintPreviewDialog With {.Document = PrintDocument}
                dlg.ShowDialog()
            End Using
        End Sub
        ' Draws the chart as it shows on screen, scaled to fit position.
        Public Sub PrintPaint(graphics As Graphics, position As Rectangle)
            Dim w = Math.Max(1, _chart.Width), h = Math.Max(1, _chart.Height)
            Dim scale = Math.Min(position.Width / w, position.Height / h)
            Dim state = graphics.Save()
            graphics.TranslateTransform(position.Left, position.Top)
            graphics.ScaleTransform(CSng(scale), CSng(scale))
            _chart.PaintChart(graphics, New Rectangle(0, 0, w, h))
            graphics.Restore(state)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130),
            Color.FromArgb(18, 156, 221), Color.FromArgb(202, 107, 75), Color.FromArgb(0, 92, 219), Color.FromArgb(243, 210, 136),
            Color.FromArgb(80, 99, 129), Color.FromArgb(241, 185, 168), Color.FromArgb(224, 131, 10), Color.FromArgb(120, 147, 190)}

        Public Sub New()
            ChartAreas = New ChartNamedElementCollection(Of ChartArea) With {.Owner = Me}
            Legends = New ChartNamedElementCollection(Of Legend) With {.Owner = Me}
            Series = New ChartNamedElementCollection(Of Series) With {.Owner = Me}
            Printing = New PrintingManager(Me)
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub
        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)
        Public ReadOnly Property Printing As PrintingManager

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            PaintChart(e.Graphics, ClientRectangle)
        End Sub

        Private Shared Function NiceStep(range As Double) As Double
            If range <= 0 Then Return 1
            Dim raw = range / 6, mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each m In {1, 2, 5, 10}
                If raw <= m * mag Then Return m * mag
            Next
            Return 10 * mag
        End Function

        Private Shared Sub DrawMarker(g As Graphics, style As MarkerStyle, c As Color, p As PointF, size As Integer)
            Dim r = size / 2.0F
            Using b As New SolidBrush(c)
                Select Case style
                    Case MarkerStyle.Square : g.FillRectangle(b, p.X - r, p.Y - r, size, size)
                    Case MarkerStyle.Circle : g.FillEllipse(b, p.X - r, p.Y - r, size, size)
                    Case MarkerStyle.Diamond : g.FillPolygon(b, {New PointF(p.X, p.Y - r), New PointF(p.X + r, p.Y), New PointF(p.X, p.Y + r), New PointF(p.X - r, p.Y)})
                    Case MarkerStyle.Triangle : g.FillPolygon(b, {New PointF(p.X, p.Y - r), New PointF(p.X + r, p.Y + r), New PointF(p.X - r, p.Y + r)})
                    Case MarkerStyle.Cross
                        Using pen As New Pen(c, 2)
                            g.DrawLine(pen, p.X - r, p.Y - r, p.X + r, p.Y + r) : g.DrawLine(pen, p.X - r, p.Y + r, p.X + r, p.Y - r)
                        End Using
                End Select
            End Using
        End Sub

        ' Draws the chart in bounds: the series of the first chart area over their points' axis labels, a legend on the right.
        Friend Sub PaintChart(g As Graphics, bounds As Rectangle)
            Using b As New SolidBrush(BackColor)
                g.FillRectangle(b, bounds)
            End Using
            If ChartAreas.Count = 0 Then Return
            ' Every series is drawn in the first chart area, whatever its ChartArea or Legend name
            ' says. A name that matches no area or legend is never noticed. Chart Controls places
            ' each series in the area named and rejects a name it cannot find.
            Dim area = ChartAreas(0), shown = Series.Where(Function(s) s.Points.Count > 0).ToList()
            Dim values = shown.SelectMany(Function(s) s.Points).Where(Function(p) Not p.IsEmpty).Select(Function(p) p.YValues(0)).ToList()
            Dim n = shown.Select(Function(s) s.Points.Count).DefaultIfEmpty(0).Max()

            ' The Y range: the set Minimum/Maximum, else the data's (from zero when IsStartedFromZero), widened to whole steps.
            Dim lo = If(values.Count > 0, values.Min(), 0.0), hi = If(values.Count > 0, values.Max(), 1.0)
            If area.AxisY.IsStartedFromZero Then lo = Math.Min(lo, 0) : hi = Math.Max(hi, 0)
            If hi <= lo Then hi = lo + 1
            Dim yStep = NiceStep(hi - lo)
            lo = If(Double.IsNaN(area.AxisY.Minimum), Math.Floor(lo / yStep) * yStep, area.AxisY.Minimum)
            hi = If(Double.IsNaN(area.AxisY.Maximum), Math.Ceiling(hi / yStep) * yStep, area.AxisY.Maximum)
            If hi <= lo Then hi = lo + yStep
            If area.AxisY.IsMarginVisible AndAlso Double.IsNaN(area.AxisY.Maximum) Then hi += yStep

            Dim font = Me.Font
            Dim yLabels As New List(Of Double)
            For v = Math.Ceiling(lo / yStep) * yStep To hi + yStep / 1000 Step yStep
                yLabels.Add(Math.Round(v, 6))
            Next
            Dim labelW = yLabels.Select(Function(v) g.MeasureString(CStr(v), font).Width).DefaultIfEmpty(20).Max()
            Dim legendW = If(Legends.Count > 0 AndAlso shown.Count > 0, shown.Select(Function(s) g.MeasureString(s.Name, font).Width).Max() + 40, 0)
            Dim xLabels = Enumerable.Range(0, n).Select(Function(i) shown.Select(Function(s) If(i < s.Points.Count, s.Points(i).AxisLabel, "")).FirstOrDefault(Function(t) t <> "")).ToList()
            Dim xLabelH = xLabels.Select(Function(t) g.MeasureString(If(t, ""), font).Height).DefaultIfEmpty(font.Height).Max()
            Dim plot = New RectangleF(bounds.Left + labelW + 10, bounds.Top + 10, Math.Max(10, bounds.Width - labelW - 20 - legendW), Math.Max(10, bounds.Height - xLabelH - 28))
            Dim slot = plot.Width / Math.Max(1, n)
            Dim px = Function(i As Integer) plot.Left + slot * (i + 0.5F)
            Dim py = Function(v As Double) CSng(plot.Bottom - (v - lo) / (hi - lo) * plot.Height)

            ' Grid lines, Y labels, X labels (every k-th where they would overlap) and the axes.
            Using gridPen As New Pen(area.AxisY.MajorGrid.LineColor), xGridPen As New Pen(area.AxisX.MajorGrid.LineColor)
                For Each v In yLabels
                    If area.AxisY.MajorGrid.Enabled Then g.DrawLine(gridPen, plot.Left, py(v), plot.Right, py(v))
                    Dim sz = g.MeasureString(CStr(v), font)
                    g.DrawString(CStr(v), font, Brushes.Black, plot.Left - sz.Width - 4, py(v) - sz.Height / 2)
                Next
                Dim widest = xLabels.Select(Function(t) g.MeasureString(If(t, ""), font).Width).DefaultIfEmpty(1).Max() + 4
                Dim every = Math.Max(1, CInt(Math.Ceiling(widest / Math.Max(1, slot))))
                For i = 0 To n - 1
                    If area.AxisX.MajorGrid.Enabled Then g.DrawLine(xGridPen, px(i), plot.Top, px(i), plot.Bottom)
                    If i Mod every <> 0 OrElse String.IsNullOrEmpty(xLabels(i)) Then Continue For
                    Dim sz = g.MeasureString(xLabels(i), font)
                    g.DrawLine(Pens.Black, px(i), plot.Bottom, px(i), plot.Bottom + 4)
                    Using fmt As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(xLabels(i), font, Brushes.Black, New RectangleF(px(i) - sz.Width / 2 - 2, plot.Bottom + 6, sz.Width + 4, sz.Height), fmt)
                    End Using
                Next
            End Using
            g.DrawLine(Pens.Black, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Black, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            ' The series: a line through the points that are not empty, markers and value labels.
            Dim oldMode = g.SmoothingMode
            g.SmoothingMode = SmoothingMode.AntiAlias
            For k = 0 To shown.Count - 1
                Dim s = shown(k), c = If(s.Color.IsEmpty, Palette(k Mod Palette.Length), s.Color)
                Dim idx = Enumerable.Range(0, s.Points.Count).Where(Function(i) Not s.Points(i).IsEmpty).ToList()
                Dim pts = idx.Select(Function(i) New PointF(px(i), py(s.Points(i).YValues(0)))).ToArray()
                If s.ChartType = SeriesChartType.Line AndAlso pts.Length > 1 Then
                    Using pen As New Pen(c, 2)
                        g.DrawLines(pen, pts)
                    End Using
                End If
                For j = 0 To pts.Length - 1
                    Dim p = s.Points(idx(j))
                    If s.MarkerStyle <> MarkerStyle.None Then DrawMarker(g, s.MarkerStyle, If(s.MarkerColor.IsEmpty, c, s.MarkerColor), pts(j), s.MarkerSize)
                    If s.ChartType = SeriesChartType.Point AndAlso s.MarkerStyle = MarkerStyle.None Then DrawMarker(g, MarkerStyle.Circle, c, pts(j), s.MarkerSize)
                    If p.IsValueShownAsLabel Then
                        Dim text = CStr(p.YValues(0)), sz = g.MeasureString(text, font)
                        g.DrawString(text, font, Brushes.Black, pts(j).X - sz.Width / 2, pts(j).Y - sz.Height - s.MarkerSize)
                    End If
                Next
            Next
            g.SmoothingMode = oldMode

            ' The legend: one entry per series.
            If legendW > 0 Then
                Dim y = plot.Top
                For k = 0 To shown.Count - 1
                    Dim s = shown(k), c = If(s.Color.IsEmpty, Palette(k Mod Palette.Length), s.Color)
                    Using pen As New Pen(c, 2)
                        g.DrawLine(pen, plot.Right + 10, y + font.Height / 2.0F, plot.Right + 30, y + font.Height / 2.0F)
                    End Using
                    If s.MarkerStyle <> MarkerStyle.None Then DrawMarker(g, s.MarkerStyle, If(s.MarkerColor.IsEmpty, c, s.MarkerColor), New PointF(plot.Right + 20, y + font.Height / 2.0F), s.MarkerSize)
                    g.DrawString(s.Name, font, Brushes.Black, plot.Right + 34, y)
                    y += font.Height + 4
                Next
            End If
        End Sub
    End Class

End Namespace
