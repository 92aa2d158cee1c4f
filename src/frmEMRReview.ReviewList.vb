Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

' The handlers frmEMRReview's designer items need: the site list, 종료, and the list of the patients moved for review
' (review.rvlist outpatients / review.rvinlist inpatients, as cspCalculate.dll records them) for the date, site and chart.
Partial Public Class frmEMRReview
    ''' <summary>
    ''' Each distinct doctor_saup becomes one entry shown as "saup 사업자" with the bare saup as its
    ''' value; selecting the first entry gives the list load a site.
    ''' </summary>
    Private Sub frmEMRReview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each r As DataRow In My_SELECT(myCon, "SELECT doctor_saup FROM doctor GROUP BY doctor_saup ORDER BY doctor_saup ASC", WSREC.DBDir).Rows
            csCombo.ItemsAdd(ComboBoxEx1, Trim(r("doctor_saup") & "") & " 사업자", Trim(r("doctor_saup") & ""))
        Next
        If ComboBoxEx1.Items.Count > 0 Then ComboBoxEx1.SelectedIndex = 0
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub

    Private Sub btnListload_Click(sender As Object, e As EventArgs) Handles btnListload.Click
        Dim tbl As String = If(RadioButton2.Checked, "rvinlist", "rvlist")
        ' Inpatients match when the date lies between rv_symd and rv_eymd, and outpatients need
        ' rv_ymd to equal it exactly. Both are compared as yyyyMMdd. The chart condition is added
        ' only for a non-blank entry; @chart is still passed when it is unused.
        Dim tSQL As String = "SELECT * FROM " & tbl & " WHERE rv_saup = @saup" &
                             If(RadioButton2.Checked, " AND rv_symd <= @ymd AND rv_eymd >= @ymd", " AND rv_ymd = @ymd") &
                             If(Trim(TextBoxX1.Text) = "", "", " AND rv_chart = @chart") & " ORDER BY rv_chart ASC, rv_symd ASC"
        TableExist(myCon, tbl, "review", tbl, True)
        Dim dt As DataTable = My_SELECT(myCon, tSQL, "review", New MySqlParameter("@saup", csCombo.SelectedValue(ComboBoxEx1, 0)),
                                        New MySqlParameter("@ymd", Format(DateTimeInput1.Value, "yyyyMMdd")), New MySqlParameter("@chart", Trim(TextBoxX1.Text)))
        With FpSpread1_Sheet1
            ' Setting RowCount to the result size drops rows left from the previous load, and zero
            ' rows empties the sheet.
            .RowCount = dt.Rows.Count
            For Row As Integer = 0 To dt.Rows.Count - 1
                ' Columns are found by these names, so they must match the sheet's column
                ' definitions.
                .Cells(Row, .Columns("차트번호").Index).Value = dt.Rows(Row)("rv_chart") & ""
                .Cells(Row, .Columns("수진자명").Index).Value = dt.Rows(Row)("rv_suname") & ""
                .Cells(Row, .Columns("유형").Index).Value = dt.Rows(Row)("rv_yuhyung") & ""
                .Cells(Row, .Columns("입원일자").Index).Value = Dtrim(dt.Rows(Row)("rv_ibymd") & "")
                ' 진료일자 takes rv_symd for inpatients and rv_ymd for outpatients, the same field
                ' each query filters on.
                .Cells(Row, .Columns("진료일자").Index).Value = Dtrim(dt.Rows(Row)(If(RadioButton2.Checked, "rv_symd", "rv_ymd")) & "")
            Next
        End With
    End Sub
End Class
