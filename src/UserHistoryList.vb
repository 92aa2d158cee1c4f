Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread

' The grid the tabs of 진료수정이력조회 share: the history rows of the form's patient (@chart) and period (@symd, @eymd)
' that each tab's query selects, one column per selected field, and their printout under the tab's title.
Public Class UserHistoryList
    Inherits UserControl

    ''' <summary>
    ''' The one grid of every history tab, docked to fill the control; Fill rebuilds its sheet for
    ''' each query and PrintList prints that same sheet.
    ''' </summary>
    Friend ReadOnly spr As New FpSpread With {.Dock = DockStyle.Fill}

    Public Sub New()
        ' The sheet starts with no rows or columns, because each tab's query decides them in Fill;
        ' read-only mode keeps the history from being edited in the grid.
        spr.Sheets.Add(New SheetView With {.OperationMode = OperationMode.ReadOnly, .RowCount = 0, .ColumnCount = 0})
        Controls.Add(spr)
    End Sub

    Friend Sub Fill(mf As frm진료수정이력조회, sql As String, ParamArray more As MySqlParameter())
        ' Every query gets these three parameters from the form. A tab's extra parameters, such as
        ' @gubun of the 경과기록 tab, are appended after them.
        Dim prms = {New MySqlParameter("@chart", mf.chart), New MySqlParameter("@symd", mf.SYmd), New MySqlParameter("@eymd", mf.EYmd)}
        Dim dt = My_SELECT(myCon, sql, WSREC.DBDir, prms.Concat(more).ToArray())
        With spr.ActiveSheet
            ' Rows are cleared before the columns are reshaped, so no row from an earlier patient
            ' or tab is left under the new headings.
            .RowCount = 0
            .ColumnCount = dt.Columns.Count
            For c = 0 To dt.Columns.Count - 1
                .Columns(c).Label = dt.Columns(c).ColumnName
                .Columns(c).Tag = dt.Columns(c).ColumnName
                ' Each column is named after its SQL alias and sized by it: 내용 480, 작업일시 140, any
                ' other 100.
                .Columns(c).Width = If(dt.Columns(c).ColumnName = "내용", 480, If(dt.Columns(c).ColumnName = "작업일시", 140, 100))
            Next
            .RowCount = dt.Rows.Count
            For r = 0 To dt.Rows.Count - 1
                For c = 0 To dt.Columns.Count - 1
                    ' Concatenating with "" turns a NULL field (DBNull) into an empty cell.
                    .Cells(r, c).Value = dt.Rows(r)(c) & ""
                Next
            Next
        End With
    End Sub

    Friend Sub PrintList(mf As frm진료수정이력조회, title As String)
        ' The print header in Spread's codes: chart, name and period on the left (/l), the page
        ' number on the right (/r, /p), then a new line (/n).
        Dim header = $"/l{clsSpreadPrint.HeaderFont}차트번호 : {mf.chart}   수진자명 : {mf.ltxtSuname.Text}   기간 : {Dtrim(mf.SYmd)} ~ {Dtrim(mf.EYmd)}/r#page : /p /n "
        clsSpreadPrint.SpreadPrint(spr, 0, $"/c{clsSpreadPrint.TitleFont}{title}/n /n ", header, False, PrintHeader.Show, PrintHeader.Hide)
    End Sub
End Class
