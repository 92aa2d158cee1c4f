Imports ComPublic
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

' The screen's buttons, menu entries and form events.
Partial Public Class frmNewHJinchal
    ''' <summary>
    ''' Save kind 1 goes to SaveRtn through SaveAndClear, and the screen is cleared only when
    ''' SaveRtn returns True, so a failed save leaves the visit on screen as it was.
    ''' </summary>
    Private Sub btnTop저장_Click(sender As Object, e As EventArgs) Handles btnTop저장.Click
        SaveAndClear(1)
    End Sub

    ' 입원으로저장: an outpatient visit saved as the first day of the admission, then the admission, the day's list,
    ' the payments and the progress notes follow it.
    Private Sub bBtn입원으로저장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn입원으로저장.ItemClick
        ' Schedule is handed over as an eight-digit yyyyMMdd string. SaveRtn(3) is passed as a
        ' function, not called here, so that save runs only if and when IbwonSave invokes it. The
        ' screen is cleared only on a True result.
        If New JinModule.SaveLib(Me).IbwonSave(Format(Schedule, "yyyyMMdd"), Function() SaveRtn(3)) Then ClearForNext()
    End Sub

    ''' <summary>
    ''' saveGubun reaches SaveRtn unchanged. A False result skips the reset, so the typed data
    ''' stays.
    ''' </summary>
    Private Sub SaveAndClear(saveGubun As Integer)
        If SaveRtn(saveGubun) Then ClearForNext()
    End Sub

    ' After a save: an empty screen, the day's list again, the cursor in the chart box.
    Private Sub ClearForNext()
        ' Clear_All blanks txt_Chart along with the records, so the day's list is searched again
        ' and focus is set only after the clears.
        Clear_All()
        _formJdIb.mSearch()
        txt_Chart.Focus()
    End Sub

    ' 재저장: saves, then (inpatients, prescription entry, or 외래재저장리뷰) goes on to the next day's visit, else clears.
    Private Sub btnTop재저장_Click(sender As Object, e As EventArgs) Handles btnTop재저장.Click
        ' jr keeps a hold on the visit as it was when the button was pressed. The reload below
        ' then takes its chart, type, room and date from jr, even though Clear_Data assigns a new
        ' instance to _mainRecord.
        Dim jr = _mainRecord
        ' A failed save ends here, with nothing cleared or reloaded.
        If Not SaveRtn(1) Then Exit Sub
        Dim reSave As New JinModule.ReSaveLib(Me)
        ' When GetReLoading says no, the screen is cleared as after a plain save. The Exit Sub
        ' sits in the same single-line If, so it runs only in that case.
        If Not reSave.GetReLoading(setting) Then ClearForNext() : Exit Sub
        Dim jinchal As String = jr.Jinchal
        ' The button's own text is passed, so the "Next" mode toggled in the form's KeyDown
        ' handler reaches GetNextYmd.
        Dim ymd As String = reSave.GetNextYmd(jr.Ymd, jinchal, btnTop재저장.Text, setting)
        ' The schedule moves to the returned date (through getDate, which also gets the current
        ' Schedule) before JrSet loads that date's visit.
        jMod.SetSchedule(getDate(ymd, Schedule))
        JrSet(jr.Chart, jr.Yuhyung, jinchal, ymd)
    End Sub

    ' A chart number typed in (digits, made eight long) opens the patient's visit.
    Private Sub txt_Chart_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Chart.KeyDown
        ' Only Enter acts, and every other key reaches the text box as usual.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' A blank or all-space entry is ignored without a message.
        If Trim(txt_Chart.Text) = "" Then Exit Sub
        If Not IsNumeric(txt_Chart.Text) Then
            Msg("숫자로만 입력하세요", MessageBoxButtons.OK, 1, "")
            ' The box is emptied so the next attempt starts from blank.
            txt_Chart.Text = ""
            Exit Sub
        End If
        ' The number is padded to eight digits: "123" becomes "00000123". A longer entry stays
        ' longer, so "123456789" gives chart "12345678" and disease "9" inside JnSeek. The
        ' selected room is only a default that a non-empty PJINCHAL overrides.
        JnSeek(Format(Val(txt_Chart.Text), "00000000"), CStr(com_Jinchal.SelectedValue))
        ' The auto load runs after JnSeek, so it is given the records JnSeek has just filled.
        Methods.FirstChartAutoLoad(Me, _currentUser, _mainRecord, _treatmentRecord, PGNAME, EMRSignAuto)
    End Sub

    ' Another doctor's room picked: the day's list and the loaded visit follow it.
    Private Sub com_Jinchal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Jinchal.SelectedIndexChanged
        ' Changes made while OpenFlag is set, or while the combo does not have focus, are ignored.
        ' This way, values set from code elsewhere (such as by SetJinchal in Clear_IB) reload
        ' nothing.
        If OpenFlag Or Not com_Jinchal.Focused Then Exit Sub
        _formJdIb.mSearch()
        ' With no chart on screen, only the list is refreshed.
        If txt_Chart.Text <> "" Then Read_CalDB()
    End Sub

    ' Another insurance type picked for the loaded patient: that type's visit is loaded.
    Private Sub com_Yuhyung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Yuhyung.SelectedIndexChanged
        If OpenFlag Or Not com_Yuhyung.Focused Or txt_Chart.Text = "" Then Exit Sub
        ' An empty type gives a message and loads nothing.
        If com_Yuhyung.Text = "" Then Msg("유형을 입력하세요.!!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        ' Picking the type already loaded does not reload.
        If CStr(com_Yuhyung.SelectedValue) <> _mainRecord.Yuhyung Then Read_CalDB()
    End Sub

    ' 초재진 picked: the visit takes it, the exam-index list follows it and the fees are worked out again.
    Private Sub com_Chojae_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_Chojae.SelectedValueChanged
        If OpenFlag Or Not com_Chojae.Focused Then Exit Sub
        ' The record takes the value first, then the same value fills com_ExamIndex, and only then
        ' are the fees worked out again.
        _mainRecord.Chojae = CStr(com_Chojae.SelectedValue)
        jMod.Combo.Exam(com_ExamIndex, _mainRecord.Chojae)
        Read_JinryoGaesan()
    End Sub

    ' F4/F6/F7 the results; Alt+letter the buttons and menu entries; Ctrl+Alt+Shift turns 재저장 into Next and back.
    Private Sub frmNewHJinchal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' These PerformClick calls route through OtherModule_Click, which opens the module
            ' named by the button's text.
            Case Keys.F4 : btnTop_검사.PerformClick()
            Case Keys.F6 : btnTop_방사.PerformClick()
            Case Keys.F7 : btnTop_판독.PerformClick()
            Case Else
                ' This is tested before the Alt check, so Ctrl+Alt+Shift with any key toggles the
                ' text and nothing else. The "&R" restores the Alt+R mnemonic, which the "Next"
                ' text lacks.
                If e.Control And e.Alt And e.Shift Then
                    btnTop재저장.Text = If(btnTop재저장.Text = "Next", "재저장&R", "Next")
                    Exit Sub
                End If
                If Not e.Alt Then Exit Sub
                ' Menu entries are collected in item so they share one call below, while buttons
                ' are clicked at once. Keys with no entry leave item Nothing.
                Dim item As DevExpress.XtraBars.BarItem = Nothing
                Select Case e.KeyCode
                    Case Keys.C : btnTop취소.PerformClick()
                    Case Keys.F : btnTop_초진차트.PerformClick()
                    Case Keys.P : btnTop_Pacs.PerformClick()
                    Case Keys.V : btnTop_EMR뷰어.PerformClick()
                    Case Keys.Y : btnTop영수증.PerformClick()
                    ' The handler is called directly with Nothing as e, which it does not read.
                    Case Keys.W : bBtn청구사전점검_ItemClick(bBtn청구사전점검, Nothing)
                    Case Keys.B : item = bBtn입원환자약정수납
                    Case Keys.D : item = bBtn진료비내역서출력
                    Case Keys.H : item = bBtn유형변환
                    Case Keys.L : item = bBtn수납대장
                End Select
                ' A new ItemClickEventArgs carries the entry, so OtherModule_ItemClick reads its
                ' Caption as on a real click.
                If item IsNot Nothing Then OtherModule_ItemClick(item, New DevExpress.XtraBars.ItemClickEventArgs(item))
        End Select
    End Sub

    Private Sub btnTop삭제_Click(sender As Object, e As EventArgs) Handles btnTop삭제.Click
        ' DeleteLib gets a callback taking chart, type, room and date in JrSet's own order.
        Call New JinModule.DeleteLib(Me, WaitControl).Delete(JinModule.DeleteLib.Kind.OneDay, Sub(c, y, j, d) JrSet(c, y, j, d))
    End Sub

    Private Sub bBtn월삭제_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn월삭제.ItemClick
        ' Same as the one-day delete, but with Kind.AllDay.
        Call New JinModule.DeleteLib(Me, WaitControl).Delete(JinModule.DeleteLib.Kind.AllDay, Sub(c, y, j, d) JrSet(c, y, j, d))
    End Sub

    Private Sub btnTop취소_Click(sender As Object, e As EventArgs) Handles btnTop취소.Click
        ' The writing check runs before the clears, so it still sees the current record.
        ' FormClosing runs the same check.
        DoctorRecord_WrittingCheck()
        Clear_All()
        txt_Chart.Focus()
    End Sub

    Private Sub btnTop조회_Click(sender As Object, e As EventArgs) Handles btnTop조회.Click
        _formJdIb.mSearch()
    End Sub

    Private Sub btnTop종료_Click(sender As Object, e As EventArgs) Handles btnTop종료.Click
        ' Closing raises FormClosing and then FormClosed, both handled below.
        Close()
    End Sub

    Private Sub btnTopPrint_Click(sender As Object, e As EventArgs) Handles btnTopPrint.Click
        Call New JinModule.PrintLib(Me).DoctorOrderSheet(DoctorOrderPrintType.전체)
    End Sub

    Private Sub bBtn청구사전점검_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn청구사전점검.ItemClick
        jMod.SaveRtn.RunPrecheck(1, False, True, txt_SmartCheck, AddressOf Read_JinryoGaesan)
    End Sub

    Private Sub bBtn일괄전자서명_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn일괄전자서명.ItemClick
        batchCertList(True)
    End Sub

    Private Sub btnTop단축키_Click(sender As Object, e As EventArgs) Handles btnTop단축키.Click
        Dim fr As New frmHotKey(HANBANG) With {.CurrentUser = _currentUser}
        ' ShowDialog blocks, so DataLoad runs only after the dialog closes and picks up any edits
        ' made in it.
        fr.ShowDialog()
        HotKey1.DataLoad(Me)
    End Sub

    ' A hotkey button: its orders go into the order grid, its diagnoses into the diagnosis list.
    Private Sub HotKey1_ButtonClicked(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord) Handles HotKey1.ButtonClicked
        ' If(…, {}) treats a Nothing array as empty. Each order goes in with quantity 1 and blank
        ' trailing fields.
        For Each item In If(Ys, {})
            frmPrescription.OrderInsert_Ys(item.Code, item.weCode, item.Gu, item.ilto, item.Haesu, 1, item.Yongbup, item.Chamgo, item.Gubun, False, "", "", "", "", "", "", "")
        Next
        For Each item In If(Sk, {})
            frmSkcodes.SkInsert(item.Code, item.Myung)
        Next
    End Sub

    Private Sub bBtn진료수정이력조회_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn진료수정이력조회.ItemClick
        ' Trim makes an all-space chart count as no patient.
        If Trim(_mainRecord.Chart) = "" Then Msg("환자를 선택후 작업하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        With _mainRecord
            ' Show is modeless, so this screen stays usable while the history is open.
            Call New frm진료수정이력조회(_currentUser, .Saup, .Weibgu, .Chart, .Yuhyung, .Jinchal, .Ymd, HANBANG).Show()
        End With
    End Sub

    ' The patient's identity card.
    Private Sub lblTop2_차트_Click(sender As Object, e As EventArgs) Handles lblTop2_차트.Click
        ' Unlike the history check, this one does not trim, so a chart of spaces passes.
        If _mainRecord.Chart = "" Then Exit Sub
        ' Identity and contact fields come from _workRecord. Name, insurance type and sex come
        ' from _mainRecord, and the reference date is the screen's Schedule.
        Dim wjr As New wjForm.WJR_Record With {.Chart = _mainRecord.Chart, .Jumin = _workRecord.Jumin, .Suname = _mainRecord.Suname, .MobilePhone = _workRecord.hpTel,
            .PiboName = _workRecord.Piboname, .SaupKiho = _workRecord.SaupKiho, .SaupName = _workRecord.Saupmyung, .SagoYmd = _workRecord.Sagoymd,
            .ReferenceDate = Schedule, .Juso = _workRecord.juso, .JungNo = _mainRecord.Jungno, .CaseType = _mainRecord.Yuhyung, .Gender = _mainRecord.Sex}
        Call New wjForm With {.CurrentUser = _currentUser, .LogAuto = LogAuto, .CurrentRecord = wjr}.ShowDialog()
    End Sub

    Private Sub btnTop_초진차트_Click(sender As Object, e As EventArgs) Handles btnTop_초진차트.Click
        Methods.FirstChartLoad(Me, _currentUser, _mainRecord, PGNAME, EMRSignAuto)
    End Sub

    Private Sub btnTop_EMR뷰어_Click(sender As Object, e As EventArgs) Handles btnTop_EMR뷰어.Click
        jMod.Forms.Show_EMRViewerLoad(Me, False, Weibgu)
    End Sub

    Private Sub btnTop_서식관리_Click(sender As Object, e As EventArgs) Handles btnTop_서식관리.Click
        Call New JinModule.FormsLib.EMRForm(Me).Show_FormList()
    End Sub

    Private Sub btnTop_Consult_Click(sender As Object, e As EventArgs) Handles btnTop_Consult.Click
        ' frmChamgo is only shown or hidden here. It is closed and disposed when this form closes.
        frmChamgo.Tab_Display(0)
        frmChamgo.Visible = True
    End Sub

    ' The manual voice call of the patient.
    Private Sub btnTop_호출_Click(sender As Object, e As EventArgs) Handles btnTop_호출.Click
        With _mainRecord
            tts.CallTTS(.Chart, .Suname, .Ymd, .Yuhyung, .Jinchal, False, clsGoodoc)
        End With
    End Sub

    Private Sub btnTop_Pacs_Click(sender As Object, e As EventArgs) Handles btnTop_Pacs.Click
        clsPacs.ViewerCallFromChart(_mainRecord.Chart, _mainRecord.Ymd, _mainRecord.Sex, _mainRecord.Suname, _currentUser.ID)
    End Sub

    ' The product's other modules this screen opens for the patient (receipts, ledgers, results, certificates …).
    Private Sub OtherModule_Click(sender As Object, e As EventArgs) Handles btnTop영수증.Click, btnTop_검사.Click, btnTop_방사.Click, btnTop_판독.Click, btnTop_차트.Click, btnTop_열람관리.Click,
            btnTop환자안전사고보고.Click, btnTop_당직일지.Click, btnTop_당직인계사항입력.Click, bBtn당직일지작성리스트.Click, btnTop_첩약처방.Click, btnHerbs.Click
        ' The module is picked by the button's text with every "&" removed, so "A&B" asks for
        ' "AB".
        DllReflection("cspModules.dll", "clsModules").Show(Replace(sender.Text, "&", ""), _currentUser, _mainRecord.Chart)
    End Sub

    Private Sub OtherModule_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn처방.ItemClick, bBtn전자서명내역조회.ItemClick, bBtn미비기록관리.ItemClick,
            bBtn유형변환.ItemClick, bBtn처방코드변환.ItemClick, bBtn입원환자약정수납.ItemClick, bBtn수납대장.ItemClick, bBtn발행번호.ItemClick, bBtn의무기록출력.ItemClick,
            bBtn진료비내역서출력.ItemClick, bBtn진료비납입확인서.ItemClick, bBtn산재후유증상등록.ItemClick, bBtn자보산재환자리스트.ItemClick, bBtn서식메인.ItemClick,
            bBtn첩약약재단가등록.ItemClick, bBtn첩약기준처방등록.ItemClick, bBtn첩약조제탕전등록.ItemClick, bBtn첩약약재구입등록.ItemClick, bBtn첩약처방리스트.ItemClick
        ' Menu captions are passed as they stand.
        DllReflection("cspModules.dll", "clsModules").Show(e.Item.Caption, _currentUser, _mainRecord.Chart)
    End Sub

    ' The window's place and size (not while minimized, nor on the first resize after it) for the next opening.
    Private Sub frmNewHJinchal_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Minimizing sets the flag, and the following resize (the restore) only clears it, so
        ' neither size is stored.
        If WindowState = FormWindowState.Minimized Then isMinimized = True : Exit Sub
        If isMinimized Then isMinimized = False : Exit Sub
        ' Only a Normal window outside OpenFlag is stored, which leaves out maximized sizes.
        If OpenFlag OrElse WindowState <> FormWindowState.Normal Then Exit Sub
        ' A one-entry collection replaces the previous value, e.g.
        ' "frmNewHJinchal|10|20|1024|768". It is written out by mySet.Save on close.
        mySet.NewHJinchal_ControlsSize = New Specialized.StringCollection From {String.Join("|", Name, Left, Top, Width, Height)}
    End Sub

    Private Sub frmNewHJinchal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DoctorRecord_WrittingCheck()
    End Sub

    Private Sub frmNewHJinchal_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        frmChamgo.Close()
        frmChamgo.Dispose()
        ' The logout entry reuses the LogAuto number from the login.
        LoginLogInsert_Out(CInt(LogAuto), _currentUser, PGNAME)
        mySet.Save()
        ' Dir returns "" for a missing file, so Kill runs only when EMRSIGN is 2, the name is not
        ' blank and the file exists.
        If EMRSIGN = 2 AndAlso Trim(EMRSignFile) <> "" AndAlso Dir(EMRSignFile, FileAttribute.Normal) <> "" Then Kill(EMRSignFile)
        ' jMod is disposed last, after every other closing step.
        jMod.Dispose()
    End Sub
End Class
