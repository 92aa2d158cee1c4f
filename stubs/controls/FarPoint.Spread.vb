' Stand-in for FarPoint Spread for Windows Forms (GrapeCity): the FpSpread control (FarPoint.Win.Spread.FpSpread) and its
' event arguments. A custom-drawn, scrollable grid that shows its active SheetView: headers, cells with their colours,
' spans, borders and cell types; click, keys and an in-place editor (text box or combo box) change it and raise the
' events with the row and column they concern. PrintSheet draws the sheet through System.Drawing.Printing; SaveExcel
' writes the active sheet as a SpreadsheetML 2003 XML workbook (which Excel and LibreOffice open).
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread
    Public Class CellClickEventArgs
        Inherits EventArgs
        Public Sub New(row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.Row = row : Me.Column = column : Me.X = x : Me.Y = y : Me.Button = button : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public Sub New(row As Integer, column As Integer, editingControl As Control)
            Me.Row = row : Me.Column = column : Me.EditingControl = editingControl
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property EditingControl As Control
    End Class

    Public Class DialogKeyEventArgs
        Inherits KeyEventArgs
        Public Sub New(keyData As Keys)
            MyBase.New(keyData)
        End Sub
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public Sub New(oldTop As Integer, newTop As Integer)
            Me.OldTop = oldTop : Me.NewTop = newTop
        End Sub
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer
    End Class

    Public Class LeaveCellEventArgs
        Inherits EventArgs
        Public Sub New(row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            Me.Row = row : Me.Column = column : Me.NewRow = newRow : Me.NewColumn = newColumn
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property NewRow As Integer
        Public ReadOnly Property NewColumn As Integer
        Public Property Cancel As Boolean
    End Class

    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditModeOff As EventHandler
        Public Event LeaveCell As EventHandler(Of LeaveCellEventArgs)
        Public Event DialogKey As EventHandler(Of DialogKeyEventArgs)
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)

        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property NamedStyles As New NamedStyleCollection
        Public ReadOnly Property VerticalScrollBar As New FpVScrollBar
        Public ReadOnly Property HorizontalScrollBar As New FpHScrollBar
        ''' <summary>
        ''' Skin, TabStripPolicy, ButtonDrawMode, EditModeReplace and FocusRenderer are only stored
        ''' in this stub. No shown code reads them. FpSpread uses them for its skin, its sheet tab
        ''' strip, how it draws buttons, whether typing replaces the cell text, and how it draws
        ''' focus.
        ''' </summary>
        Public Property Skin As SpreadSkin
        Public Property TabStripPolicy As TabStripPolicy
        Public Property ButtonDrawMode As ButtonDrawModes
        Public Property EditModeReplace As Boolean
        Public Property FocusRenderer As Object
        Public Property BorderStyle As BorderStyle = BorderStyle.Fixed3D
        Private _vPolicy As ScrollBarPolicy, _hPolicy As ScrollBarPolicy, _active As Integer
        Private _top As Integer, _left As Integer, _layingOut As Boolean, _dragTo As Point
        Private _editor As Control, _editRow As Integer, _editCol As Integer

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            Controls.Add(VerticalScrollBar) : Controls.Add(HorizontalScrollBar)
            AddHandler VerticalScrollBar.ValueChanged, Sub() SetTop(VerticalScrollBar.Value)
            AddHandler HorizontalScrollBar.ValueChanged, Sub()
                                                             _left = HorizontalScrollBar.Value : Invalidate()
                                                         End Sub
        End Sub
        ' A spread whose sheets a designer keeps in resources; without them it starts with one empty sheet.
        Public Sub New(behaviors As LegacyBehaviors, resource As Object)
            ' The behaviors argument is ignored in this stub, whereas FpSpread uses it to choose
            ' its legacy behaviours.
            Me.New()
            Dim s = TryCast(resource, SheetView)
            Sheets.Add(If(s, New SheetView With {.RowCount = 0, .ColumnCount = 0}))
        End Sub

        Public Function GetSheet(index As Integer) As SheetView
            Return Sheets(index)
        End Function
        Private Property ActiveSheetIndex As Integer
            Get
                Return If(Sheets.Count = 0, -1, Math.Min(_active, Sheets.Count - 1))
            End Get
            Set(value As Integer)
                EndEdit(True) : _active = value : _top = 0 : _left = 0 : ModelChanged()
            End Set
        End Property
        Public Property ActiveSheet As SheetView
            Get
                Dim i = ActiveSheetIndex
                Return If(i < 0, Nothing, Sheets(i))
            End Get
            Set(value As SheetView)
                ActiveSheetIndex = Sheets.IndexOf(value)
            End Set
        End Property
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _vPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _vPolicy = value : ModelChanged()
            End Set
        End Property
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _hPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _hPolicy = value : ModelChanged()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ModelChanged()
        End Sub

        ' ---- geometry ----
        Private ReadOnly Property Sv As SheetView
            Get
                Return ActiveSheet
            End Get
        End Property
        Private Shared Function RowH(r As Row) As Integer
            Return If(r._visible, CInt(r.Height), 0)
        End Function
        Private Shared Function ColW(c As Column) As Integer
            Return If(c._visible, CInt(c.Width), 0)
        End Function
        Private Function HeaderW() As Integer
            If Sv Is Nothing OrElse Not Sv.RowHeader.Visible Then Return 0
            Return Sv.RowHeader.Columns.List.Sum(Function(c) ColW(c))
        End Function
        Private Function HeaderH() As Integer
            If Sv Is Nothing OrElse Not Sv.ColumnHeader.Visible Then Return 0
            Return Sv.ColumnHeader.Rows.List.Sum(Function(r) RowH(r))
        End Function
        Private Function DataArea() As Rectangle
            Dim w = ClientSize.Width - If(VerticalScrollBar.Visible, VerticalScrollBar.Width, 0)
            Dim h = ClientSize.Height - If(HorizontalScrollBar.Visible, HorizontalScrollBar.Height, 0)
            Return Rectangle.FromLTRB(HeaderW(), HeaderH(), Math.Max(HeaderW(), w), Math.Max(HeaderH(), h))
        End Function
        ' Top of row i relative to the first shown row (negative above it).
        Private Function RowY(i As Integer) As Integer
            Dim y = 0, rows = Sv.Rows.List
            If i >= _top Then
                For k = _top To i - 1 : y += RowH(rows(k)) : Next
            Else
                For k = i To _top - 1 : y -= RowH(rows(k)) : Next
            End If
            Return y
        End Function
        Private Function ColX(i As Integer) As Integer
            Dim x = 0, cols = Sv.Columns.List
            If i >= _left Then
                For k = _left To i - 1 : x += ColW(cols(k)) : Next
            Else
                For k = i To _left - 1 : x -= ColW(cols(k)) : Next
            End If
            Return x
        End Function
        Friend Function CellBounds(row As Integer, col As Integer, Optional rs As Integer = 1, Optional cs As Integer = 1) As Rectangle
            Dim a = DataArea(), w = 0, h = 0
            For k = col To Math.Min(col + cs, Sv.ColumnCount) - 1 : w += ColW(Sv.Columns.List(k)) : Next
            For k = row To Math.Min(row + rs, Sv.RowCount) - 1 : h += RowH(Sv.Rows.List(k)) : Next
            Return New Rectangle(a.Left + ColX(col), a.Top + RowY(row), w, h)
        End Function
        Private Function AnchorBounds(row As Integer, col As Integer, ByRef ar As Integer, ByRef ac As Integer) As Rectangle
            Dim sp = Sv.SpanAt(row, col)
            If sp Is Nothing Then
                ar = row : ac = col : Return CellBounds(row, col)
            End If
            ar = sp.Row.Index : ac = sp.Column.Index
            Return CellBounds(ar, ac, sp._rs, sp._cs)
        End Function

        ' Which area and cell a point falls on: 0 none, 1 data, 2 column header, 3 row header, 4 corner.
        Private Function HitTest(p As Point, ByRef row As Integer, ByRef col As Integer) As Integer
            row = -1 : col = -1
            If Sv Is Nothing Then Return 0
            Dim a = DataArea()
            If p.X >= a.Right OrElse p.Y >= a.Bottom Then Return 0
            If p.X >= a.Left Then
                Dim x = a.Left
                For k = _left To Sv.ColumnCount - 1
                    x += ColW(Sv.Columns.List(k))
                    If p.X < x Then col = k : Exit For
                Next
            End If
            If p.Y >= a.Top Then
                Dim y = a.Top
                For k = _top To Sv.RowCount - 1
                    y += RowH(Sv.Rows.List(k))
                    If p.Y < y Then row = k : Exit For
                Next
            Else
                Dim y = 0
                For k = 0 To Sv.ColumnHeader.RowCount - 1
                    y += RowH(Sv.ColumnHeader.Rows.List(k))
                    If p.Y < y Then row = k : Exit For
                Next
            End If
            If p.Y < a.Top Then Return If(p.X < a.Left, 4, If(col >= 0, 2, 0))
            If p.X < a.Left Then Return If(row >= 0, 3, 0)
            Return If(row >= 0 AndAlso col >= 0, 1, 0)
        End Function

        ' ---- model changes, scrolling ----
        Friend Sub ModelChanged()
            If _layingOut OrElse IsDisposed Then Return
            _layingOut = True
            Try
                Dim s = Sv
                Dim rc = If(s Is Nothing, 0, s.RowCount), cc = If(s Is Nothing, 0, s.ColumnCount)
                If _top >= rc Then _top = Math.Max(0, rc - 1)
                If _left >= cc Then _left = Math.Max(0, cc - 1)
                Dim a = DataArea()
                Dim needV = rc > 0 AndAlso (s.Rows.List.Sum(Function(r) RowH(r)) > a.Height OrElse _top > 0)
                Dim needH = cc > 0 AndAlso (s.Columns.List.Sum(Function(c) ColW(c)) > a.Width OrElse _left > 0)
                Dim sbv = SystemInformation.VerticalScrollBarWidth, sbh = SystemInformation.HorizontalScrollBarHeight
                VerticalScrollBar.Visible = _vPolicy = ScrollBarPolicy.Always OrElse (_vPolicy = ScrollBarPolicy.AsNeeded AndAlso needV)
                HorizontalScrollBar.Visible = _hPolicy = ScrollBarPolicy.Always OrElse (_hPolicy = ScrollBarPolicy.AsNeeded AndAlso needH)
                VerticalScrollBar.SetBounds(ClientSize.Width - sbv, 0, sbv, ClientSize.Height - If(HorizontalScrollBar.Visible, sbh, 0))
                HorizontalScrollBar.SetBounds(0, ClientSize.Height - sbh, ClientSize.Width - If(VerticalScrollBar.Visible, sbv, 0), sbh)
                Dim page = Math.Max(1, a.Height \ Math.Max(1, CInt(If(s Is Nothing, 20, s.Rows.Default.Height))))
                VerticalScrollBar.Minimum = 0 : VerticalScrollBar.LargeChange = page
                VerticalScrollBar.Maximum = Math.Max(0, rc - 1 + page - 1)
                VerticalScrollBar.Value = Math.Min(_top, VerticalScrollBar.Maximum)
                HorizontalScrollBar.Minimum = 0 : HorizontalScrollBar.LargeChange = 1
                HorizontalScrollBar.Maximum = Math.Max(0, cc - 1)
                HorizontalScrollBar.Value = Math.Min(_left, HorizontalScrollBar.Maximum)
            Finally
                _layingOut = False
            End Try
            Invalidate()
        End Sub
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e) : ModelChanged()
        End Sub
        Private Sub SetTop(value As Integer)
            If Sv Is Nothing Then Return
            value = Math.Max(0, Math.Min(value, Sv.RowCount - 1))
            If value = _top Then Return
            Dim old = _top : _top = value
            EndEdit(True) : ModelChanged()
            RaiseEvent TopChange(Me, New TopChangeEventArgs(old, value))
        End Sub
        ''' <summary>
        ''' In this stub, rowViewportIndex is ignored and the bottom row is always that of the one
        ''' unsplit view. FpSpread returns the bottom row of the viewport the index names when the
        ''' sheet is split.
        ''' </summary>
        Public Function GetViewportBottomRow(rowViewportIndex As Integer) As Integer
            If Sv Is Nothing Then Return -1
            Dim a = DataArea(), y = a.Top, last = _top
            For k = _top To Sv.RowCount - 1
                y += RowH(Sv.Rows.List(k))
                If y > a.Bottom Then Exit For
                last = k
            Next
            Return Math.Min(last, Sv.RowCount - 1)
        End Function
        ' Scrolls so the active cell shows.
        Friend Sub ActiveCellMoved()
            Dim s = Sv
            If s Is Nothing OrElse s.ActiveRowIndex < 0 Then Return
            If s.ActiveRowIndex < _top Then SetTop(s.ActiveRowIndex)
            While s.ActiveRowIndex > GetViewportBottomRow(0) AndAlso _top < s.ActiveRowIndex : SetTop(_top + 1) : End While
            If s.ActiveColumnIndex >= 0 AndAlso s.ActiveColumnIndex < _left Then _left = s.ActiveColumnIndex : ModelChanged()
        End Sub
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            SetTop(_top - Math.Sign(e.Delta) * 3)
        End Sub

        ' ---- painting ----
        Private Shared Function Pick(ParamArray cs As Color()) As Color
            For Each c In cs
                If Not c.IsEmpty Then Return c
            Next
            Return Color.Empty
        End Function
        ' Selected cells show highlighted, except a lone selected cell in cell mode (that is the active cell).
        Private Function Highlighted(s As SheetView, r As Integer, c As Integer) As Boolean
            If Not s.IsSelected(r, c) Then Return False
            Return s.RowSelect OrElse s.Selections.Count > 1 OrElse s.Selections(0).Width * s.Selections(0).Height > 1
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, s = Sv
            g.Clear(BackColor)
            If s IsNot Nothing Then
                Dim a = DataArea()
                g.SetClip(a)
                DrawSheet(g, s, a.Location, _top, _left, a.Bottom, a.Right, True)
                g.ResetClip()
                DrawHeaders(g, s, a)
            End If
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        ' Draws the data cells from (top, left) at origin until bottom/right; used by the screen and the printer.
        Friend Sub DrawSheet(g As Graphics, s As SheetView, origin As Point, top As Integer, left As Integer, bottom As Integer, right As Integer, screen As Boolean, Optional useColor As Boolean = True, Optional grid As Boolean = True)
            Dim done As New HashSet(Of Cell)
            Dim y = origin.Y
            For r = top To s.RowCount - 1
                Dim rh = RowH(s.Rows.List(r))
                If y >= bottom Then Exit For
                Dim x = origin.X
                For c = left To s.ColumnCount - 1
                    If x >= right Then Exit For
                    Dim cw = ColW(s.Columns.List(c))
                    Dim rect As New Rectangle(x, y, cw, rh), ar = r, ac = c
                    Dim sp = s.SpanAt(r, c)
                    If sp IsNot Nothing Then
                        If done.Contains(sp) Then x += cw : Continue For
                        done.Add(sp) : ar = sp.Row.Index : ac = sp.Column.Index
                        Dim dy = 0, dx = 0, w = 0, h = 0
                        For k = ar To r - 1 : dy += RowH(s.Rows.List(k)) : Next
                        For k = ac To c - 1 : dx += ColW(s.Columns.List(k)) : Next
                        For k = ar To Math.Min(ar + sp._rs, s.RowCount) - 1 : h += RowH(s.Rows.List(k)) : Next
                        For k = ac To Math.Min(ac + sp._cs, s.ColumnCount) - 1 : w += ColW(s.Columns.List(k)) : Next
                        rect = New Rectangle(x - dx, y - dy, w, h)
                    End If
                    If rect.Width > 0 AndAlso rect.Height > 0 Then DrawCell(g, s, ar, ac, rect, screen, useColor, grid)
                    x += cw
                Next
                y += rh
            Next
        End Sub

        Private Sub DrawCell(g As Graphics, s As SheetView, r As Integer, c As Integer, rect As Rectangle, screen As Boolean, useColor As Boolean, grid As Boolean)
            Dim row = s.Rows.List(r), col = s.Columns.List(c), cell = s.Cells.Find(row, col)
            Dim ct = s.EffCellType(row, col)
            Dim back = s.Eff(row, col, Function(x) x._back, Function(v) Not v.IsEmpty, Color.White)
            Dim fore = s.Eff(row, col, Function(x) x._fore, Function(v) Not v.IsEmpty, Color.Black)
            If Not useColor Then back = Color.White : fore = Color.Black
            Dim font = s.Eff(row, col, Function(x) x._font, Function(v) v IsNot Nothing, Me.Font)
            Dim ha = s.Eff(row, col, Function(x) x._h, Function(v) v <> CellHorizontalAlignment.General, CellHorizontalAlignment.General)
            Dim va = s.Eff(row, col, Function(x) x._v, Function(v) v <> CellVerticalAlignment.General, CellVerticalAlignment.Center)
            If screen AndAlso Highlighted(s, r, c) Then back = Blend(back, SystemColors.Highlight)
            Using b As New SolidBrush(back) : g.FillRectangle(b, rect) : End Using
            Dim value = If(cell Is Nothing, Nothing, cell._value)
            Dim inner = Rectangle.Inflate(rect, -2, -1)
            If TypeOf ct Is CheckBoxCellType Then
                Dim sz = Math.Min(13, Math.Min(rect.Width, rect.Height) - 2)
                Dim cap = DirectCast(ct, CheckBoxCellType).Caption
                Dim bx = If(String.IsNullOrEmpty(cap), rect.X + (rect.Width - sz) \ 2, rect.X + 2)
                ControlPaint.DrawCheckBox(g, bx, rect.Y + (rect.Height - sz) \ 2, sz, sz, If(CheckBoxCellType.IsChecked(value), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                If Not String.IsNullOrEmpty(cap) Then DrawText(g, cap, font, fore, Rectangle.FromLTRB(bx + sz + 2, inner.Top, inner.Right, inner.Bottom), CellHorizontalAlignment.Left, va)
            ElseIf TypeOf ct Is ButtonCellType Then
                Dim bt = DirectCast(ct, ButtonCellType)
                Dim br = Rectangle.Inflate(rect, -1, -1)
                Using b As New SolidBrush(bt.ButtonColor) : g.FillRectangle(b, br) : End Using
                ControlPaint.DrawBorder3D(g, br, Border3DStyle.Raised)
                DrawText(g, If(String.IsNullOrEmpty(bt.Text), ct.Format(value), bt.Text), font, bt.TextColor, br, CellHorizontalAlignment.Center, CellVerticalAlignment.Center)
            ElseIf TypeOf value Is Image Then
                Dim img = DirectCast(value, Image)
                Dim k = Math.Min(inner.Width / img.Width, inner.Height / img.Height)
                Dim w = CInt(img.Width * k), h = CInt(img.Height * k)
                g.DrawImage(img, inner.X + (inner.Width - w) \ 2, inner.Y + (inner.Height - h) \ 2, w, h)
            Else
                If ha = CellHorizontalAlignment.General Then ha = If(TypeOf ct Is NumberCellType, CellHorizontalAlignment.Right, CellHorizontalAlignment.Left)
                DrawText(g, ct.Format(value), font, fore, inner, ha, va)
            End If
            Dim hg = s.HorizontalGridLine, vg = s.VerticalGridLine
            If grid AndAlso hg IsNot Nothing AndAlso hg.Type <> GridLineType.None Then
                Using p As New Pen(hg.Color) : g.DrawLine(p, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1) : End Using
            End If
            If grid AndAlso vg IsNot Nothing AndAlso vg.Type <> GridLineType.None Then
                Using p As New Pen(vg.Color) : g.DrawLine(p, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1) : End Using
            End If
            If cell IsNot Nothing AndAlso cell._border IsNot Nothing Then
                Dim bd = cell._border
                DrawSide(g, bd.Left, rect.Left, rect.Top, rect.Left, rect.Bottom - 1)
                DrawSide(g, bd.Top, rect.Left, rect.Top, rect.Right - 1, rect.Top)
                DrawSide(g, bd.Right, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                DrawSide(g, bd.Bottom, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            End If
            If screen AndAlso cell IsNot Nothing AndAlso Not String.IsNullOrEmpty(cell._note) Then
                g.FillPolygon(Brushes.Red, {New Point(rect.Right - 6, rect.Top), New Point(rect.Right, rect.Top), New Point(rect.Right, rect.Top + 6)})
            End If
            If screen AndAlso r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex AndAlso Focused Then
                Using p As New Pen(Color.Black, 2) : g.DrawRectangle(p, Rectangle.Inflate(rect, -1, -1)) : End Using
            End If
        End Sub
        Private Shared Sub DrawSide(g As Graphics, side As FarPoint.Win.ComplexBorderSide, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            If side Is Nothing Then Return
            Using p As New Pen(If(side.Color.IsEmpty, Color.Black, side.Color), Math.Max(1, side.Width)) : g.DrawLine(p, x1, y1, x2, y2) : End Using
        End Sub
        Private Shared Function Blend(a As Color, b As Color) As Color
            Return Color.FromArgb((CInt(a.R) * 2 + b.R) \ 3, (CInt(a.G) * 2 + b.G) \ 3, (CInt(a.B) * 2 + b.B) \ 3)
        End Function
        Friend Shared Sub DrawText(g As Graphics, text As String, font As Font, color As Color, rect As Rectangle, ha As CellHorizontalAlignment, va As CellVerticalAlignment)
            If String.IsNullOrEmpty(text) Then Return
            Dim f = TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            f = f Or If(ha = CellHorizontalAlignment.Center, TextFormatFlags.HorizontalCenter, If(ha = CellHorizontalAlignment.Right, TextFormatFlags.Right, TextFormatFlags.Left))
            If text.Contains(vbLf) Then
                f = f Or TextFormatFlags.WordBreak
            Else
                f = f Or TextFormatFlags.SingleLine Or If(va = CellVerticalAlignment.Top, TextFormatFlags.Top, If(va = CellVerticalAlignment.Bottom, TextFormatFlags.Bottom, TextFormatFlags.VerticalCenter))
            End If
            TextRenderer.DrawText(g, text, font, rect, color, f)
        End Sub

        ' Column header rows over the data columns, row header column beside the data rows.
        Private Sub DrawHeaders(g As Graphics, s As SheetView, a As Rectangle)
            Dim hb = Pick(s.ColumnHeader.DefaultStyle.BackColor, SystemColors.Control)
            If s.ColumnHeader.Visible Then
                g.SetClip(Rectangle.FromLTRB(a.Left, 0, a.Right, a.Top))
                Dim y = 0, hdr = s.ColumnHeader
                For hr = 0 To hdr.RowCount - 1
                    Dim rh = RowH(hdr.Rows.List(hr))
                    For c = 0 To s.ColumnCount - 1
                        Dim cell = hdr.Cells.Find(hdr.Rows.List(hr), s.Columns.List(c))
                        If Covered(hdr, hr, c) Then Continue For
                        Dim x = a.Left + ColX(c), w = 0, h = 0
                        Dim rs = If(cell Is Nothing, 1, cell._rs), cs = If(cell Is Nothing, 1, cell._cs)
                        For k = c To Math.Min(c + cs, s.ColumnCount) - 1 : w += ColW(s.Columns.List(k)) : Next
                        For k = hr To Math.Min(hr + rs, hdr.RowCount) - 1 : h += RowH(hdr.Rows.List(k)) : Next
                        If w = 0 OrElse x > a.Right OrElse x + w < a.Left Then Continue For
                        Dim text = If(cell Is Nothing OrElse cell._value Is Nothing, "", cell._value.ToString)
                        If text = "" AndAlso hr = hdr.RowCount - 1 Then text = AutoLabel(hdr.AutoText, c)
                        Dim back = Pick(If(cell Is Nothing, Color.Empty, cell._back), hdr.Rows.List(hr)._back, hb)
                        Dim fore = Pick(If(cell Is Nothing, Color.Empty, cell._fore), hdr.Rows.List(hr)._fore, hdr.DefaultStyle._fore, Color.Black)
                        Dim fnt = If(If(cell?._font, hdr.Rows.List(hr)._font), Me.Font)
                        DrawHeaderCell(g, New Rectangle(x, y, w, h), text, back, fore, fnt)
                    Next
                    y += rh
                Next
                g.ResetClip()
            End If
            If s.RowHeader.Visible AndAlso a.Left > 0 Then
                g.SetClip(Rectangle.FromLTRB(0, a.Top, a.Left, a.Bottom))
                Dim hdr = s.RowHeader, y = a.Top, rb = Pick(hdr.DefaultStyle.BackColor, SystemColors.Control)
                For r = _top To s.RowCount - 1
                    If y > a.Bottom Then Exit For
                    Dim rh = RowH(s.Rows.List(r)), x = 0
                    For hc = 0 To hdr.ColumnCount - 1
                        Dim cw = ColW(hdr.Columns.List(hc))
                        Dim cell = hdr.Cells.Find(s.Rows.List(r), hdr.Columns.List(hc))
                        Dim text = If(cell Is Nothing OrElse cell._value Is Nothing, "", cell._value.ToString)
                        If text = "" AndAlso hc = hdr.ColumnCount - 1 Then text = AutoLabel(hdr.AutoText, r)
                        DrawHeaderCell(g, New Rectangle(x, y, cw, rh), text, If(s.IsSelected(r, 0) AndAlso s.RowSelect, Blend(rb, SystemColors.Highlight), rb), Color.Black, Me.Font)
                        x += cw
                    Next
                    y += rh
                Next
                g.ResetClip()
            End If
            If a.Left > 0 AndAlso a.Top > 0 Then DrawHeaderCell(g, New Rectangle(0, 0, a.Left, a.Top), "", Pick(s.SheetCornerStyle.BackColor, SystemColors.Control), Color.Black, Font)
        End Sub
        Private Shared Function Covered(hdr As SheetHeader, hr As Integer, c As Integer) As Boolean
            For r = 0 To hr
                For Each x In hdr.Rows.List(r).Cells.Values
                    If (x._rs > 1 OrElse x._cs > 1) AndAlso Not (r = hr AndAlso x.Column.Index = c) Then
                        Dim k = x.Column.Index
                        If hr < r + x._rs AndAlso c >= k AndAlso c < k + x._cs Then Return True
                    End If
                Next
            Next
            Return False
        End Function
        Private Shared Function AutoLabel(t As HeaderAutoText, i As Integer) As String
            If t = HeaderAutoText.Blank Then Return ""
            If t = HeaderAutoText.Letters Then
                Dim s = "", n = i + 1
                While n > 0 : s = ChrW(65 + (n - 1) Mod 26) & s : n = (n - 1) \ 26 : End While
                Return s
            End If
            Return CStr(i + 1)
        End Function
        Private Shared Sub DrawHeaderCell(g As Graphics, rect As Rectangle, text As String, back As Color, fore As Color, font As Font)
            Using b As New SolidBrush(back) : g.FillRectangle(b, rect) : End Using
            Using p As New Pen(SystemColors.ControlDark)
                g.DrawLine(p, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                g.DrawLine(p, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            End Using
            DrawText(g, text, font, fore, Rectangle.Inflate(rect, -2, 0), CellHorizontalAlignment.Center, CellVerticalAlignment.Center)
        End Sub

        ' ---- mouse ----
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            Dim r, c As Integer
            Dim area = HitTest(e.Location, r, c)
            If area = 0 OrElse area = 4 Then Return
            EndEdit(True)
            Dim s = Sv
            If area = 1 Then
                Dim ar = r, ac = c
                AnchorBounds(r, c, ar, ac)
                r = ar : c = ac : _dragTo = New Point(c, r)
                If Not MoveTo(r, c, (ModifierKeys And Keys.Shift) = Keys.Shift, (ModifierKeys And Keys.Control) = Keys.Control) Then Return
            ElseIf area = 3 Then
                If s.ColumnCount > 0 AndAlso Not MoveTo(r, Math.Max(0, s.ActiveColumnIndex), False) Then Return
            End If
            RaiseEvent CellClick(Me, New CellClickEventArgs(r, c, e.X, e.Y, e.Button, area = 2, area = 3))
            If area = 1 AndAlso e.Button = MouseButtons.Left AndAlso e.Clicks = 1 Then
                Dim ct = s.EffCellType(s.Rows.List(r), s.Columns.List(c))
                If TypeOf ct Is CheckBoxCellType Then
                    If Not (s.Protect AndAlso s.EffLocked(s.Rows.List(r), s.Columns.List(c))) AndAlso s.OperationMode <> OperationMode.ReadOnly Then
                        Dim cell = s.Cells(r, c)
                        cell.Value = Not CheckBoxCellType.IsChecked(cell.Value)
                        RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c, Nothing))
                    End If
                ElseIf TypeOf ct Is ButtonCellType Then
                    RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c, Nothing))
                ElseIf TypeOf ct Is ComboBoxCellType AndAlso s.IsEditable(r, c) Then
                    BeginEdit(Nothing)
                End If
            End If
        End Sub
        ' Dragging with the left button extends the selection.
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button <> MouseButtons.Left OrElse _editor IsNot Nothing OrElse Sv Is Nothing Then Return
            Dim r, c As Integer
            If HitTest(e.Location, r, c) = 1 AndAlso Sv.Selections.Count > 0 AndAlso New Point(c, r) <> _dragTo Then
                _dragTo = New Point(c, r) : Sv.SelectTo(r, c, True, False)
            End If
        End Sub
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim r, c As Integer
            Dim area = HitTest(e.Location, r, c)
            If area = 0 OrElse area = 4 Then Return
            If area = 1 Then
                Dim ar = r, ac = c
                AnchorBounds(r, c, ar, ac) : r = ar : c = ac
            End If
            Dim args = New CellClickEventArgs(r, c, e.X, e.Y, e.Button, area = 2, area = 3)
            RaiseEvent CellDoubleClick(Me, args)
            If area = 1 AndAlso Not args.Cancel AndAlso Sv IsNot Nothing AndAlso r = Sv.ActiveRowIndex AndAlso c = Sv.ActiveColumnIndex Then BeginEdit(Nothing)
        End Sub

        ' Moves the active cell (LeaveCell may cancel); extend keeps the selection anchor.
        Private Function MoveTo(r As Integer, c As Integer, extend As Boolean, Optional add As Boolean = False) As Boolean
            Dim s = Sv
            r = Math.Max(0, Math.Min(r, s.RowCount - 1)) : c = Math.Max(0, Math.Min(c, s.ColumnCount - 1))
            If r <> s.ActiveRowIndex OrElse c <> s.ActiveColumnIndex Then
                Dim le As New LeaveCellEventArgs(s.ActiveRowIndex, s.ActiveColumnIndex, r, c)
                RaiseEvent LeaveCell(Me, le)
                If le.Cancel Then Return False
            End If
            s.SelectTo(r, c, extend AndAlso s.OperationMode <> OperationMode.SingleSelect AndAlso s.OperationMode <> OperationMode.RowMode, add)
            s.SetActiveCell(r, c)
            Return True
        End Function

        ' ---- keys ----
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter, Keys.Tab, Keys.Escape, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function
        Private Shared Function IsDialogKey(k As Keys) As Boolean
            Select Case k And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter, Keys.Tab, Keys.Escape, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Delete, Keys.F1 To Keys.F12
                    Return True
            End Select
            Return False
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            HandleKey(e.KeyData)
        End Sub
        ' Raises DialogKey for a navigation key, then moves the active cell unless a handler took the key.
        Private Function HandleKey(k As Keys) As Boolean
            Dim s = Sv
            If s Is Nothing OrElse Not IsDialogKey(k) Then Return False
            Dim dk As New DialogKeyEventArgs(k)
            RaiseEvent DialogKey(Me, dk)
            If dk.Handled OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return True
            Dim r = Math.Max(0, s.ActiveRowIndex), c = Math.Max(0, s.ActiveColumnIndex)
            Dim page = Math.Max(1, GetViewportBottomRow(0) - _top)
            Select Case k And Keys.KeyCode
                Case Keys.Up : r -= 1
                Case Keys.Down : r += 1
                Case Keys.PageUp : r -= page
                Case Keys.PageDown : r += page
                Case Keys.Home : c = 0
                Case Keys.End : c = s.ColumnCount - 1
                Case Keys.Left : c -= 1
                Case Keys.Right : c += 1
                Case Keys.Tab, Keys.Enter
                    If (k And Keys.Shift) = Keys.Shift Then c -= 1 Else c += 1
                    If c >= s.ColumnCount Then c = 0 : r += 1
                    If c < 0 Then c = s.ColumnCount - 1 : r -= 1
                Case Keys.F2
                    BeginEdit(Nothing) : Return True
                Case Keys.Delete
                    If s.IsEditable(r, c) Then s.Cells(r, c).Value = Nothing
                    Return True
                Case Else : Return True
            End Select
            MoveTo(r, c, (k And Keys.Shift) = Keys.Shift AndAlso (k And Keys.KeyCode) <> Keys.Tab)
            Return True
        End Function
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            If BeginEdit(e.KeyChar.ToString) Then e.Handled = True
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e) : Invalidate()
        End Sub
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e) : Invalidate()
        End Sub

        ' ---- in-place editing ----
        Private Function BeginEdit(typed As String) As Boolean
            Dim s = Sv
            If s Is Nothing OrElse _editor IsNot Nothing Then Return False
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            If r < 0 OrElse c < 0 OrElse r >= s.RowCount OrElse c >= s.ColumnCount OrElse Not s.IsEditable(r, c) Then Return False
            Dim ct = s.EffCellType(s.Rows.List(r), s.Columns.List(c))
            If TypeOf ct Is CheckBoxCellType OrElse TypeOf ct Is ImageCellType Then Return False
            Dim cell = s.Cells(r, c), ar = r, ac = c
            Dim rect = AnchorBounds(r, c, ar, ac)
            Dim font = s.Eff(cell.Row, cell.Column, Function(x) x._font, Function(v) v IsNot Nothing, Me.Font)
            Dim cb = TryCast(ct, ComboBoxCellType)
            If cb IsNot Nothing Then
                Dim box As New ComboBox With {.DropDownStyle = If(cb.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList), .Font = font}
                If cb.Items IsNot Nothing Then box.Items.AddRange(cb.Items)
                If cb.ListWidth > 0 Then box.DropDownWidth = cb.ListWidth
                box.Text = cell.Text
                If box.DropDownStyle = ComboBoxStyle.DropDownList Then box.SelectedIndex = box.Items.IndexOf(cell.Text)
                AddHandler box.SelectionChangeCommitted, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(_editRow, _editCol, box))
                _editor = box
            Else
                Dim tb As New TextBox With {.BorderStyle = BorderStyle.None, .Font = font}
                tb.Text = If(typed, cell.Text)
                AddHandler tb.TextChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(_editRow, _editCol, tb))
                _editor = tb
            End If
            _editRow = r : _editCol = c
            _editor.Bounds = Rectangle.Inflate(rect, -1, -1)
            AddHandler _editor.KeyDown, AddressOf EditorKeyDown
            AddHandler _editor.Leave, Sub() EndEdit(True)
            Controls.Add(_editor)
            _editor.Focus()
            If TypeOf _editor Is TextBox Then DirectCast(_editor, TextBox).SelectionStart = _editor.Text.Length
            If cb IsNot Nothing Then DirectCast(_editor, ComboBox).DroppedDown = True
            Return True
        End Function
        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Escape
                    e.Handled = True : EndEdit(False) : Focus()
                Case Keys.Enter, Keys.Tab, Keys.Up, Keys.Down
                    If TypeOf _editor Is ComboBox AndAlso DirectCast(_editor, ComboBox).DroppedDown AndAlso e.KeyCode <> Keys.Enter Then Return
                    e.Handled = True : e.SuppressKeyPress = True
                    EndEdit(True) : Focus()
                    HandleKey(e.KeyData)
            End Select
        End Sub
        ' Ends editing, storing the text when commit (through the cell type), and raises EditModeOff.
        Private Sub EndEdit(commit As Boolean)
            If _editor Is Nothing Then Return
            Dim ed = _editor
            _editor = Nothing
            Dim s = Sv
            If commit AndAlso s IsNot Nothing AndAlso _editRow < s.RowCount AndAlso _editCol < s.ColumnCount Then
                Dim cell = s.Cells(_editRow, _editCol)
                If cell.Text <> ed.Text Then cell.Text = ed.Text
            End If
            Controls.Remove(ed) : ed.Dispose()
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            Invalidate()
        End Sub

        ' ---- printing ----
        Private _printSheet As SheetView, _printRow As Integer, _printCol As Integer, _printScale As Single
        ' Prints the sheet through a PrintDocument on the default printer (a preview window when PrintInfo.Preview),
        ' page by page; UseSmartPrint with SmartPrintPagesWide = 1 shrinks it (to the rules' smallest factor) to one page wide.
        Public Sub PrintSheet(sheet As Integer)
            PrintSheet(Sheets(If(sheet < 0, ActiveSheetIndex, sheet)))
        End Sub
        Public Sub PrintSheet(sheet As SheetView)
            EndEdit(True)
            Dim pi = sheet.PrintInfo
            Using doc As New PrintDocument
                doc.DocumentName = sheet.SheetName
                doc.DefaultPageSettings.Landscape = pi.Orientation = PrintOrientation.Landscape
                doc.DefaultPageSettings.Margins = New Margins(pi.Margin.Left, pi.Margin.Right, pi.Margin.Top, pi.Margin.Bottom)
                _printSheet = sheet : _printRow = 0 : _printCol = 0 : _printScale = 0
                AddHandler doc.PrintPage, AddressOf PrintPage
                If pi.Preview Then
                    Using dlg As New PrintPreviewDialog With {.Document = doc}
                        dlg.ShowDialog(FindForm())
                    End Using
                Else
                    doc.Print()
                End If
            End Using
        End Sub
        Private _printPage As Integer
        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Dim s = _printSheet, pi = s.PrintInfo, m = e.MarginBounds, g = e.Graphics
            _printPage += 1
            If _printRow = 0 AndAlso _printCol = 0 Then _printPage = 1
            Dim headH = DrawPrintText(g, pi.Header, m.Left, m.Top, m.Width, _printPage)
            Dim colHead = pi.ShowColumnHeader = PrintHeader.Show AndAlso s.ColumnHeader.Visible
            Dim chH = If(colHead, s.ColumnHeader.Rows.List.Sum(Function(r) RowH(r)), 0)
            Dim totalW = s.Columns.List.Sum(Function(c) ColW(c))
            If _printScale = 0 Then
                _printScale = 1
                If pi.UseSmartPrint AndAlso pi.SmartPrintPagesWide = 1 AndAlso totalW > m.Width Then
                    Dim least = If(pi.SmartPrintRules Is Nothing OrElse pi.SmartPrintRules.Count = 0, 0.1F, pi.SmartPrintRules.Min(Function(q) q.EndFactor))
                    _printScale = Math.Max(least, CSng(m.Width / totalW))
                End If
            End If
            g.TranslateTransform(m.Left, m.Top + headH) : g.ScaleTransform(_printScale, _printScale)
            Dim w = CInt(m.Width / _printScale), h = CInt((m.Height - headH) / _printScale) - chH
            ' The whole rows and columns that fit the page.
            Dim lastRow = _printRow - 1, y = 0
            For k = _printRow To s.RowCount - 1
                If y + RowH(s.Rows.List(k)) > h AndAlso k > _printRow Then Exit For
                y += RowH(s.Rows.List(k)) : lastRow = k
            Next
            Dim x = 0, lastCol = _printCol - 1
            For k = _printCol To s.ColumnCount - 1
                If x + ColW(s.Columns.List(k)) > w AndAlso k > _printCol Then Exit For
                x += ColW(s.Columns.List(k)) : lastCol = k
            Next
            If pi.Centering = Centering.Horizontal OrElse pi.Centering = Centering.Both Then g.TranslateTransform((w - x) \ 2, 0)
            If colHead Then
                Dim cx = 0
                For k = _printCol To lastCol
                    Dim cw = ColW(s.Columns.List(k))
                    If cw > 0 Then DrawHeaderCell(g, New Rectangle(cx, 0, cw, chH), s.Columns.List(k).Label, SystemColors.Control, Color.Black, Font)
                    cx += cw
                Next
                g.TranslateTransform(0, chH)
            End If
            g.SetClip(New Rectangle(0, 0, x, y))
            DrawSheet(g, s, Point.Empty, _printRow, _printCol, y, x, False, pi.ShowColor)
            g.ResetClip()
            If pi.ShowBorder Then g.DrawRectangle(Pens.Black, 0, 0, x - 1, y - 1)
            If lastCol < s.ColumnCount - 1 Then
                _printCol = lastCol + 1
            Else
                _printCol = 0 : _printRow = lastRow + 1
            End If
            e.HasMorePages = _printRow < s.RowCount AndAlso lastRow >= 0
        End Sub

        ' Print header/footer text in FarPoint print codes: /l /c /r align what follows, /n breaks the line, /p is the page
        ' number, /fn"name" /fz"size" /fb1 or /fb0 set the font. Draws it across width from (x, y); returns its height.
        Private Shared Function PrintLines(codes As String) As List(Of List(Of Tuple(Of Integer, String, Font)))
            Dim lines As New List(Of List(Of Tuple(Of Integer, String, Font)))
            Dim name = SystemFonts.DefaultFont.Name, size = 10.0F, bold = False, align = 0
            For Each ln In codes.Split({"/n"}, StringSplitOptions.None)
                Dim segs As New List(Of Tuple(Of Integer, String, Font)), t As New System.Text.StringBuilder
                Dim flush = Sub()
                                If t.Length > 0 Then segs.Add(Tuple.Create(align, t.ToString, New Font(name, size, If(bold, FontStyle.Bold, FontStyle.Regular))))
                                t.Clear()
                            End Sub
                Dim i = 0
                While i < ln.Length
                    Dim rest = ln.Substring(i)
                    Dim q = Function() As String
                                Dim a = rest.IndexOf(""""c), b = If(a < 0, -1, rest.IndexOf(""""c, a + 1))
                                If b < 0 Then i += 3 : Return ""
                                i += b + 1 : Return rest.Substring(a + 1, b - a - 1)
                            End Function
                    If rest.StartsWith("/l") OrElse rest.StartsWith("/c") OrElse rest.StartsWith("/r") Then
                        flush() : align = "lcr".IndexOf(rest(1)) : i += 2
                    ElseIf rest.StartsWith("/p") Then
                        t.Append(ChrW(1)) : i += 2
                    ElseIf rest.StartsWith("/fn") Then
                        flush() : name = q()
                    ElseIf rest.StartsWith("/fz") Then
                        flush() : Single.TryParse(q(), size)
                    ElseIf rest.StartsWith("/fb") Then
                        flush() : bold = rest.Length > 3 AndAlso rest(3) = "1"c : i += 4
                    Else
                        t.Append(ln(i)) : i += 1
                    End If
                End While
                flush()
                lines.Add(segs)
            Next
            Return lines
        End Function
        Private Shared Function DrawPrintText(g As Graphics, codes As String, x As Integer, y As Integer, width As Integer, page As Integer) As Integer
            If String.IsNullOrEmpty(codes) Then Return 0
            Dim top = y
            For Each segs In PrintLines(codes)
                Dim lh = If(segs.Count = 0, SystemFonts.DefaultFont.Height, segs.Max(Function(sg) sg.Item3.Height))
                For Each sg In segs
                    Dim text = sg.Item2.Replace(ChrW(1), CStr(page))
                    Dim sz = g.MeasureString(text, sg.Item3)
                    Dim tx = If(sg.Item1 = 1, x + (width - sz.Width) / 2, If(sg.Item1 = 2, x + width - sz.Width, x))
                    g.DrawString(text, sg.Item3, Brushes.Black, CSng(tx), y)
                    sg.Item3.Dispose()
                Next
                y += lh
            Next
            Return y - top
        End Function

        ' ---- Excel ----
        ' Writes the active sheet's cell texts (with the column labels as a first row when headers) as a SpreadsheetML
        ' 2003 XML workbook to fileName.
        Public Function SaveExcel(fileName As String, Optional headers As Boolean = True) As Boolean
            ' This stub writes only the active sheet and always returns True. FpSpread.SaveExcel
            ' saves every sheet of the workbook to an Excel file.
            EndEdit(True)
            Dim s = ActiveSheet
            Dim esc = Function(t As String) System.Security.SecurityElement.Escape(If(t, ""))
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("<?xml version=""1.0"" encoding=""utf-8""?><?mso-application progid=""Excel.Sheet""?>")
            sb.AppendLine("<Workbook xmlns=""urn:schemas-microsoft-com:office:spreadsheet"" xmlns:ss=""urn:schemas-microsoft-com:office:spreadsheet"">")
            sb.AppendFormat("<Worksheet ss:Name=""{0}""><Table>", esc(s.SheetName)).AppendLine()
            Dim cols = Enumerable.Range(0, s.ColumnCount).Where(Function(c) s.Columns(c).Visible).ToList
            If headers AndAlso s.ColumnHeader.RowCount > 0 Then
                sb.Append("<Row>")
                For Each c In cols : sb.AppendFormat("<Cell><Data ss:Type=""String"">{0}</Data></Cell>", esc(s.Columns(c).Label)) : Next
                sb.AppendLine("</Row>")
            End If
            For r = 0 To s.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If Not s.Rows(r).Visible Then Continue For
                sb.Append("<Row>")
                For Each c In cols
                    Dim cell = s.Cells.Find(s.Rows.List(r), s.Columns.List(c))
                    Dim t = If(cell Is Nothing, "", cell.Text)
                    Dim d As Double
                    Dim num = cell IsNot Nothing AndAlso (TypeOf cell._value Is Double OrElse TypeOf cell._value Is Integer OrElse TypeOf cell._value Is Decimal) AndAlso Double.TryParse(t, d)
                    sb.AppendFormat("<Cell><Data ss:Type=""{0}"">{1}</Data></Cell>", If(num, "Number", "String"), esc(If(num, d.ToString(Globalization.CultureInfo.InvariantCulture), t)))
                Next
                sb.AppendLine("</Row>")
            Next
            sb.AppendLine("</Table></Worksheet></Workbook>")
            IO.File.WriteAllText(fileName, sb.ToString, New System.Text.UTF8Encoding(False))
            Return True
        End Function
    End Class
End Namespace
