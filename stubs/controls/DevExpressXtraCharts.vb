' Stand-in for DevExpress.XtraCharts: a chart control that draws its series (lines or points, read from
' their data sources) with GDI+ on an XY diagram, over a category X axis and a numeric Y axis, within the
' axis ranges the code sets; the mouse wheel zooms and dragging scrolls the X axis when the diagram allows it.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraCharts

    Public Enum ViewType
        Line
        Point
    End Enum

    Public Class SeriesViewBase
        Public Property Color As Color
    End Class

    Public Class LineStyle
        Public Property Thickness As Integer = 2
    End Class

    Public Class LineSeriesView
        Inherits SeriesViewBase
        Public ReadOnly Property LineStyle As New LineStyle
    End Class

    Public Class PointSeriesView
        Inherits SeriesViewBase
    End Class

    Public Class Series
        Public Sub New(name As String, kind As ViewType)
            Me.Name = name
            View = If(kind = ViewType.Point, New PointSeriesView, CType(New LineSeriesView, SeriesViewBase))
        End Sub
        Public Property Name As String
        Public ReadOnly Property View As SeriesViewBase
        Public Property ArgumentDataMember As String
        Public ReadOnly Property ValueDataMembers As New List(Of String)
        Public Property DataSource As Object

        ' The (argument, value) pairs of the data source's rows, read through the data members.
        Friend Function GetPoints() As List(Of KeyValuePair(Of String, Double))
            Dim result As New List(Of KeyValuePair(Of String, Double))
            Dim rows = TryCast(DataSource, System.Collections.IEnumerable)
            If rows Is Nothing OrElse ValueDataMembers.Count = 0 Then Return result
            For Each row In rows
                Dim props = TypeDescriptor.GetProperties(row)
                Dim arg = If(String.IsNullOrEmpty(ArgumentDataMember), result.Count, props(ArgumentDataMember)?.GetValue(row))
                Dim v = props(ValueDataMembers(0))?.GetValue(row)
                If v IsNot Nothing AndAlso IsNumeric(v) Then result.Add(New KeyValuePair(Of String, Double)(Convert.ToString(arg), CDbl(v)))
            Next
            Return result
        End Function
    End Class

    Public Class SeriesCollection
        Inherits ObjectModel.Collection(Of Series)
        Private ReadOnly _owner As Control
        Friend Sub New(owner As Control)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, newSeries As Series)
            MyBase.InsertItem(index, newSeries)
            ' Only insertion repaints the chart here. Removing or clearing series, or changing a
            ' series' data source or view, leaves the chart as drawn until something else
            ' invalidates it. DevExpress redraws the chart on those changes.
            _owner.Invalidate()
        End Sub
    End Class

    ' An axis range; numbers on the category axis are category positions (0 = the first argument).
    Public Class AxisRange
        Friend MinValue As Object, MaxValue As Object
        Public Property Auto As Boolean = True
        Public Sub SetMinMaxValues(minValue As Object, maxValue As Object)
            Me.MinValue = minValue
            Me.MaxValue = maxValue
            Auto = False
        End Sub
    End Class

    Public Class AxisLabel
        ' "{V:F1} kg": V is the value, with an optional .NET format.
        Public Property TextPattern As String
        Friend Function Format(value As Object) As String
            If String.IsNullOrEmpty(TextPattern) Then Return Convert.ToString(value)
            Return Regex.Replace(TextPattern, "\{V(:[^}]*)?\}", Function(m) String.Format("{0" & m.Groups(1).Value & "}", value))
        End Function
    End Class

    Public Class Axis
        Public ReadOnly Property Label As New AxisLabel
        Public ReadOnly Property WholeRange As New AxisRange
        Public ReadOnly Property VisualRange As New AxisRange
    End Class

    Public Class ZoomingOptions
        Public Property UseMouseWheel As Boolean
    End Class

    Public Class XYDiagram
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property EnableAxisXScrolling As Boolean
        Public ReadOnly Property ZoomingOptions As New ZoomingOptions
    End Class

    Public Class ChartControl
        Inherits Control

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Teal}
        Private _plot As Rectangle, _wholeX As Double(), _visX As Double(), _userX As Double(), _dragX As Integer

        Public Sub New()
            Series = New SeriesCollection(Me)
            Diagram = New XYDiagram
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Diagram As XYDiagram

        ' Where a range bound lies: a number as it is, an argument at its category position.
        Private Shared Function Position(v As Object, cats As List(Of String)) As Double
            If IsNumeric(v) Then Return CDbl(v)
            Return cats.IndexOf(Convert.ToString(v))
        End Function

        Private Shared Function RangeOf(whole As AxisRange, visual As AxisRange, auto As Double(), cats As List(Of String)) As Double()
            Dim r = If(Not visual.Auto AndAlso visual.MinValue IsNot Nothing, visual, If(Not whole.Auto AndAlso whole.MinValue IsNot Nothing, whole, Nothing))
            If r Is Nothing Then Return auto
            Dim lo = Position(r.MinValue, cats), hi = Position(r.MaxValue, cats)
            Return If(hi > lo, {lo, hi}, auto)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            ' The category axis holds every argument of every series, each series keeping its own order.
            Dim cats As New List(Of String), data As New List(Of List(Of KeyValuePair(Of String, Double)))
            For Each s In Series
                Dim pts = s.GetPoints(), pos = 0
                data.Add(pts)
                For Each p In pts
                    Dim i = cats.IndexOf(p.Key)
                    If i >= 0 Then
                        pos = i + 1
                    Else
                        cats.Insert(pos, p.Key)
                        pos += 1
                    End If
                Next
            Next
            If cats.Count = 0 Then Return
            Dim values = data.SelectMany(Function(d) d.Select(Function(p) p.Value)).ToList()
            Dim lo = values.Min(), hi = values.Max(), pad = If(hi > lo, (hi - lo) * 0.05, 1)
            Dim y = RangeOf(Diagram.AxisY.WholeRange, Diagram.AxisY.VisualRange, {lo - pad, hi + pad}, cats)
            _wholeX = RangeOf(Diagram.AxisX.WholeRange, New AxisRange, {-0.5, cats.Count - 0.5}, cats)
            _visX = If(_userX, RangeOf(Diagram.AxisX.WholeRange, Diagram.AxisX.VisualRange, _wholeX, cats))

            ' Y labels on the left, X labels below, the legend on the right.
            Dim yStep = NiceStep(y(1) - y(0))
            Dim yLabels As New List(Of KeyValuePair(Of Double, String))
            For v = Math.Ceiling(y(0) / yStep) * yStep To y(1) + yStep / 1000 Step yStep
                yLabels.Add(New KeyValuePair(Of Double, String)(v, Diagram.AxisY.Label.Format(Math.Round(v, 6))))
            Next
            Dim labelW = yLabels.Select(Function(l) g.MeasureString(l.Value, Font).Width).DefaultIfEmpty(20).Max()
            Dim legendW = Series.Select(Function(s) g.MeasureString(s.Name, Font).Width).DefaultIfEmpty(0).Max() + 30
            _plot = New Rectangle(CInt(labelW) + 8, 10, Math.Max(10, Width - CInt(labelW) - 18 - CInt(legendW)), Math.Max(10, Height - Font.Height * 2 - 20))
            Dim px = Function(v As Double) CSng(_plot.Left + (v - _visX(0)) / (_visX(1) - _visX(0)) * _plot.Width)
            Dim py = Function(v As Double) CSng(_plot.Bottom - (v - y(0)) / (y(1) - y(0)) * _plot.Height)

            For Each l In yLabels
                g.DrawLine(Pens.Gainsboro, _plot.Left, py(l.Key), _plot.Right, py(l.Key))
                Dim sz = g.MeasureString(l.Value, Font)
                g.DrawString(l.Value, Font, Brushes.Black, _plot.Left - sz.Width - 4, py(l.Key) - sz.Height / 2)
            Next
            Dim widest = cats.Select(Function(c) g.MeasureString(Diagram.AxisX.Label.Format(c), Font).Width).Max() + 6
            Dim every = Math.Max(1, CInt(Math.Ceiling(widest / Math.Max(1, _plot.Width / (_visX(1) - _visX(0))))))
            For i = Math.Max(0, CInt(Math.Ceiling(_visX(0)))) To Math.Min(cats.Count - 1, CInt(Math.Floor(_visX(1)))) Step every
                Dim text = Diagram.AxisX.Label.Format(cats(i)), sz = g.MeasureString(text, Font)
                g.DrawLine(Pens.Gray, px(i), _plot.Bottom, px(i), _plot.Bottom + 4)
                g.DrawString(text, Font, Brushes.Black, px(i) - sz.Width / 2, _plot.Bottom + 6)
            Next
            g.DrawRectangle(Pens.Gray, _plot)

            g.SmoothingMode = SmoothingMode.AntiAlias
            g.SetClip(_plot)
            For k = 0 To Series.Count - 1
                Dim s = Series(k), c = If(s.View.Color.IsEmpty, Palette(k Mod Palette.Length), s.View.Color)
                Dim pts = data(k).Select(Function(p) New PointF(px(cats.IndexOf(p.Key)), py(p.Value))).ToArray()
                If TypeOf s.View Is LineSeriesView AndAlso pts.Length > 1 Then
                    Using pen As New Pen(c, CType(s.View, LineSeriesView).LineStyle.Thickness)
                        g.DrawLines(pen, pts)
                    End Using
                Else
                    Using b As New SolidBrush(c)
                        For Each p In pts
                            g.FillEllipse(b, p.X - 4, p.Y - 4, 8, 8)
                        Next
                    End Using
                End If
            Next
            g.ResetClip()
            For k = 0 To Series.Count - 1
                Dim s = Series(k), c = If(s.View.Color.IsEmpty, Palette(k Mod Palette.Length), s.View.Color), top = 10 + k * (Font.Height + 4)
                Using b As New SolidBrush(c)
                    g.FillRectangle(b, _plot.Right + 10, top + 3, 12, Font.Height - 6)
                End Using
                g.DrawString(s.Name, Font, Brushes.Black, _plot.Right + 26, top)
            Next
        End Sub

        Private Shared Function NiceStep(span As Double) As Double
            Dim raw = span / 6, mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each f In {1, 2, 2.5, 5}
                If raw <= f * mag Then Return f * mag
            Next
            Return 10 * mag
        End Function

        ' Keeps a visible X window of the given width inside the whole range.
        Private Sub ShowX(from As Double, width As Double)
            If _wholeX Is Nothing Then Return
            width = Math.Min(Math.Max(width, 1), _wholeX(1) - _wholeX(0))
            from = Math.Min(Math.Max(from, _wholeX(0)), _wholeX(1) - width)
            _userX = {from, from + width}
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ' Here the wheel zooms whenever UseMouseWheel is set. DevExpress zooms with the wheel
            ' only when axis zooming is also enabled on the diagram (EnableAxisXZooming).
            If Not Diagram.ZoomingOptions.UseMouseWheel OrElse _visX Is Nothing Then Return
            Dim w = _visX(1) - _visX(0), nw = w * If(e.Delta > 0, 0.8, 1.25)
            ShowX(_visX(0) + (w - nw) / 2, nw)
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _dragX = e.X
            Focus()
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button <> MouseButtons.Left OrElse Not Diagram.EnableAxisXScrolling OrElse _visX Is Nothing OrElse _plot.Width = 0 Then Return
            Dim w = _visX(1) - _visX(0)
            ShowX(_visX(0) - (e.X - _dragX) * w / _plot.Width, w)
            _dragX = e.X
        End Sub
    End Class

End Namespace
