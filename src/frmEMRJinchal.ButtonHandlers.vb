Imports ComPublic
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports DevExpress.XtraBars

' The buttons, bar items, tabs and labels of frmEMRJinchal that had no handler.
Partial Public Class frmEMRJinchal
    ' 저장: the visit is saved in one transaction, then the screen is cleared for the next patient.
    Private Sub btnTop저장_Click(sender As Object, e As EventArgs) Handles btnTop저장.Click
        If Not Transaction(myCon, Function() saveClicked(False)) Then Exit Sub
        ClearAll()
        JdIbForm.mSearch()
    End Sub

    ' 입원으로저장: the outpatient visit is saved as the first day of the admission (SaveRtn's SaveGubun 3), then the
    ' admission, the day's list, the payments and the progress notes follow it (as 한방진료실's).
    Private Sub bBtn입원으로저장_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn입원으로저장.ItemClick
        If Not New JinModule.SaveLib(Me).IbwonSave(Format(Schedule, "yyyyMMdd"), Function() Transaction(myCon, Function() SaveRtn(3))) Then Exit Sub
        ClearAll()
        JdIbForm.mSearch()
    End Sub

    ' 재저장/Next: save, then reopen the patient on the day ReSaveLib gives (the next day for inpatients on "Next").
    Private Sub btnTop재저장_Click(sender As Object, e As EventArgs) Handles btnTop재저장.Click
        Dim jr = JrRecord
        If Not Transaction(myCon, Function() saveClicked(False)) Then Exit Sub
        Dim reSave As New JinModule.ReSaveLib(Me)
        If Not reSave.GetReLoading(setting) Then
            ClearAll()
            JdIbForm.mSearch()
            Exit Sub
        End If
        Dim jinchal As String = jr.Jinchal
        Dim nextYmd As String = reSave.GetNextYmd(jr.Ymd, jinchal, btnTop재저장.Text, setting)
        Schedule = sFormat(nextYmd, "0000-00-00")
        JrSet(jr.Chart, jr.Yuhyung, jinchal, nextYmd)
    End Sub

    ' 취소 (Alt+C): the edits are dropped and the screen waits for the next chart.
    Private Sub btnTop취소_Click(sender As Object, e As EventArgs) Handles btnTop취소.Click
        ClearAll()
    End Sub

    Private Sub ClearAll()
        Clear_IB()
        Clear_Sub()
        Clear_Data()
        txt_Chart.Focus()
    End Sub

    Private Sub btnTop종료_Click(sender As Object, e As EventArgs) Handles btnTop종료.Click
        Close()
    End Sub

    ' 삭제: the day's visit; 월삭제: the patient's whole month (JinModule.DeleteLib asks and deletes).
    Private Sub btnTop삭제_Click(sender As Object, e As EventArgs) Handles btnTop삭제.Click
        Call New JinModule.DeleteLib(Me, New WaitControlLib(Me)).Delete(JinModule.DeleteLib.Kind.OneDay, Sub(c, y, j, d) JrSet(c, y, j, d))
    End Sub
    Private Sub bBtn월삭제_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn월삭제.ItemClick
        Call New JinModule.DeleteLib(Me, New WaitControlLib(Me)).Delete(JinModule.DeleteLib.Kind.AllDay, Sub(c, y, j, d) JrSet(c, y, j, d))
    End Sub

    ' 조회: the waiting list again, and the open patient's visit reloaded.
    Private Sub btnTop조회_Click(sender As Object, e As EventArgs) Handles btnTop조회.Click
        JdIbForm.mSearch()
        If txt_Chart.Text <> "" Then ReloadMSearch()
    End Sub

    ' 영수증 (Alt+Y): the visit's bill is calculated, then the receipt module prints it.
    Private Sub btnTop영수증_Click(sender As Object, e As EventArgs) Handles btnTop영수증.Click
        If Trim(JrRecord.Chart) = "" Then Exit Sub
        Read_JinryoGaesan(True)
        ShowModule("영수증")
    End Sub

    ' 출력: the patient's moving slip (환자 이동 종이).
    Private Sub btnTopPrint_Click(sender As Object, e As EventArgs) Handles btnTopPrint.Click
        If Trim(JrRecord.Chart) = "" Then Exit Sub
        RollPrintReady()
    End Sub

    ' 처방전출력: the prescription through the product's print module, and the in-house order slips.
    Private Sub bBtn처방전출력_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn처방전출력.ItemClick
        ShowModule("처방전출력")
        InPrint(JrRecord.Ymd, 1, False)
    End Sub

    Private Sub bBtn일괄전자서명_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn일괄전자서명.ItemClick
        batchCertList(True)
    End Sub

    ' 서식메인: the list of common forms.
    Private Sub bBtn서식메인_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn서식메인.ItemClick
        EMRFormChartShow()
    End Sub
    Private Sub btnCommonForm_Main_Click(sender As Object, e As EventArgs) Handles btnCommonForm_Main.Click, btnCommonForm.Click
        EMRFormChartShow()
    End Sub

    ' The bar items and buttons whose work is a screen of the product's other modules, named by their caption.
    Private Sub Modules_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn처방.ItemClick, bBtn예방접종.ItemClick, bBtn전자서명내역조회.ItemClick,
            bBtn당직일지.ItemClick, bBtn당직인계사항입력.ItemClick, bBtn당직일지작성리스트.ItemClick, bBtnHbA1c.ItemClick, bBtn똑딱어드민웹뷰.ItemClick,
            bBtn마약류의료쇼핑방지조회.ItemClick, bBtn마약류의료쇼핑방지키등록.ItemClick, bBtn미비기록관리.ItemClick, bbtn환자안전사고보고.ItemClick,
            bBtn처방코드변환.ItemClick, bBtn케어약정수납.ItemClick, bBtn발행번호.ItemClick, bBtn안경처방전출력.ItemClick, bBtn청구명단출력.ItemClick,
            bBtn진료비납입확인서.ItemClick, bBtn채혈업무.ItemClick, bBtn산재후유증상등록.ItemClick, bBtn진료명단일괄변경.ItemClick, bBtn자보산재환자리스트.ItemClick,
            bBtn수액바코드출력.ItemClick, bBtn상급병실일괄미적용.ItemClick, bBtn외래마약향정출력.ItemClick, bBtn투석마약향정출력.ItemClick, bBtn의무기록출력.ItemClick
        ShowModule(e.Item.Caption)
    End Sub
    Private Sub Modules_Click(sender As Object, e As EventArgs) Handles btn_Gumsa.Click, btn_Xray.Click, btn_Pandok.Click, btn_bloodIn.Click,
            btn_Capture.Click, btnSelf.Click, btnSusulYeyak.Click, btn출생신고.Click, btn_ddnonftf.Click, btn열람관리.Click
        ShowModule(sender.Text)
    End Sub

    ' EMR 뷰어 (Alt+V) and 차트: the patient's records.
    Private Sub btn_Viewer_Click(sender As Object, e As EventArgs) Handles btn_Viewer.Click
        jMod.Forms.Show_EMRViewerLoad(Me, False, JrRecord.Weibgu)
    End Sub
    Private Sub btn_Chart_Click(sender As Object, e As EventArgs) Handles btn_Chart.Click
        chartFormShow()
    End Sub

    ' Consult: the visit's reference notes beside the screen.
    Private Sub btn_Consult_Click(sender As Object, e As EventArgs) Handles btn_Consult.Click
        jMod.Forms.Show_참고사항(Me.Location)
    End Sub

    ' D: the days of the chosen 교부 number go into the order grid's day column.
    Private Sub btn_Ilsu_Click(sender As Object, e As EventArgs) Handles btn_Ilsu.Click
        Dim days As Integer = CherbangIlsu(Val(com_Gyobu.Text))
        If days > 0 Then txt_Gigan.Text = days
    End Sub

    ' 단축키: the user's prescription hotkeys.
    Private Sub bBtn단축키_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn단축키.ItemClick
        Dim fr As New frmHotKey(HANBANG) With {.CurrentUser = UserRecord}
        fr.ShowDialog()
    End Sub

    ' 입퇴원기록지: the admission and discharge record of the patient, who has an admission (the form's own lookup).
    Private Sub bBtn입퇴원기록지_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn입퇴원기록지.ItemClick
        Dim ibYmd As String = "", teYmd As String = "", bsCode As String = ""
        Call New EMRSsAadController().ibYmdSeek(JrRecord.Chart & "", ibYmd, teYmd, bsCode)
        If ibYmd = "" Then Msg("입원내역이 없습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        Dim f As New PatientHistoryForm(New EMRSsAadModel With {.pChart = JrRecord.Chart, .PatientType = JrRecord.Yuhyung, .pJinchal = JrRecord.Jinchal,
                                        .pName = JrRecord.Suname, .pGender = JrRecord.Sex, .pAge = CStr(JrRecord.Age), .Hanbang = HANBANG})
        f.sUsrR = UserRecord
        f.Show()
    End Sub

    ' 소아성장그래프: the child's growth curves.
    Private Sub btnChildGrowthGraph_Click(sender As Object, e As EventArgs) Handles btnChildGrowthGraph.Click
        Call New frmChildGrowthGraph(JrRecord.Chart).Show()
    End Sub

    ' 차트 label: the patient's identity card.
    Private Sub lab_Chart_Click(sender As Object, e As EventArgs) Handles lab_Chart.Click
        If Trim(JrRecord.Chart) = "" Then Exit Sub
        Dim rec As New wjForm.WJR_Record With {.Chart = JrRecord.Chart, .Jumin = WjtRecord.Jumin, .Suname = JrRecord.Suname, .MobilePhone = WjtRecord.hpTel,
            .PiboName = WjtRecord.Piboname, .SaupKiho = WjtRecord.SaupKiho, .SaupName = WjtRecord.Saupmyung, .SagoYmd = WjtRecord.Sagoymd, .Jongbl = JrRecord.Jongbl,
            .Juso = WjtRecord.juso, .CaseType = JrRecord.Yuhyung, .ReferenceDate = Schedule, .Gender = JrRecord.Sex, .Birthday = BirthDaySeek(WjtRecord.Jumin)}
        Call New wjForm With {.CurrentUser = UserRecord, .LogAuto = LogAuto, .CurrentRecord = rec}.ShowDialog()
    End Sub

    ' The order and record tabs load their patient's data when picked.
    Private Sub stab_Main_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles stab_Main.SelectedTabChanged
        If tabMoving?.IsWorking = True OrElse OpenFlag OrElse txt_Chart.Text = "" Then Exit Sub
        Dim kind As JinModule.UserControlLib.Kind
        Select Case stab_Main.SelectedTab.Name
            Case sTabi_Vital.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.VitalSign)
            Case sTabi_TPRvb.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.임상관찰기록지)
            Case sTabi_IOSheet.Name : jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.IOSheet)
            Case stabi_opHistory.Name : uOpHistory.DataLoad(JrRecord.Chart)
            Case Else
                If [Enum].TryParse(stab_Main.SelectedTab.Text, kind) Then jMod.uCtrl.DataLoad(kind)
        End Select
    End Sub

    Private Sub sTab_DoctorRecords_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles sTab_DoctorRecords.SelectedTabChanged
        If OpenFlag OrElse txt_Chart.Text = "" Then Exit Sub
        If e.OldTab Is TabItem8 Then DoctorRecord_WrittingCheck("A")
        If e.OldTab Is TabItem11 Then DoctorRecord_WrittingCheck("B")
        If sTab_DoctorRecords.SelectedTab Is TabItem8 Then jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.경과기록)
        If sTab_DoctorRecords.SelectedTab Is TabItem11 Then jMod.uCtrl.DataLoad(JinModule.UserControlLib.Kind.의사지시기록)
        If sTab_DoctorRecords.SelectedTab Is stabi_opHistory1 Then uOpHistory1.DataLoad(JrRecord.Chart)
    End Sub

    ' The side lists (약수가, 분류별, 상병별, 묶음별, 증상) load when picked.
    Private Sub sTab_List_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles sTab_List.SelectedTabChanged
        If OpenFlag Then Exit Sub
        Dim kind As JinModule.UserControlLib.Kind
        If [Enum].TryParse(sTab_List.SelectedTab.Text, kind) Then jMod.uCtrl.DataLoad(kind)
    End Sub

    ' 초재진 picked from the list (ChojaeRe, set on DropDown): the visit takes it, the exam list follows it, the fee is recalculated.
    Private Sub com_Chojae_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Chojae.SelectedIndexChanged, com_Chojae.SelectedValueChanged
        If OpenFlag OrElse Not ChojaeRe Then Exit Sub
        ChojaeRe = False
        JrRecord.Chojae = com_Chojae.SelectedValue
        jMod.Combo.Exam(com_ExamIndex, CStr(com_Chojae.SelectedValue))
        frmPrescription.LeaveRow(JrRecord, False, False)
    End Sub

    ' The visit's flags the fee rests on, and 투석 (buBCode), picked: the visit takes them and the fee pane follows.
    Private Sub HeaderChecks_CheckedChanged(sender As Object, e As EventArgs) Handles chk_NotIbwon.CheckedChanged, chk_Pregnant.CheckedChanged,
            chk_Restrict.CheckedChanged, chkdiff.CheckedChanged, chk조제료미산정.CheckedChanged, chk투석.CheckedChanged
        If OpenFlag OrElse Not CType(sender, Control).Focused Then Exit Sub
        JrRecord.Toyak = IIf(chk_NotIbwon.Checked, 1, 0)
        JrRecord.Gongje = IIf(chk_Pregnant.Checked, "1", "0")
        JrRecord.Etc13 = IIf(chk_Restrict.Checked, "1", "0")
        JrRecord.disNumber = IIf(chkdiff.Checked, "1", "0")
        JrRecord.jojeNotCalculate = IIf(chk조제료미산정.Checked, "1", "0")
        frmPrescription.LeaveRow(JrRecord, False, False)
    End Sub

    ' 공상 and 내원경로 picked: the visit takes them and the fee pane follows.
    Private Sub com_Gongsang_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Gongsang.SelectedIndexChanged
        If OpenFlag OrElse Not com_Gongsang.Focused Then Exit Sub
        JrRecord.Gongsang = com_Gongsang.SelectedValue
        frmPrescription.LeaveRow(JrRecord, False, False)
    End Sub
    Private Sub com_InOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_InOut.SelectedIndexChanged
        If OpenFlag OrElse Not com_InOut.Focused Then Exit Sub
        jMod.SaveRtn.SetJr1(com_InOut, JrRecord)
        jMod.Combo.SetConsult(com_Consult)
        frmPrescription.LeaveRow(JrRecord, False, False)
    End Sub

    ' A click in the chart or name box selects what it holds, for the next chart or name to be typed over it.
    Private Sub txt_Chart_Click(sender As Object, e As EventArgs) Handles txt_Chart.Click, txt_Suname.Click
        CType(sender, TextBoxBase).SelectAll()
    End Sub

    ' 참고 opens the visit's reference notes beside the screen instead of the tab; 식이 loads the diet list. No patient: the tab stays.
    Private Sub sTab_sp_SelectedTabChanging(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangingEventArgs) Handles sTab_sp.SelectedTabChanging
        If OpenFlag Then Exit Sub
        If Trim(JrRecord.Chart) = "" Then e.Cancel = True : Exit Sub
        Select Case e.NewTab.Text
            Case "참고"
                jMod.Forms.Show_참고사항(Me.Location)
                e.Cancel = True
            Case "식이"
                frmFood.Environment_Setting()
        End Select
    End Sub

    ' 진단: the patient's operation records.
    Private Sub sTab_Jn_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles sTab_Jn.SelectedTabChanged
        If sTab_Jn.SelectedTab Is tabi_Jindan Then PORead(Format(Schedule, "yyyyMMdd"))
    End Sub

    ' 설정: the screen's settings panel (kept hidden over 과거력) shown, or hidden again.
    Private Sub bBtn설정_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bBtn설정.ItemClick
        sTab_List.SelectedTabIndex = 0
        setting.Visible = Not setting.Visible
        setting.BringToFront()
    End Sub
End Class
