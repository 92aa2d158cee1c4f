' Stand-in for FarPoint Spread for Windows Forms (GrapeCity), the model part: FarPoint.Win, FarPoint.Win.Spread
' (SheetView with its rows, columns, cells, spans, headers, styles and print settings) and FarPoint.Win.Spread.Model.
' The view (FpSpread) is in FarPoint.Spread.vb, the cell types and plain styling types in FarPoint.CellTypes.vb.
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win
    Public Enum VisualStyles
        [Auto]
        [On]
        Off
        Inherit
    End Enum

    Public Class ComplexBorderSide
        Public Sub New(color As Color, width As Integer)
            Me.Color = color : Me.Width = width
        End Sub
        Public Property Color As Color
        Public Property Width As Integer
    End Class

    ' The four sides of a cell border (Nothing = no line on that side).
    Public Class ComplexBorder
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum
    Public Enum SelectionUnit
        Cell
        Row
        Column
    End Enum
    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum
    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum
    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
    End Enum
    Public Enum GridLineType
        None
        Flat
    End Enum
    Public Enum HeaderAutoText
        Blank
        Numbers
        Letters
    End Enum
    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum

    Public Class GridLine
        Public Sub New(type As GridLineType)
            Me.Type = type : Color = SystemColors.ControlDark
        End Sub
        Public Sub New(type As GridLineType, color As Color, Optional highlight As Color = Nothing, Optional shadow As Color = Nothing, Optional width As Integer = 1)
            Me.Type = type : Me.Color = color
        End Sub
        Public Property Type As GridLineType
        Public Property Color As Color
    End Class

    ' A style: what a cell, row, column or sheet default sets (unset = Color.Empty / Nothing / General).
    ' Cell, Row and Column inherit it; a setter on a range (Cells(r1, c1, r2, c2), Rows(i1, i2)) sets every member.
    Public Class NamedStyle
        Friend _back As Color, _fore As Color, _font As Font, _ct As BaseCellType, _locked As Boolean?
        Friend _h As CellHorizontalAlignment, _v As CellVerticalAlignment
        Friend Sheet As SheetView
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Sub New(name As String, parent As String)
            Me.Name = name : Me.Parent = parent
        End Sub
        Public Property Name As String
        Public Property Parent As String
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property NoteIndicatorColor As Color
        Public Property Renderer As Object
        Friend Overridable Function Targets() As IEnumerable(Of NamedStyle)
            Return {Me}
        End Function
        Friend Sub Touch()
            If Sheet IsNot Nothing Then Sheet.Touch()
        End Sub
        Private Sub SetAll(a As Action(Of NamedStyle))
            For Each t In Targets() : a(t) : Next
            Touch()
        End Sub
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                SetAll(Sub(t) t._back = value)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                SetAll(Sub(t) t._fore = value)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                SetAll(Sub(t) t._font = value)
            End Set
        End Property
        Public Property CellType As BaseCellType
            Get
                Return _ct
            End Get
            Set(value As BaseCellType)
                SetAll(Sub(t) t._ct = value)
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return _locked.GetValueOrDefault(False)
            End Get
            Set(value As Boolean)
                SetAll(Sub(t) t._locked = value)
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return _h
            End Get
            Set(value As CellHorizontalAlignment)
                SetAll(Sub(t) t._h = value)
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return _v
            End Get
            Set(value As CellVerticalAlignment)
                SetAll(Sub(t) t._v = value)
            End Set
        End Property
    End Class

    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
    End Class

    Public Class Cell
        Inherits NamedStyle
        Friend Row As Row, Column As Column
        Friend Range As List(Of Cell), Header As Boolean
        Friend _value As Object, _tag As Object, _note As String, _rs As Integer = 1, _cs As Integer = 1, _border As FarPoint.Win.ComplexBorder
        Friend Overrides Function Targets() As IEnumerable(Of NamedStyle)
            If Range Is Nothing Then Return {Me}
            Return Range
        End Function
        Private Function First() As Cell
            If Range Is Nothing Then Return Me
            Return Range(0)
        End Function
        Private Sub SetAll(a As Action(Of Cell))
            For Each t As Cell In Targets() : a(t) : Next
            Touch()
        End Sub
        Public Property Value As Object
            Get
                Return First()._value
            End Get
            Set(value As Object)
                SetAll(Sub(c) c._value = value)
            End Set
        End Property
        Public Property Text As String
            Get
                Dim c = First()
                If c.Header Then Return If(c._value Is Nothing, "", c._value.ToString)
                Return Sheet.EffCellType(c.Row, c.Column).Format(c._value)
            End Get
            Set(value As String)
                SetAll(Sub(c) c._value = If(c.Header, value, Sheet.EffCellType(c.Row, c.Column).Parse(value)))
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return First()._tag
            End Get
            Set(value As Object)
                SetAll(Sub(c) c._tag = value)
            End Set
        End Property
        Public Property Note As String
            Get
                Return First()._note
            End Get
            Set(value As String)
                SetAll(Sub(c) c._note = value)
            End Set
        End Property
        Public Property Border As FarPoint.Win.ComplexBorder
            Get
                Return First()._border
            End Get
            Set(value As FarPoint.Win.ComplexBorder)
                SetAll(Sub(c) c._border = value)
            End Set
        End Property
        Public Property RowSpan As Integer
            Get
                Return First()._rs
            End Get
            Set(value As Integer)
                Dim c = First() : c._rs = Math.Max(1, value) : Sheet.SpanChanged(c)
            End Set
        End Property
        Public Property ColumnSpan As Integer
            Get
                Return First()._cs
            End Get
            Set(value As Integer)
                Dim c = First() : c._cs = Math.Max(1, value) : Sheet.SpanChanged(c)
            End Set
        End Property
    End Class

    Public Class Column
        Inherits NamedStyle
        Friend Range As List(Of Column)
        Friend _width As Single = -1, _visible As Boolean = True, _tag As Object, _label As String
        Friend Owner As Columns
        Friend Overrides Function Targets() As IEnumerable(Of NamedStyle)
            If Range Is Nothing Then Return {Me}
            Return Range
        End Function
        Private Function First() As Column
            If Range Is Nothing Then Return Me
            Return Range(0)
        End Function
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.List.IndexOf(First()))
            End Get
        End Property
        Public Property Width As Single
            Get
                Dim c = First()
                Return If(c._width >= 0 OrElse c.Owner Is Nothing, c._width, c.Owner.Default._width)
            End Get
            Set(value As Single)
                For Each c As Column In Targets() : c._width = value : Next
                Touch()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return First()._visible
            End Get
            Set(value As Boolean)
                For Each c As Column In Targets() : c._visible = value : Next
                Touch()
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return First()._tag
            End Get
            Set(value As Object)
                For Each c As Column In Targets() : c._tag = value : Next
            End Set
        End Property
        ' The label shows in the last column-header row.
        Public Property Label As String
            Get
                Dim c = First()
                If Sheet Is Nothing OrElse c.Index < 0 OrElse Sheet.ColumnHeader.RowCount = 0 Then Return c._label
                Return Sheet.ColumnHeader.Cells(Sheet.ColumnHeader.RowCount - 1, c.Index).Text
            End Get
            Set(value As String)
                For Each c As Column In Targets()
                    c._label = value
                    If Sheet IsNot Nothing AndAlso Sheet.ColumnHeader.RowCount > 0 AndAlso c.Index >= 0 Then Sheet.ColumnHeader.Cells(Sheet.ColumnHeader.RowCount - 1, c.Index).Value = value
                Next
            End Set
        End Property
        Public Property Resizable As Boolean = True
    End Class

    Public Class Row
        Inherits NamedStyle
        Friend Range As List(Of Row)
        Friend _height As Single = -1, _visible As Boolean = True, _tag As Object
        Friend Cells As New Dictionary(Of Column, Cell)
        Friend Owner As Rows
        Friend Overrides Function Targets() As IEnumerable(Of NamedStyle)
            If Range Is Nothing Then Return {Me}
            Return Range
        End Function
        Private Function First() As Row
            If Range Is Nothing Then Return Me
            Return Range(0)
        End Function
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.List.IndexOf(First()))
            End Get
        End Property
        Public Property Height As Single
            Get
                Dim r = First()
                Return If(r._height >= 0 OrElse r.Owner Is Nothing, r._height, r.Owner.Default._height)
            End Get
            Set(value As Single)
                For Each r As Row In Targets() : r._height = value : Next
                Touch()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return First()._visible
            End Get
            Set(value As Boolean)
                For Each r As Row In Targets() : r._visible = value : Next
                Touch()
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return First()._tag
            End Get
            Set(value As Object)
                For Each r As Row In Targets() : r._tag = value : Next
            End Set
        End Property
        Public Property Resizable As Boolean = True
    End Class

    Public Class Columns
        Friend List As New List(Of Column)
        Friend Sheet As SheetView
        Public ReadOnly Property [Default] As New Column
        Friend Sub New(sheet As SheetView, defWidth As Single)
            Me.Sheet = sheet : [Default]._width = defWidth : [Default].Sheet = sheet
        End Sub
        Friend Function NewColumn() As Column
            Return New Column With {.Sheet = Sheet, .Owner = Me}
        End Function
        Friend Sub SetCount(n As Integer)
            While List.Count < n : List.Add(NewColumn()) : End While
            If List.Count > n Then List.RemoveRange(n, List.Count - n)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return List(index)
            End Get
        End Property
        ' Columns("x"): the column whose Tag is x, else whose header label is x (Nothing when none).
        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                Dim c = List.FirstOrDefault(Function(x) x._tag IsNot Nothing AndAlso CStr(x._tag) = tag)
                If c Is Nothing Then c = List.FirstOrDefault(Function(x) x.Label = tag)
                Return c
            End Get
        End Property
        Default Public ReadOnly Property Item(first As Integer, last As Integer) As Column
            Get
                Return New Column With {.Sheet = Sheet, .Owner = Me, .Range = List.GetRange(first, last - first + 1)}
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return List(index)
        End Function
        Public Function [Get](tag As String) As Column
            Return Item(tag)
        End Function
        Public Function Contains(tag As String) As Boolean
            Return Item(tag) IsNot Nothing
        End Function
    End Class

    Public Class Rows
        Friend List As New List(Of Row)
        Friend Sheet As SheetView
        Public ReadOnly Property [Default] As New Row
        Friend Sub New(sheet As SheetView, defHeight As Single)
            Me.Sheet = sheet : [Default]._height = defHeight : [Default].Sheet = sheet
        End Sub
        Friend Function NewRow() As Row
            Return New Row With {.Sheet = Sheet, .Owner = Me}
        End Function
        Friend Sub SetCount(n As Integer)
            While List.Count < n : List.Add(NewRow()) : End While
            If List.Count > n Then List.RemoveRange(n, List.Count - n)
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return List(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(first As Integer, last As Integer) As Row
            Get
                Return New Row With {.Sheet = Sheet, .Owner = Me, .Range = List.GetRange(first, last - first + 1)}
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return List(index)
        End Function
    End Class

    Public Class Cells
        Private ReadOnly _rows As Rows, _cols As Columns, _sheet As SheetView, _header As Boolean
        Friend Sub New(sheet As SheetView, rows As Rows, cols As Columns, Optional header As Boolean = False)
            _sheet = sheet : _rows = rows : _cols = cols : _header = header
        End Sub
        Friend Function Find(r As Row, c As Column) As Cell
            Dim x As Cell = Nothing
            r.Cells.TryGetValue(c, x)
            Return x
        End Function
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Dim r = _rows.List(row), c = _cols.List(column)
                Dim x = Find(r, c)
                If x Is Nothing Then
                    x = New Cell With {.Sheet = _sheet, .Row = r, .Column = c, .Header = _header}
                    r.Cells(c) = x
                End If
                Return x
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Dim l As New List(Of Cell)
                For i = row To row2
                    For j = column To column2 : l.Add(Item(i, j)) : Next
                Next
                Return New Cell With {.Sheet = _sheet, .Range = l}
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function
        Public Function [Get](row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Return Item(row, column, row2, column2)
        End Function
    End Class

    ' A header area of a sheet (ColumnHeader, RowHeader, ColumnFooter, FilterBar): its own rows or columns
    ' against the sheet's columns or rows, with cells of its own.
    Public Class SheetHeader
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property Cells As Cells
        Public Property DefaultStyle As New NamedStyle
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Numbers
        Public Property Visible As Boolean = True
        Friend Sub New(sheet As SheetView, rows As Rows, cols As Columns)
            Me.Rows = rows : Me.Columns = cols
            Cells = New Cells(sheet, rows, cols, True)
        End Sub
        Public Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
            Set(value As Integer)
                Rows.SetCount(value)
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return Columns.Count
            End Get
            Set(value As Integer)
                Columns.SetCount(value)
            End Set
        End Property
    End Class

    Public Class PrintMargin
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class
    Public Enum PrintOrientation
        Auto
        Portrait
        Landscape
    End Enum
    Public Enum PrintType
        All
        CurrentPage
        PageRange
        CellRange
    End Enum
    Public Enum PrintHeader
        Show
        Hide
    End Enum
    Public Enum Centering
        None
        Horizontal
        Vertical
        Both
    End Enum
    Public Enum ResetOption
        None
        All
    End Enum
    Public Class ScaleRule
        Public Sub New(reset As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.StartFactor = startFactor : Me.EndFactor = endFactor
        End Sub
        Public Property StartFactor As Single
        Public Property EndFactor As Single
    End Class
    Public Class SmartPrintRulesCollection
        Inherits List(Of ScaleRule)
    End Class

    ' How a sheet prints (see FpSpread.PrintSheet).
    Public Class PrintInfo
        Public Property Margin As New PrintMargin
        Public Property Orientation As PrintOrientation
        Public Property PrintType As PrintType
        Public Property Centering As Centering
        Public Property ShowColumnHeader As PrintHeader
        Public Property ShowRowHeader As PrintHeader
        Public Property ShowBorder As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property SmartPrintRules As SmartPrintRulesCollection
        Public Property SmartPrintPagesWide As Integer
        Public Property SmartPrintPagesTall As Integer
        Public Property UseSmartPrint As Boolean
        Public Property Preview As Boolean
        Public Property Header As String
    End Class

    Public Class SheetView
        Implements System.ComponentModel.ISupportInitialize
        Friend Owner As FpSpread
        Friend Spans As New List(Of Cell)
        Friend Selections As New List(Of Rectangle), SelAnchor As Point
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property ColumnHeader As SheetHeader
        Public ReadOnly Property RowHeader As SheetHeader
        Public ReadOnly Property ColumnFooter As SheetHeader
        Public ReadOnly Property FilterBar As SheetHeader
        Public Property DefaultStyle As New NamedStyle
        Public Property SheetCornerStyle As New NamedStyle
        Public Property ColumnFooterSheetCornerStyle As New NamedStyle
        Public Property FilterBarHeaderStyle As New NamedStyle
        Public Property PrintInfo As New PrintInfo
        Public Property SheetName As String = "Sheet1"
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property Protect As Boolean = True
        Public Property ActiveSkin As Object
        Public Property OperationMode As OperationMode
        Public Property SelectionUnit As Model.SelectionUnit
        Public Property SelectionPolicy As Model.SelectionPolicy
        Public Property HorizontalGridLine As New GridLine(GridLineType.Flat)
        Public Property VerticalGridLine As New GridLine(GridLineType.Flat)
        Private _ar As Integer, _ac As Integer

        Public Sub New()
            Rows = New Rows(Me, 20) : Columns = New Columns(Me, 60)
            Cells = New Cells(Me, Rows, Columns)
            ColumnHeader = New SheetHeader(Me, New Rows(Me, 20), Columns) With {.RowCount = 1, .AutoText = HeaderAutoText.Letters}
            RowHeader = New SheetHeader(Me, Rows, New Columns(Me, 40)) With {.ColumnCount = 1}
            ColumnFooter = New SheetHeader(Me, New Rows(Me, 20), Columns) With {.Visible = False, .RowCount = 1}
            FilterBar = New SheetHeader(Me, New Rows(Me, 20), Columns) With {.Visible = False}
            Reset()
        End Sub

        ' Back to an empty sheet, as a designer expects before it sets everything; it has FarPoint's default 500 rows,
        ' which a designer leaves unwritten.
        Public Sub Reset()
            Rows.List.Clear() : Columns.List.Clear() : Spans.Clear() : Selections.Clear()
            For Each h In {ColumnHeader, ColumnFooter, FilterBar}
                For Each r In h.Rows.List : r.Cells.Clear() : Next
            Next
            RowCount = 500 : ColumnCount = 0
            _ar = -1 : _ac = -1
            Touch()
        End Sub

        Friend Sub Touch()
            If Owner IsNot Nothing Then Owner.ModelChanged()
        End Sub

        Public Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
            Set(value As Integer)
                Rows.SetCount(Math.Max(0, value))
                If _ar >= value Then _ar = value - 1
                Spans.RemoveAll(Function(c) c.Row.Owner Is Nothing OrElse Not Rows.List.Contains(c.Row))
                Touch()
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return Columns.Count
            End Get
            Set(value As Integer)
                Columns.SetCount(Math.Max(0, value))
                If _ac >= value Then _ac = value - 1
                Touch()
            End Set
        End Property

        Public Property ActiveRowIndex As Integer
            Get
                Return _ar
            End Get
            Set(value As Integer)
                _ar = value : Touch()
            End Set
        End Property
        Public Property ActiveColumnIndex As Integer
            Get
                Return _ac
            End Get
            Set(value As Integer)
                _ac = value : Touch()
            End Set
        End Property
        Public Sub SetActiveCell(row As Integer, column As Integer)
            _ar = row : _ac = column
            If Owner IsNot Nothing Then Owner.ActiveCellMoved()
            Touch()
        End Sub

        ' Whole rows are selected in the row modes and with SelectionUnit.Row.
        Friend ReadOnly Property RowSelect As Boolean
            Get
                Return SelectionUnit = Model.SelectionUnit.Row OrElse (OperationMode <> OperationMode.Normal AndAlso OperationMode <> OperationMode.ReadOnly)
            End Get
        End Property
        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            Return Selections.Any(Function(s) row >= s.Top AndAlso row < s.Bottom AndAlso (RowSelect OrElse (column >= s.Left AndAlso column < s.Right)))
        End Function
        ' Selects from the anchor to (row, column): a new range when add, else in place of the last one (or all when Not extend).
        Friend Sub SelectTo(row As Integer, column As Integer, extend As Boolean, add As Boolean)
            If Not extend OrElse Selections.Count = 0 Then
                If Not add OrElse SelectionPolicy <> Model.SelectionPolicy.MultiRange Then Selections.Clear()
                SelAnchor = New Point(column, row)
                Selections.Add(New Rectangle(column, row, 1, 1))
            Else
                Selections(Selections.Count - 1) = Rectangle.FromLTRB(Math.Min(column, SelAnchor.X), Math.Min(row, SelAnchor.Y), Math.Max(column, SelAnchor.X) + 1, Math.Max(row, SelAnchor.Y) + 1)
            End If
            Touch()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            count = Math.Min(count, Rows.Count - row)
            If count <= 0 Then Return
            Dim gone = Rows.List.GetRange(row, count)
            Rows.List.RemoveRange(row, count)
            Spans.RemoveAll(Function(c) gone.Contains(c.Row))
            If _ar >= RowCount Then _ar = RowCount - 1
            Touch()
        End Sub
        Public Sub MoveRow(fromIndex As Integer, toIndex As Integer)
            Dim r = Rows.List(fromIndex)
            Rows.List.RemoveAt(fromIndex) : Rows.List.Insert(toIndex, r)
            Touch()
        End Sub

        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Dim c = Cells(row, column)
            c._rs = Math.Max(1, rowCount) : c._cs = Math.Max(1, columnCount)
            SpanChanged(c)
        End Sub
        Friend Sub SpanChanged(c As Cell)
            Spans.Remove(c)
            If (c._rs > 1 OrElse c._cs > 1) AndAlso Rows.List.Contains(c.Row) Then Spans.Add(c)
            Touch()
        End Sub
        ' The span anchor that covers (row, column), Nothing when none.
        Friend Function SpanAt(row As Integer, column As Integer) As Cell
            For Each c In Spans
                Dim r = c.Row.Index, k = c.Column.Index
                If row >= r AndAlso row < r + c._rs AndAlso column >= k AndAlso column < k + c._cs Then Return c
            Next
            Return Nothing
        End Function

        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            For i = Rows.Count - 1 To 0 Step -1
                If Rows.List(i).Cells.Values.Any(Function(c) NotEmpty(c, flag)) Then Return i
            Next
            Return -1
        End Function
        Private Shared Function NotEmpty(c As Cell, flag As NonEmptyItemFlag) As Boolean
            If c.Header Then Return False
            If (flag And NonEmptyItemFlag.Data) <> 0 AndAlso c._value IsNot Nothing AndAlso Not IsDBNull(c._value) AndAlso CStr(c._value.ToString) <> "" Then Return True
            If (flag And NonEmptyItemFlag.Tag) <> 0 AndAlso c._tag IsNot Nothing Then Return True
            Return False
        End Function


        ' The effective style of a data cell: cell, then row, then column, then the sheet default.
        Friend Function Eff(Of T)(r As Row, c As Column, pick As Func(Of NamedStyle, T), isSet As Func(Of T, Boolean), dflt As T) As T
            Dim x = Cells.Find(r, c)
            For Each s In New NamedStyle() {x, r, c, DefaultStyle}
                If s IsNot Nothing AndAlso isSet(pick(s)) Then Return pick(s)
            Next
            Return dflt
        End Function
        Friend Function EffCellType(r As Row, c As Column) As BaseCellType
            Return Eff(r, c, Function(s) s._ct, Function(v) v IsNot Nothing, GeneralCellType.Instance)
        End Function
        Friend Function EffLocked(r As Row, c As Column) As Boolean
            Return Eff(r, c, Function(s) s._locked, Function(v) v.HasValue, CType(False, Boolean?)).Value
        End Function

        Friend Function IsEditable(row As Integer, column As Integer) As Boolean
            If OperationMode <> OperationMode.Normal AndAlso OperationMode <> OperationMode.ExtendedSelect AndAlso OperationMode <> OperationMode.MultiSelect Then Return False
            Dim r = Rows.List(row), c = Columns.List(column)
            If Protect AndAlso EffLocked(r, c) Then Return False
            Return Not EffCellType(r, c).IsReadOnly
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Touch()
        End Sub
    End Class

    Public Class SheetViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of SheetView)
        Private ReadOnly _owner As FpSpread
        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            item.Owner = _owner : MyBase.InsertItem(index, item) : _owner.ModelChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : _owner.ModelChanged()
        End Sub
        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets : Add(s) : Next
        End Sub
        ' Sheets("name"): the sheet with that SheetName (Nothing when none).
        Default Public Overloads ReadOnly Property Item(name As String) As SheetView
            Get
                Return Me.FirstOrDefault(Function(s) s.SheetName = name)
            End Get
        End Property
    End Class
End Namespace
