' frmNewHJinchal's patient search, header and note-box handlers (as frmNewJinchal's and frmEMRJinchal's), and the
' buttons that open what btnTop_첩약처방 and the common-form menu open.
Imports pelnodexModCommon.modCommon

Partial Public Class frmNewHJinchal
    ' ---- patient search (chart / name) ----
    Private Sub txt_Chart_DoubleClick(sender As Object, e As EventArgs) Handles txt_Chart.DoubleClick
        Transaction(myCon, Sub() hotkey(Keys.V, 4, "차트", Trim(txt_Chart.Text)))
    End Sub

    Private Sub txt_Suname_DoubleClick(sender As Object, e As EventArgs) Handles txt_Suname.DoubleClick
        Transaction(myCon, Sub() hotkey(Keys.V, 4, "수진자명", Trim(txt_Suname.Text)))
    End Sub

    Private Sub txt_Suname_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Suname.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        If Trim(txt_Suname.Text) = "" Then txt_Suname.Focus() : Exit Sub
        Transaction(myCon, Sub() hotkey(Keys.V, 4, "수진자명", Trim(txt_Suname.Text)))
    End Sub

    ' The patient search (Keys.V, 4): the chart picked opens as one typed in.
    Private Sub hotkey(key As Keys, kind As Integer, field As String, text As String)
        Dim chart As String = PatientSeek.PickChart(Me, field, text)
        If chart = "" Then txt_Chart.Focus() : Exit Sub
        txt_Chart.Text = chart
        txt_Chart_KeyDown(txt_Chart, New KeyEventArgs(Keys.Enter))
    End Sub

    ' A click in the chart or name box takes its whole text, so what is typed next replaces it.
    Private Sub PatientBox_Click(sender As Object, e As EventArgs) Handles txt_Chart.Click, txt_Suname.Click
        CType(sender, TextBoxBase).SelectAll()
    End Sub

End Class
