' Stands in for the in-house search panes pelnodexControls.UserYsSearch (orders: table ys / hys), UserSkSearch (diagnoses:
' sk / hsk) and UserMcSearch (bundles: mc / hmc): a search box over a code list; ListLoad(ymd, hanbang) fills it, a
' double-click raises CellDoubleClick with the row.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Namespace pelnodexControls
    ''' <summary>
    ''' Subclasses supply the query and the handling of a chosen row, while the base owns the search
    ''' box, the grid and the loading. The date and Hanbang flag are kept from the last ListLoad
    ''' call so that pressing Enter in the box reruns the same kind of search. Before the first
    ''' ListLoad call they are "" and False.
    ''' </summary>
    Public MustInherit Class UserCodeSearchBase
        Inherits UserControl
        Protected ReadOnly txtSearch As New TextBox With {.Dock = DockStyle.Top}
        Protected ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Protected Ymd As String = "", Hanbang As Boolean
        Public Sub New()
            ' The grid is added first and the box second, so the top-docked box lays out before
            ' the grid fills the space below it.
            Controls.Add(grid) : Controls.Add(txtSearch)
            AddHandler txtSearch.KeyDown, Sub(s, e)
                                              If e.KeyCode = Keys.Enter Then ListLoad(Ymd, Hanbang)
                                          End Sub
            AddHandler grid.CellDoubleClick, Sub(s, e)
                                                 ' Reading through DefaultView maps the clicked
                                                 ' position to the right DataRow even after the user
                                                 ' sorts the grid. A RowIndex of -1, a header click,
                                                 ' is ignored.
                                                 If e.RowIndex >= 0 Then Picked(CType(grid.DataSource, DataTable).DefaultView(e.RowIndex).Row)
                                             End Sub
        End Sub
        ' The SQL of the list: code and name columns first, @t the search text.
        Protected MustOverride Function ListSql() As String
        Protected MustOverride Sub Picked(dr As DataRow)
        ''' <summary>
        ''' The search text is wrapped in "%" so LIKE matches it anywhere in the code or name. Empty
        ''' text becomes "%%" and lists every row that passes the date filter. Each call replaces
        ''' the grid's DataTable.
        ''' </summary>
        Public Sub ListLoad(ymd As String, hanbang As Boolean, Optional dummy As Integer = 0)
            Me.Ymd = ymd : Me.Hanbang = hanbang
            grid.DataSource = My_SELECT(myCon, ListSql(), WSREC.DBDir, New MySqlParameter("@t", "%" & Trim(txtSearch.Text) & "%"), New MySqlParameter("@d", ymd))
        End Sub
    End Class

    Public Class UserYsSearch
        Inherits UserCodeSearchBase
        Public Structure ysStruct
            Public Code As String, Myung As String
        End Structure
        Public Event CellDoubleClick(ys As ysStruct)
        Public Property 비급여 As Boolean
        Public Property 원내 As Boolean
        Protected Overrides Function ListSql() As String
            ' The Hanbang flag picks hys or ys. A code stays listed when ys_jungji is "" or sorts
            ' after @d. This is a text comparison, so it orders dates only when both use the same
            ' fixed-length digit form: "20240301" > "20240215" keeps a code whose ys_jungji is
            ' 20240301 when the date is 20240215.
            Return $"SELECT ys_code AS 코드, ys_kormyung AS 명칭 FROM {If(Hanbang, "hys", "ys")} WHERE (ys_code LIKE @t OR ys_kormyung LIKE @t) AND (ys_jungji = '' OR ys_jungji > @d) ORDER BY ys_code"
        End Function
        Protected Overrides Sub Picked(dr As DataRow)
            ' Appending "" turns a DBNull cell into "" rather than raising an error.
            RaiseEvent CellDoubleClick(New ysStruct With {.Code = dr(0) & "", .Myung = dr(1) & ""})
        End Sub
    End Class

    Public Class UserSkSearch
        Inherits UserCodeSearchBase
        Public Structure skStruct
            Public Code As String, Myung As String
        End Structure
        Public Event CellDoubleClick(sk As skStruct)
        Protected Overrides Function ListSql() As String
            ' Only rows whose sk_ymd is on or before the date count, and GROUP BY collapses a
            ' code's several rows into one line. MAX picks the name that sorts last as text, which
            ' need not be the most recently dated one.
            Return $"SELECT sk_code AS 코드, MAX(sk_kormyung) AS 명칭 FROM {If(Hanbang, "hsk", "sk")} WHERE (sk_code LIKE @t OR sk_kormyung LIKE @t) AND sk_ymd <= @d GROUP BY sk_code ORDER BY sk_code"
        End Function
        Protected Overrides Sub Picked(dr As DataRow)
            RaiseEvent CellDoubleClick(New skStruct With {.Code = dr(0) & "", .Myung = dr(1) & ""})
        End Sub
    End Class

    Public Class UserMcSearch
        Inherits UserCodeSearchBase
        Public Structure mcStruct
            Public DataGubun As String, Code As String, Myung As String, chim As String, hyul1 As String, hyul2 As String, hyul3 As String
        End Structure
        Public Event CellDoubleClick(mc As mcStruct)
        Protected Overrides Function ListSql() As String
            Return $"SELECT mc_code AS 코드, mc_myung AS 명칭 FROM {If(Hanbang, "hmc", "mc")} WHERE (mc_code LIKE @t OR mc_myung LIKE @t) AND (mc_jungji = '' OR mc_jungji > @d) ORDER BY mc_code"
        End Function
        Protected Overrides Sub Picked(dr As DataRow)
            ' DataGubun is always "묶음" from this pane. chim and the hyul fields are not set and
            ' stay Nothing.
            RaiseEvent CellDoubleClick(New mcStruct With {.DataGubun = "묶음", .Code = dr(0) & "", .Myung = dr(1) & ""})
        End Sub
    End Class
End Namespace
