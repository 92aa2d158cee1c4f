Imports pelnodexModCommon.modCommon

' The patient search of the consultation screens' chart and name boxes (their hotkey(Keys.V, 4, …)): the wj patients
' whose chart or name starts with the text (a chart number typed short made eight digits long first, as the chart
' box's Enter does); one is taken at once, several are listed to pick from.
Public Module PatientSeek
    ' The chart picked ("" when none matches or the list is closed).
    Public Function PickChart(owner As IWin32Window, field As String, text As String) As String
        If field = "차트" AndAlso IsNumeric(text) Then text = Format(Val(text), "00000000")
        Dim dt As DataTable = My_SELECT(myCon, "SELECT wj_chart, wj_suname FROM wj WHERE " & If(field = "차트", "wj_chart", "wj_suname") & " LIKE @t ORDER BY wj_chart LIMIT 500",
                                        WSREC.DBDir, New MySql.Data.MySqlClient.MySqlParameter("@t", text & "%"))
        If dt.Rows.Count < 2 Then Return If(dt.Rows.Count = 0, "", dt.Rows(0)("wj_chart") & "")
        Using f As New Form With {.Text = "환자 조회", .StartPosition = FormStartPosition.CenterParent, .Size = New Size(300, 400)}
            Dim lst As New ListBox With {.Name = "lstPatient", .Dock = DockStyle.Fill}
            For Each r As DataRow In dt.Rows
                lst.Items.Add(r("wj_chart") & "  " & r("wj_suname"))
            Next
            lst.SelectedIndex = 0
            f.Controls.Add(lst)
            AddHandler lst.DoubleClick, Sub() f.DialogResult = DialogResult.OK
            AddHandler lst.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then f.DialogResult = DialogResult.OK
            If f.ShowDialog(owner) <> DialogResult.OK Then Return ""
            Return dt.Rows(lst.SelectedIndex)("wj_chart") & ""
        End Using
    End Function
End Module
