' frmNewJinchal's header, tab and top-button handlers (ports of frmEMRJinchal's and frmNewHJinchal's in this
' screen's names); buttons whose work lies in the product's other modules open them through cspModules.
Imports ComPublic
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Partial Public Class frmNewJinchal
    ' ---- patient search (chart / name) ----
    Private Sub txt_Chart_DoubleClick(sender As Object, e As EventArgs) Handles txt_Chart.DoubleClick
        ' The chart box's double-click runs the patient search by chart number through Transaction
        ' on myCon; hotkey below does the lookup and loading.
        Transaction(myCon, Sub() hotkey(Keys.V, 4, "차트", Trim(txt_Chart.Text)))
    End Sub

    ' A click in the chart or name box selects what it holds, so the next patient is typed over it.
    Private Sub PatientBox_Click(sender As Object, e As EventArgs) Handles txt_Chart.Click, txt_Suname.Click
        ' The cast works because both handled boxes derive from TextBoxBase; a control of any
        ' other type added to Handles would make this cast throw.
        CType(sender, TextBoxBase).SelectAll()
    End Sub

    Private Sub txt_Suname_DoubleClick(sender As Object, e As EventArgs) Handles txt_Suname.DoubleClick
        ' Same search as the chart box, but matched on the patient name typed so far.
        Transaction(myCon, Sub() hotkey(Keys.V, 4, "수진자명", Trim(txt_Suname.Text)))
    End Sub

    Private Sub txt_Suname_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Suname.KeyDown
        ' Only Enter triggers a search; other keys pass through untouched.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' An empty name keeps the focus in the name box and runs no search.
        If Trim(txt_Suname.Text) = "" Then txt_Suname.Focus() : Exit Sub
        Transaction(myCon, Sub() hotkey(Keys.V, 4, "수진자명", Trim(txt_Suname.Text)))
    End Sub

    ' The patient search (Keys.V, 4): wj patients by chart or name; one match opens, several are listed.
    Private Sub hotkey(key As Keys, kind As Integer, field As String, text As String)
        ' PickChart returns an empty string when nothing is picked, and the search then ends with
        ' the focus back in the chart box.
        Dim chart As String = PatientSeek.PickChart(Me, field, text)
        If chart = "" Then txt_Chart.Focus() : Exit Sub
        txt_Chart.Text = chart
        ' Raising the chart box's Enter handling makes a picked patient load the same way as a
        ' chart number typed by hand.
        txt_Chart_KeyDown(txt_Chart, New KeyEventArgs(Keys.Enter))
    End Sub

    ' ---- header ----
    Private Sub ReloadVisit()
        ' Sub data is cleared first, then the visit is reloaded from the header combos' current
        ' values and Schedule as yyyyMMdd; the & "" turns a Nothing Chojae value into an empty
        ' string.
        Clear_Sub()
        JrSet(txt_Chart.Text, CStr(com_Yuhyung.SelectedValue), CStr(com_Jinchal.SelectedValue), Format(Schedule, "yyyyMMdd"), com_Chojae.SelectedValue & "")
    End Sub

    Private Sub com_Jinchal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Jinchal.SelectedIndexChanged
        ' The focus test passes only user changes: values set by code while loading, or while the
        ' control is not focused, trigger nothing.
        If OpenFlag Or Not com_Jinchal.Focused Then Exit Sub
        ' The diagnosis list is refreshed even without a patient; the visit is reloaded only when
        ' a chart number is present.
        frmJd_ib.mSearch()
        If txt_Chart.Text <> "" Then ReloadVisit()
    End Sub

    Private Sub com_Yuhyung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Yuhyung.SelectedIndexChanged
        If txt_Chart.Text = "" OrElse Not com_Yuhyung.Focused Then Exit Sub
        If com_Yuhyung.Text = "" Then
            Msg("유형을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
        ElseIf com_Yuhyung.SelectedValue <> JR.Yuhyung Then
            ReloadVisit()
        End If
    End Sub

    Private Sub com_Chojae_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_Chojae.SelectedValueChanged
        If OpenFlag Or Not com_Chojae.Focused Then Exit Sub
        ' The new value goes into JR first, the exam combo is refilled for it, and then LeaveRow
        ' recomputes the prescription with the updated JR.
        JR.Chojae = com_Chojae.SelectedValue
        jMod.Combo.Exam(com_ExamIndex, CStr(com_Chojae.SelectedValue))
        frmPrescription.LeaveRow(JR, False, False)
    End Sub

    Private Sub com_ExamIndex_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_ExamIndex.SelectedIndexChanged
        If OpenFlag Or Not com_ExamIndex.Focused Then Exit Sub
        ' Only the outpatient branch checks Chojae, because opt_Ib unchecked means the calendar is
        ' not on inpatients.
        If frmCalendar.opt_Ib.Checked = False Then
            ' Trim and UCase mean a value of " e" still matches "E".
            Select Case UCase(Trim(com_Chojae.SelectedValue))
                Case "1", "2", "3", "4", "5", "6", "7", "8", "E", "F", "G"
                Case Else
                    Msg("초진(심야,가산),재진(심야,가산), 검진-비청구, 만성질환관리제 적용환자만 선택할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                    com_Chojae.SelectedIndex = -1
                    com_Chojae.Text = ""
            End Select
            ' After a rejected Chojae the combo is cleared, but the exam index is still written to
            ' JR and LeaveRow still runs.
            JR.examIndex = com_ExamIndex.SelectedValue
            frmPrescription.LeaveRow(JR, False, False)
        Else
            JR.examIndex = com_ExamIndex.SelectedValue
            ' For inpatients the index collapses to two states: "1" stays "1", while any other
            ' value, such as "2", becomes "0".
            If Trim(JR.examIndex) <> "1" Then JR.examIndex = "0"
        End If
    End Sub

    Private Sub com_Gongsang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Gongsang.SelectedIndexChanged
        If OpenFlag Or Not com_Gongsang.Focused Then Exit Sub
        JR.Gongsang = com_Gongsang.SelectedValue
        frmPrescription.LeaveRow(JR, False, False)
    End Sub

    Private Sub com_InOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_InOut.SelectedIndexChanged
        If OpenFlag Or Not com_InOut.Focused Then Exit Sub
        ' SetJr1 writes the in/out choice into JR, and the consult combo is then rebuilt.
        jMod.SaveRtn.SetJr1(com_InOut, JR)
        jMod.Combo.SetConsult(com_Consult)
    End Sub

    Private Sub com_Consult_Enter(sender As Object, e As EventArgs) Handles com_Consult.Enter
        ' The consult list is rebuilt each time the box is entered, not only when in/out changes.
        jMod.Combo.SetConsult(com_Consult)
    End Sub

    Private Sub com_Consult_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Consult.SelectedIndexChanged
        If OpenFlag Or Not com_Consult.Focused Then Exit Sub
        ' The consult choice is kept in JR.Jr2.
        JR.Jr2 = com_Consult.SelectedValue
    End Sub

    Private Sub chkPulv_CheckedChanged(sender As Object, e As EventArgs) Handles chkPulv.CheckedChanged
        If OpenFlag Or Not chkPulv.Focused Then Exit Sub
        JR.Pulv = IIf(chkPulv.Checked, "1", "0")
        frmPrescription.LeaveRow(JR, False, False)
    End Sub

    ' The visit flags the fee rests on: set into JR, then the fee is read again.
    Private Sub HeaderChecks_CheckedChanged(sender As Object, e As EventArgs) Handles chk_NotIbwon.CheckedChanged, chk_Pregnant.CheckedChanged,
            chk_Restrict.CheckedChanged, chk조제료미산정.CheckedChanged, chk투석.CheckedChanged
        ' All five boxes share this handler, so sender is cast to Control only for the focus test;
        ' every flag is then read from its own box.
        If OpenFlag Or Not CType(sender, Control).Focused Then Exit Sub
        ' Toyak takes the integer 1 or 0, while the other flags take the strings "1" or "0".
        JR.Toyak = IIf(chk_NotIbwon.Checked, 1, 0)
        JR.Gongje = IIf(chk_Pregnant.Checked, "1", "0")
        JR.Etc13 = IIf(chk_Restrict.Checked, "1", "0")
        JR.jojeNotCalculate = IIf(chk조제료미산정.Checked, "1", "0")
        frmPrescription.LeaveRow(JR, False, False)
        ' The fee is read after LeaveRow so that it reflects the rows just recomputed from the new
        ' flags.
        Read_JinryoGaesan()
    End Sub

    ' A new prescription number for the day.
    Private Sub chkTop2_추가_CheckedChanged(sender As Object, e As EventArgs) Handles chkTop2_추가.CheckedChanged
        ' Unchecking does nothing; only checking writes a number.
        If OpenFlag Or Not chkTop2_추가.Checked Then Exit Sub
        ' The box gets whatever MaxGyobuQuery returns for the day, followed by ":0"; a return of 3
        ' gives "3:0".
        com_Gyobu.Text = frmPrescription.MaxGyobuQuery(Format(Schedule, "yyyyMMdd")) & ":0"
    End Sub

    ' 일수: the days of the chosen prescription number go into the period box.
    Private Sub btnTop2_일수_Click(sender As Object, e As EventArgs) Handles btnTop2_일수.Click
        ' Val reads only the leading number, so "3:0" gives 3.
        Dim days As Integer = CherbangIlsu(Val(com_Gyobu.Text))
        ' A result of 0 or less leaves the period box unchanged.
        If days > 0 Then txt_Gigan.Text = days
    End Sub

    ' A note box entered: the font bar above the notes works on it.
    Private Sub NoteBox_Enter(sender As Object, e As EventArgs) Handles txt_FirstCC.Enter, txt_Joje.Enter, txt_Jungsang.Enter, txt_Special.Enter, txt_WardMemo.Enter
        ' Every handled box must be a RichTextBox, or this cast throws.
        RichTextBoxFontControler1.TargetControl = CType(sender, RichTextBox)
    End Sub

    ' ---- tabs ----
    Private Sub stab_Main_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles stab_Main.SelectedTabChanged
        ' While tabMoving is reordering tabs, or while the form is opening, nothing loads; a
        ' Nothing tabMoving makes the comparison not True, so that case does not exit here.
        If tabMoving?.IsWorking = True OrElse OpenFlag Then Exit Sub
        ' Without a patient the strip is forced back to its first tab.
        If txt_Chart.Text = "" Then stab_Main.SelectedTabIndex = 0 : Exit Sub
        ' Tabs are matched by Name, and tabs not listed load nothing here.
        Select Case stab_Main.SelectedTab.Name
            Case stabi_진료이미지.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.진료이미지)
            Case stabi_간호기록.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.간호기록)
            Case stabi_VitalSign.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.VitalSign)
            Case stabi_간호및처치.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.간호및처치)
            Case stabi_임상관찰.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.임상관찰기록지)
            Case stabi_IOSheet.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.IOSheet)
            Case stabi_PT경과기록.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.PT경과기록)
            Case stabi_투석실경과기록.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.투석실경과기록)
        End Select
    End Sub

    Private Sub sTab_DoctorRecords_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles sTab_DoctorRecords.SelectedTabChanged
        If OpenFlag Then Exit Sub
        ' The tab being left is checked for unfinished writing before the new one loads; a Nothing
        ' OldTab matches no case.
        Select Case e.OldTab?.Name
            Case stabi_ProgressA.Name : DoctorRecord_WrittingCheck("A")
            Case stabi_ProgressB.Name : DoctorRecord_WrittingCheck("B")
        End Select
        Select Case sTab_DoctorRecords.SelectedTab.Name
            Case stabi_ProgressA.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.경과기록)
            Case stabi_ProgressB.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.의사지시기록)
            ' The operation history loads by chart number alone.
            Case stabi_opHistory.Name : uOpHistory.DataLoad(JR.Chart)
            Case stabi_안과검사.Name : 안과검사Load()
        End Select
    End Sub

    Private Sub sTab_과거력_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles sTab_과거력.SelectedTabChanged
        ' Unlike the main strip, this strip has no OpenFlag guard; it resets to the first tab
        ' whenever no patient is shown.
        If txt_Chart.Text = "" Then sTab_과거력.SelectedTabIndex = 0 : Exit Sub
        Select Case sTab_과거력.SelectedTab.Name
            Case tabi_약수가.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.약수가)
            Case tabi_분류별.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.분류별)
            Case tabi_상병별.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.상병별)
            Case tabi_묶음별.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.묶음별)
            Case tabi_증상.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.증상)
        End Select
    End Sub

    Private Sub tab_주요증상_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tab_주요증상.SelectedTabChanged
        ' The operation data is read again each time the diagnosis tab is selected.
        If tab_주요증상.SelectedTab Is tabi_진단 Then PORead()
    End Sub

    ' The operation of the patient's admission (table po, the newest row): its date, the days since it, the diagnosis
    ' and the operation (a day count of 0 leaves the box as it was, as the sibling's).
    Private Sub PORead()
        ' Both values are passed as parameters, and & "" turns Nothing into an empty string; ORDER
        ' BY with LIMIT 1 keeps only the newest po_ymd row.
        Dim dt As DataTable = My_SELECT(myCon, "SELECT po_susulymd, po_remark, po_operation FROM po WHERE po_chart = @c AND po_ibymd = @i ORDER BY po_ymd DESC LIMIT 1",
                                        WSREC.DBDir, New MySql.Data.MySqlClient.MySqlParameter("@c", JR.Chart & ""), New MySql.Data.MySqlClient.MySqlParameter("@i", It.Ibymd & ""))
        ' With no row, the four boxes keep their current text.
        If dt.Rows.Count = 0 Then Exit Sub
        Dim opYmd As String = Dtrim(dt.Rows(0)!po_susulymd)
        ' The count is Schedule minus the operation date: an operation five days before Schedule
        ' gives 5, and a date after Schedule gives a negative number.
        Dim pod As Long = If(IsDate(opYmd), DateDiff(DateInterval.Day, CDate(opYmd), Schedule.Date), 0)
        ' The date text is shown even when it is not a valid date.
        txt_Opymd.Text = opYmd
        If pod <> 0 Then txt_Pod.Text = pod
        txt_Diagnosis.Text = Trim(dt.Rows(0)!po_remark & "")
        txt_Operation.Text = Trim(dt.Rows(0)!po_operation & "")
    End Sub

    ' ---- top buttons ----
    ' Saves, then opens the same patient again on the next date the setting names.
    Private Sub btnTop재저장_Click(sender As Object, e As EventArgs) Handles btnTop재저장.Click
        ' Chart, type and doctor are captured before saving, so the reload uses the values from
        ' before saveClicked ran.
        Dim c As String = JR.Chart, y As String = JR.Yuhyung, j As String = JR.Jinchal
        Dim reSave As New JinModule.ReSaveLib(Me)
        ' The next date is worked out from the current visit date, the button caption ("재저장" or
        ' "Next", switched by Ctrl+Alt+Shift) and the setting panel.
        Dim nextYmd As String = reSave.GetNextYmd(JR.Ymd, j, btnTop재저장.Text, setting)
        ' A failed precheck, or a save that returns False, ends the click with no reload and no
        ' clear.
        If Not jMod.SaveRtn.RunPrecheck(1, False, False, txt_SmartCheck, AddressOf Read_JinryoGaesan) Then Exit Sub
        If Not Transaction(myCon, Function() saveClicked(False)) Then Exit Sub
        If reSave.GetReLoading(setting) Then
            ' Schedule and the calendar move to the next date before JrSet, so the patient opens
            ' on that date.
            Schedule = getDate(nextYmd, Schedule)
            frmCalendar.dt_Ymd.Value = Schedule
            JrSet(c, y, j, nextYmd)
        Else
            ' Without reloading, patient, sub and visit data are all cleared.
            Clear_IB() : Clear_Sub() : Clear_Data()
        End If
    End Sub

    Private Sub btnTop설정_Click(sender As Object, e As EventArgs) Handles btnTop설정.Click
        ' Hiding the setting panel rereads the settings and applies them to the display.
        setting.Visible = Not setting.Visible
        setting.BringToFront()
        If Not setting.Visible Then mySettingLoad() : DisplaySet()
    End Sub

    Private Sub btnTop_EMR뷰어_Click(sender As Object, e As EventArgs) Handles btnTop_EMR뷰어.Click
        jMod.Forms.Show_EMRViewerLoad(Me, False, JR.Weibgu)
    End Sub

    Private Sub btnTop_Pacs_Click(sender As Object, e As EventArgs) Handles btnTop_Pacs.Click
        ViewerCallFromChart(JR.Chart, JR.Ymd, JR.Sex, JR.Suname, mUsrR.ID)
    End Sub

    Private Sub btnTop_초진차트_Click(sender As Object, e As EventArgs) Handles btnTop_초진차트.Click
        FirstChartLoad()
    End Sub

    Private Sub btnTop_차트_Click(sender As Object, e As EventArgs) Handles btnTop_차트.Click
        jMod.Forms.ChartFormShow()
    End Sub

    Private Sub btnTop_서식관리_Click(sender As Object, e As EventArgs) Handles btnTop_서식관리.Click
        Call New JinModule.FormsLib.EMRForm(Me).Show_FormList()
    End Sub

    Private Sub btnTop_검안결과_Click(sender As Object, e As EventArgs) Handles btnTop_검안결과.Click
        InputHistoryLoad()
    End Sub

    Private Sub btnTop_안과검사_Click(sender As Object, e As EventArgs) Handles btnTop_안과검사.Click
        ' Load is called directly because selecting a tab that is already selected raises no
        ' change event.
        sTab_DoctorRecords.SelectedTab = stabi_안과검사
        안과검사Load()
    End Sub

    ' 검안저장 (eye clinics): the visit's eye examination of the 안과검사 tab is saved.
    Private Sub btnTop검안저장_Click(sender As Object, e As EventArgs) Handles btnTop검안저장.Click
        ' Without a patient, nothing is saved.
        If Trim(JR.Chart) = "" Then Exit Sub
        User안과검사1.Save()
    End Sub

    Private Sub btnTop_호출_Click(sender As Object, e As EventArgs) Handles btnTop_호출.Click
        tts.CallTTS(JR.Chart, JR.Suname, JR.Ymd, JR.Yuhyung, JR.Jinchal, False, clsGoodoc, False, True)
    End Sub

    ' Printing the day's in-house drugs (all / discharge drugs, printed or previewed).
    Private Sub bBtn당일원내약전체출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn당일원내약전체출력.ItemClick
        Call New JinModule.PrintLib(Me).DoctorOrderSheet(DoctorOrderPrintType.전체, False)
    End Sub
    Private Sub bBtn당일원내약전체출력미리보기_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn당일원내약전체출력미리보기.ItemClick
        Call New JinModule.PrintLib(Me).DoctorOrderSheet(DoctorOrderPrintType.전체, True)
    End Sub
    Private Sub bBtn당일원내약퇴원약출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn당일원내약퇴원약출력.ItemClick
        Call New JinModule.PrintLib(Me).DoctorOrderSheet(DoctorOrderPrintType.퇴원약, False)
    End Sub

    Private Sub bBtn일괄전자서명_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn일괄전자서명.ItemClick
        ' True marks the call as coming from the menu; the close path passes False.
        batchCertList(True)
    End Sub

    ' The screens of the product's other modules, for the user and the patient on the screen.
    Private Sub OtherModule_Click(sender As Object, e As EventArgs) Handles btnTop_검사.Click, btnTop_방사.Click, btnTop_판독.Click, btnTop_수혈.Click,
            btnTop_Consult.Click, btnTop_지참약.Click, btnTop_캡쳐.Click, btnTop_수술예약.Click, btnTop_당직일지.Click, btnTop_화상진료.Click,
            btnTop_Forum.Click, btnTop환자안전사고보고.Click, btnTop출생신고.Click, btnTop영수증.Click, btnTop_당직인계사항입력.Click, btnTop_src.Click
        ' The & mnemonic marker is stripped, so a caption "Con&sult" becomes "Consult" before it
        ' is passed on.
        ShowModule(Replace(sender.Text, "&", ""))
    End Sub

    Private Sub OtherModule_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn처방.ItemClick, bBtn예방접종.ItemClick,
            bBtn전자서명내역조회.ItemClick, bBtnHbA1c.ItemClick, bBtn똑딱어드민웹뷰.ItemClick, bBtn마약류의료쇼핑방지조회.ItemClick,
            bBtn마약류의료쇼핑방지키등록.ItemClick, bBtn미비기록관리.ItemClick, bBtn처방코드변환.ItemClick, bBtn케어약정수납.ItemClick,
            bBtn발행번호.ItemClick, bBtn처방전출력.ItemClick, bBtn의무기록출력.ItemClick, bBtn청구명단출력.ItemClick, bBtn진료비납입확인서.ItemClick,
            bBtn채혈업무.ItemClick, bBtn외래마약향정출력.ItemClick, bBtn투석마약향정출력.ItemClick, bBtn산재후유증상등록.ItemClick,
            bBtn진료명단일괄변경.ItemClick, bBtn자보산재환자리스트.ItemClick, bBtn수액바코드출력.ItemClick, bBtn상급병실일괄미적용.ItemClick
        ' Bar items pass their Caption as it stands, with no & stripping.
        ShowModule(e.Item.Caption)
    End Sub
End Class
