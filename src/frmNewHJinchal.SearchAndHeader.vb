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

    ' The font bar works on the note box entered last.
    Private Sub NoteBox_Enter(sender As Object, e As EventArgs) Handles txt_FirstCC.Enter, txt_Special.Enter
        RichTextBoxFontControler1.TargetControl = CType(sender, RichTextBox)
    End Sub

    ' ---- header: the visit takes the pick, and the fee is worked out again ----
    Private Sub com_Gongsang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Gongsang.SelectedIndexChanged
        If OpenFlag Or Not com_Gongsang.Focused Then Exit Sub
        _mainRecord.Gongsang = CStr(com_Gongsang.SelectedValue)
        frmPrescription.LeaveRow(_mainRecord, False, False)
    End Sub

    Private Sub com_InOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_InOut.SelectedIndexChanged
        If OpenFlag Or Not com_InOut.Focused Then Exit Sub
        jMod.SaveRtn.SetJr1(com_InOut, _mainRecord)
        jMod.Combo.SetConsult(com_Consult)
    End Sub

    Private Sub com_Consult_Enter(sender As Object, e As EventArgs) Handles com_Consult.Enter
        jMod.Combo.SetConsult(com_Consult)
    End Sub

    Private Sub HeaderChecks_CheckedChanged(sender As Object, e As EventArgs) Handles chk_NotIbwon.CheckedChanged, chk_Pregnant.CheckedChanged,
            chk_Restrict.CheckedChanged, chkdiff.CheckedChanged
        If OpenFlag Or Not CType(sender, Control).Focused Then Exit Sub
        _mainRecord.Toyak = IIf(chk_NotIbwon.Checked, 1, 0)
        _mainRecord.Gongje = IIf(chk_Pregnant.Checked, "1", "0")
        _mainRecord.Etc13 = IIf(chk_Restrict.Checked, "1", "0")
        _mainRecord.disNumber = IIf(chkdiff.Checked, "1", "0")
        frmPrescription.LeaveRow(_mainRecord, False, False)
    End Sub

    ' ---- top buttons ----
    ' The button's own part opens the common forms' main screen (서식메인); its arrow drops the common-form menu.
    Private Sub btnTop_공통서식_Click(sender As Object, e As EventArgs) Handles btnTop_공통서식.Click
        OtherModule_ItemClick(bBtn서식메인, New DevExpress.XtraBars.ItemClickEventArgs(bBtn서식메인))
    End Sub
End Class
