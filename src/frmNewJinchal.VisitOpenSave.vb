Imports ComPublic
Imports ComPublic.Prescription
Imports ComPublic.Prescription.Models
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

' The members frmNewJinchal calls but no part of it holds (ports of frmNewHJinchal's and frmEMRJinchal's).
Partial Public Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Prescription sub-form that JrSet searches and focuses and that SaveRtn and JinryoSave save
    ''' through, so it must be assigned before a visit is opened or saved.
    ''' </summary>
    Public frmPrescription As ComPublic.frmPrescriptions
    ''' <summary>
    ''' Settings instance that ControlsLoad reads for the stored control sizes.
    ''' </summary>
    ReadOnly mySet As New My.MySettings

    ''' <summary>
    ''' These accessors hand INewJinchal callers the form's fields as they stand at the time of the
    ''' call, so they reflect the last JrSet or Clear_Data.
    ''' </summary>
    Public Function GetMUsrR() As userRecord Implements INewJinchal.GetMUsrR
        Return mUsrR
    End Function
    Public Function GetHanBang() As Boolean Implements INewJinchal.GetHanBang
        Return HANBANG
    End Function
    Public Function GetJR() As jrRecord Implements INewJinchal.GetJR
        Return JR
    End Function
    Public Function GetFrmSkCodes() As frmSkCodes Implements INewJinchal.GetFrmSkCodes
        Return frmSkcodes
    End Function

    ' Fresh visit records.
    Public Sub Clear_Data()
        ' JrSet calls this first, so each record starts from Initialize before JinryoRead fills
        ' it, and no earlier patient's values survive.
        JR = New jrRecord
        JR.Initialize()
        JN = New jnRecord
        JN.Initialize()
        ' ReDim without Preserve drops the previous contents, leaving each array with only index
        ' 0.
        ReDim JC(0)
        ReDim Js(0)
        ReDim Jy(0)
        It.Initialize()
        WJ.Initialize()
        careR.Initialize()
        Gan = New Methods.GanhoRec
    End Sub

    ' Empties the patient header and reloads the doctor list for the schedule date.
    Public Sub Clear_IB()
        SETUP111 = modCommon.clientSetupRead("0002", "84")
        ' The sequence and total counters restart at 0 for each patient.
        MAXJYSEQ = 0
        MAXJISEQ = 0
        SCHONGTO = 0
        SHAESU = 0

        For Each t As Control In {txt_Chart, txt_Suname, txt_Diagnosis, txt_FirstCC, txt_Jungsang, txt_Operation, txt_Opymd, txt_Pod,
                                  txt_SmartCheck, txt_Special, txt_tdbTime, txt_WardMemo, txt_Yewe, txt_Sexage, txt_Joje,
                                  txt_Ibymd, txt_HD, txt_Byungsil, txt_Kwamyung}
            t.Text = ""
        Next
        txt_Suname.BackColor = Color.White
        ' The Tag holds the log number JinryoRead stores and SaveRtn compares, so it is emptied
        ' with the text.
        txt_Special.Tag = Nothing

        com_Gongsang.SelectedIndex = -1
        com_Consult.SelectedIndex = -1
        ' Setting index 0 on an empty ComboBox would throw, hence the count test.
        If com_InOut.Items.Count > 0 Then com_InOut.SelectedIndex = 0
        Call ChojaeSetting()

        For Each c In {chk_Duty, chk_Gongdong, chk_NotIbwon, chk_Pregnant, chk_Request, chk_Restrict, chk_SjHuhyu, chk_Stat, chkDiff,
                       chkPulv, chk투석, chk조제료미산정, chk감염X}
            c.Checked = False
        Next
        chkDiff.Visible = Trim(Weibgu) = "2"
        chk_Request.Visible = False
        btnTop_호출.Visible = setting.Prop수동음성호출 AndAlso tts.Use
        tipInfo.RemoveAll()
        ' Resets the title to program name and user; InjukInformation later appends the patient
        ' details when enabled.
        Text = PGNAME & "[" & mUsrR.ID & "] "

        Dim myymd As String = Format(Schedule, "yyyyMMdd")
        ' This runs before the next line rebuilds com_Jinchal, so jinryoIngUpdate still receives
        ' the room selected before the clear.
        If Trim(Weibgu) = "2" And JINSU = True And Trim(UCase(WSREC.Setup86)) = "Y" Then
            jinryoIngUpdate(com_Jinchal.SelectedValue, myymd, "0", "", "", clsGoodoc, False)
        End If
        Methods.ComboSet_Jinchal(com_Jinchal, PJINCHAL, myymd, mUsrR)
        UserPatientBunryu1.Clear()
    End Sub

    Private Sub ControlsLoad()
        ' With no stored sizes, ?. gives Nothing, the comparison gives Nothing, and If treats that
        ' as False, so the form is maximized.
        If mySet.NewJinchal_ControlsSize?.Count > 0 Then
            ControlsSize_Load(Me, mySet.NewJinchal_ControlsSize)
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ' The window title with the patient's particulars (address given by InjukSetting).
    Private Sub InjukInformation(address As String)
        ' When off, the title keeps what Clear_IB set.
        If WSREC.TitleInfoSetting = False Then Exit Sub
        ' Only the first seven characters of Jumin are formatted, followed by masking asterisks.
        Dim parts As New List(Of String) From {String.Format("주민번호:{0}****** ", sFormat(Mid(WJ.Jumin, 1, 7), "000000-0"))}
        If WJ.hpTel <> "" Then parts.Add(String.Format("휴대폰번호:{0} ", WJ.hpTel))
        If JR.SaupKiho <> "" Then parts.Add(String.Format("사업기호:{0} ", JR.SaupKiho))
        ' Yuhyung is compared as text: "07" passes, "04" does not.
        If WJ.Saupmyung <> "" And JR.Yuhyung >= "05" Then parts.Add(String.Format("사업명칭:{0} ", WJ.Saupmyung))
        If WJ.Piboname <> "" Then parts.Add(String.Format("피보성명:{0} ", WJ.Piboname))
        If Trim(address) <> "" Then parts.Add(String.Format("주소:{0} ", Trim(address)))
        ' Each part already ends with a space, so they are joined with no separator.
        Me.Text = String.Format("{0}[{1}] {2}", PGNAME, mUsrR.ID, String.Concat(parts))
    End Sub

    ' Ctrl+Alt: the 검안 input history (ophthalmology) or the dialysis input over the screen body.
    Private Sub InputHistoryLoad()
        ' With display setting 0 the overlay starts to the right of pnl우측 and Menu1, otherwise at
        ' 0; its width excludes both in either case.
        Dim left As Integer = If(setting.prop화면디스플레이 = 0, pnl우측.Width + Menu1.Width, 0)
        Dim width As Integer = Me.ClientSize.Width - pnl우측.Width - Menu1.Width
        ' JuyoKwamok "1" wins over dialysis; when neither applies nothing is shown.
        If WSREC.JuyoKwamok = "1" Then
            inputController.Show(mUsrR, JR.Chart, JR.Ymd, left, pnlBody.Top, width, pnlBody.Height, False)
        ElseIf BaseListR.투석실.투석오더사용여부 Then
            inputController.ShowToosuk(mUsrR, JR.Auto, left, pnlBody.Top, width, pnlBody.Height, True)
        End If
    End Sub

    ' Opens a visit: access right, room/business check, JinryoRead, then the header and the sub-forms.
    Public Sub JrSet(Chart As String, Yuhyung As String, Jinchal As String, Ymd As String, Optional Chojae As String = "",
                     Optional Gongsang As String = "", Optional Ibymd As String = "", Optional jTime As String = "", Optional Yewe As String = "",
                     Optional nDuty As String = "", Optional examIndex As String = "", Optional ykAuto As Double = 0, Optional jdER As String = "",
                     Optional bohunGubun As String = "00", Optional Itauto As Double = 0, Optional Chauto As Double = 0,
                     Optional seekTrue As Boolean = False, Optional ddTextReset As Boolean = False)
        Clear_Data()
        If Trim(Chart) = "" Then
            Msg("차트번호를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            txt_Chart.Focus()
            Exit Sub
        End If
        ' An empty Ymd means the schedule date, e.g. "20210104".
        If Ymd = "" Then Ymd = Format(Schedule, "yyyyMMdd")
        ' Every refusal jumps to JrReadFalse, which runs Clear_IB so the header and room list are
        ' reset.
        If Not cls열람.CanReading(mUsrR, Chart, Weibgu, Ymd) Then GoTo JrReadFalse
        If Not Methods.WjRead(WJ, Chart, Yuhyung, Ymd) Then GoTo JrReadFalse

        Dim saup As String = ""
        If Trim(Jinchal) <> "" Then
            Dim jaboyn As String = SaupRead(Jinchal, Ymd)
            ' SaupRead answers with a leading "N" plus a message, or otherwise carries the
            ' business code in characters 2 and 3, so "X01" gives saup "01".
            If Mid$(jaboyn, 1, 1) = "N" Then
                Msg(Mid$(jaboyn, 2), MessageBoxButtons.OK, 1, "")
                GoTo JrReadFalse
            End If
            saup = Mid$(jaboyn, 2, 2)
        End If
        ' A missing time becomes the current clock, 15:30 giving "1530".
        If jTime = "" Then jTime = Format(DateTime.Now, "HHmm")

        Dim result As String = JinryoRead(saup, Weibgu, Chart, Ibymd, Yuhyung, Jinchal, Ymd, Chojae, Gongsang, jTime, Yewe, "", nDuty, examIndex,
                                          ykAuto, jdER, bohunGubun, Itauto, Chauto)
        ' A "P" or "U" result passes this test, so the visit still opens without its text being
        ' shown here.
        If UCase(Mid$(result, 1, 1)) = "N" Then
            If Trim(Mid$(result, 3)) <> "" Then Msg(Mid$(result, 3), MessageBoxButtons.OK, 1, "")
            txt_Chart.Text = ""
            txt_Chart.Focus()
            GoTo JrReadFalse
        End If

        ' The returned flag is handed to frmPrescription.mSearch below.
        Dim prevJinratextUse As Boolean = Methods.prevJinryoAdd(frmPrescription, JR, False)
        InjukSetting()
        ' The sub-forms are refreshed only after InjukSetting has filled the header from JR.
        frmCalendar.CalSet(JR.Saup, JR.Weibgu, JR.Chart, JR.Yuhyung, JR.Jinchal, "")
        Methods.sjcRead(JR.Ymd, JR.Chart, txt_FirstCC, txt_WardMemo, HANBANG)
        frmSkcodes.mSearch(Ymd)
        frmSkcodes.KcRead()
        frmHistory.mSearch(New ComPublicMSearchArgs() With {.Ymd = Ymd, .FormClear = True,
                           .HistoryAfterNow = setting.cmbHistorySet.SelectedIndex, .DdTextReset = ddTextReset})
        frmPrescription.mSearch(JR, KBYS, Ymd, It.Ibymd, "", prevJinratextUse)
        ' The charge calculation runs after the prescription search, with SdCheck True.
        Read_JinryoGaesan(True)
        frmPrescription.LastFocus(Nothing, False)
        ' Keeps the success path from falling into the reset below.
        Exit Sub
JrReadFalse:
        Clear_IB()
    End Sub

    Public Sub Read_JinryoGaesan(Optional SdCheck As Boolean = False, Optional preCheckStart As Boolean = False, Optional ByRef preCheckMessage As String = "") Implements IPublicMain.Read_JinryoGaesan
        ' For Weibgu "1" the calculation runs only when Setup110 is "Y".
        If WSREC.Setup110 <> "Y" And Weibgu = "1" Then Exit Sub
        frmsprSunap.JinryoGaesan(JR, Jy, Js, careR, It, WJ, SdCheck, preCheckStart, preCheckMessage)
    End Sub

    ' The save the screen's own calls run (FirstSetting's passed orders): blocked on 처방등록 with Setup4, as CanDataUpdate says.
    Private Function saveClicked(EMRCertTrue As Boolean) As Boolean
        ' When CanDataUpdate is False nothing is saved and no message is raised here.
        If Not CanDataUpdate Then Return False
        Return SaveRtn(1, EMRCertTrue)
    End Function

    ' Alt+B/D/H/L/T/W and their bar items: screens of the product's other modules, except the claim pre-check.
    Private Sub bBtn입원환자약정수납_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn입원환자약정수납.ItemClick
        ShowModule("입원환자약정수납")
    End Sub
    Private Sub bBtn진료비내역서출력_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn진료비내역서출력.ItemClick
        ShowModule("진료비내역서출력")
    End Sub
    Private Sub bBtn유형변환_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn유형변환.ItemClick
        ShowModule("유형변환")
    End Sub
    Private Sub bBtn수납대장_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn수납대장.ItemClick
        ShowModule("수납대장")
    End Sub
    Private Sub bBtn위탁진료관리_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn위탁진료관리.ItemClick
        ShowModule("위탁진료관리")
    End Sub
    Private Sub bBtn청구사전점검_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bBtn청구사전점검.ItemClick
        ' The claim pre-check runs in this form, with Read_JinryoGaesan passed back for
        ' recalculation.
        jMod.SaveRtn.RunPrecheck(1, False, True, txt_SmartCheck, AddressOf Read_JinryoGaesan)
    End Sub
    Private Sub ShowModule(screenName As String)
        ' The module class is loaded from the DLL on each click and given JR.Chart, which is
        ' whatever Clear_Data or the last JrSet left.
        DllReflection("cspModules.dll", "clsModules").Show(screenName, mUsrR, JR.Chart)
    End Sub

    ' The visit save (port of frmNewHJinchal.SaveRtn): rights, header checks, diagnoses, status, e-sign, then the orders through frmPrescription.JrSave.
    Public Function SaveRtn(ByVal SaveGubun As Integer, Optional ByVal EMRCertTrue As Boolean = False) As Boolean Implements IPublicMain.SaveRtn
        ' Set only on the SaveGubun 3 path and passed to JinryoSave in the DTO.
        Dim WereToIbwon As Boolean
        Dim dbHisTable As String = Format(Schedule, "yyyyMMdd")
        ' "1" when the calendar's opt_Ib option is checked, "2" otherwise.
        Dim ibGubun As String = IIf(frmCalendar.opt_Ib.Checked, "1", "2")
        ' Saving blocks a second save while one runs; the success path and ErrorExit both reset
        ' it.
        If Not Saving Then Saving = True Else Return False

        ' Only users whose aInsert is "1" may save.
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            GoTo ErrorExit
        End If
        If Trim(ibGubun) = "1" And SaveGubun = 3 Then
            Msg("입원인경우 '입원으로저장'을 사용할수없습니다.!!!", MessageBoxButtons.OK, 1, "")
            GoTo ErrorExit
        End If
        If Trim(txt_Chart.Text) = "" Then
            Msg("차트번호를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            txt_Chart.Focus()
            GoTo ErrorExit
        End If
        If Trim(com_Yuhyung.Text) = "" Then
            Msg("보험유형을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            com_Yuhyung.Focus()
            GoTo ErrorExit
        End If
        If Trim(com_Jinchal.Text) = "" Then
            Msg("진료실을 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            com_Jinchal.Focus()
            GoTo ErrorExit
        End If
        JR.Chojae = com_Chojae.SelectedValue
        ' Values are compared as text: "3" (between "1" and "9") or "B" (in "ABCDE") pass, while
        ' "" or "F" stop the save.
        If Trim(JR.Chojae) = "" OrElse Not ((Trim(JR.Chojae) >= "1" And Trim(JR.Chojae) <= "9") Or "ABCDE".Contains(Trim(JR.Chojae))) Then
            Msg("초재진을 확인하세요.!!" + vbCrLf + "저장되지 않았습니다.!", MessageBoxButtons.OK, 1, "")
            com_Chojae.Focus()
            GoTo ErrorExit
        End If

        ' Compares the note with the log number JinryoRead put in the Tag; only results 1 or 2
        ' continue, and the value travels in the DTO.
        Dim WjChamgoIndex = clsWj.CheckChamgoChanged(JR.Chart, Val(txt_Special.Tag), txt_Special.Text)
        If Not (WjChamgoIndex = 1 Or WjChamgoIndex = 2) Then GoTo ErrorExit

        ' SaveGubun 3 forces Chojae "1" and WereToIbwon; when 이전입원으로저장 is off it is saved as a
        ' normal save while WereToIbwon stays True.
        If Trim(SaveGubun) = "3" Then
            JR.Chojae = "1"
            WereToIbwon = True
            If Not BaseListR.진료실.이전입원으로저장 Then SaveGubun = 1
        End If

        Dim Jinchal As String = com_Jinchal.SelectedValue
        ' False only when ibGubun is "2" and the selected tab's Tag is "완료"; otherwise True.
        Dim daegiYn As Boolean = IIf(ibGubun = "2" And Trim(CType(frmJd_ib.Tab_Main.SelectedTab.Tag, String)) = "완료", False, True)
        ' Stops without a message here when the diagnoses fail SkExists or the first one may not
        ' be the main diagnosis.
        If Not frmSkcodes.SkExists(dbHisTable, JR.Yuhyung, ibGubun, Js) OrElse clsSk.주상병사용불가([get](Js, 1).skCode) Then GoTo ErrorExit

        ' Unlike in JinryoRead, any non-empty message blocks the save; the text shown starts at
        ' its third character.
        Dim chkMsg As String = PStatusData.GetCheckMsg(mUsrR, JR.Saup, JR.Chart, ibGubun, dbHisTable, It.Ibymd)
        If chkMsg <> "" Then Msg(Mid(chkMsg, 3), MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
        Call jMod.SaveRtn.SetJr1(com_InOut, JR)
        JR.Jr2 = com_Consult.SelectedValue

        ' Cleared so that an earlier signature is not reused; EMRSIGN values other than 1 or 2
        ' skip signing.
        JR.signFile = ""
        Select Case EMRSIGN
            Case 1
                If EMRSignRequest(mUsrR, JR.signFile, PGNAME, JR.Ymd, PJINCHAL, EMRSignAuto, EMRDocSignAuto) = False Then Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
            Case 2
                JR.signFile = EMRSignFile
                If Val(EMRSignAuto) = 0 Then Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
        End Select
        ' The certificate permission applies only when PGNAME ends with "진료실".
        If Strings.Right(PGNAME, 3) = "진료실" Then If Not clsCert.Permission(mUsrR) Then GoTo ErrorExit

        Call jMod.SaveRtn.SetJr2(dbHisTable, Jinchal, JR)
        If jMod.CheckJinryoRequest AndAlso chk_Request.Checked Then Call jMod.SetJr13()
        Call jMod.Forms.Show_WDrg()
        Call jMod.Forms.ShowNonConfront()
        frmPrescription.LastFocus(Nothing, False)
        ' On success Saving is cleared and the payment step shown; a False result falls through to
        ' ErrorExit.
        If JinryoSave(New JrSaveDto With {.Js = Js, .Ymd = dbHisTable, .Jinchal = Jinchal, .SaveGubun = SaveGubun,
                      .DaegiYn = daegiYn, .WjChamgoIndex = WjChamgoIndex, .WereToIbwon = WereToIbwon}) Then
            Saving = False
            jMod.Forms.Show_Sunap(JR, dbHisTable, daegiYn, SaveGubun)
            Return True
        End If
ErrorExit:
        Saving = False
        Return False
    End Function

    Public Function JinryoSave(ByVal dto As JrSaveDto) As Boolean
        ' The result is JrSave's alone; the note, classification and history saves below run even
        ' when it fails.
        JinryoSave = frmPrescription.JrSave(Nothing, Nothing, Nothing, JR, dto)
        Call New JinModule.SaveLib(Me).Jujung(Trim(txt_FirstCC.Text), txt_FirstCC.Rtf)
        ' Patient classification is saved only for screens whose PGNAME ends with "진료실" or "수납등록".
        If Strings.Right(PGNAME, 3) = "진료실" OrElse Strings.Right(PGNAME, 4) = "수납등록" Then
            UserPatientBunryu1.Save(JR.Chart)
        End If
        frmPrescription.AllHistorySave()
    End Function
End Class
