Imports ComPublic
Imports ComPublic.Prescription
Imports ComPublic.Prescription.Models
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports DevExpressLib.BarButtonItemL.Extensions

' The members frmEMRJinchal calls but no part of it holds, ported from its sister screens frmNewJinchal and frmNewHJinchal.
Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' User-scoped settings shared by mySettingLoad (the saved main-tab layout) and by ControlsLoad
    ''' and Size_Record (the window bounds); they are only written to disk when Size_Record is
    ''' called with save True.
    ''' </summary>
    ReadOnly mySet As New My.MySettings

    ''' <summary>
    ''' Sets the table-name fields that the read and the save build month tables from, e.g. JRTABLE
    ''' &amp; yyyyMM. It must run before Kicho_DbSetting, which copies these fields to the
    ''' sub-forms.
    ''' </summary>
    Private Sub Table_Name()
        ' FromEntry with Setup4 "Y" uses the "c"-prefixed tables (cjs only with JungmyungPrt "Y").
        Dim c As Boolean = FromEntry AndAlso UCase(WSREC.Setup4) = "Y"
        JITEM = If(c, "chung", "jinryo")
        JRTABLE = If(c, "cjr", "jr")
        JYTABLE = If(c, "cjy", "jy")
        JSTABLE = If(c AndAlso UCase(WSREC.JungmyungPrt) = "Y", "cjs", "js")
        JNTABLE = If(c, "cjn", "jn")
        JCTABLE = If(c, "cjc", "jc")
        KBTABLE = If(c, "ckb", "kb")
        ' DbName is the database JrSet also passes on as DbName & saup.
        DbName = WSREC.JinryoDir
        ' These names are the same whether or not the "c" tables are used.
        JITABLE = "ji"
        SYTABLE = "sy"
        CHTABLE = "ch"
        LATABLE = "la"
        SNTABLE = "sn"
        SKTABLE = "sk"
    End Sub

    ' The table names reach the sub-forms that read the visit tables (after Table_Name).
    Private Sub Kicho_DbSetting()
        ' frmChamgo takes JITABLE ("ji") as its JITEM, while the other sub-forms take JITEM
        ' ("chung" or "jinryo").
        With frmChamgo
            .DBNAME = DbName
            .JITEM = JITABLE
            .JCTABLE = JCTABLE
            .JRTABLE = JRTABLE
        End With
        With frmCalendar
            .DBNAME = DbName
            .JITEM = JITEM
            .JRTABLE = JRTABLE
        End With
        With JdIbForm
            .DBNAME = DbName
            .JITEM = JITEM
            .JRTABLE = JRTABLE
            .JYTABLE = JYTABLE
        End With
        With frmSkcodes
            .DBNAME = DbName
            .JITEM = JITEM
            .JRTABLE = JRTABLE
            .JSTABLE = JSTABLE
            .SKTABLE = SKTABLE
        End With
        With frmTreatment
            .DBNAME = DbName
            .JITEM = JITEM
            .JRTABLE = JRTABLE
            .JYTABLE = JYTABLE
        End With
    End Sub

    ''' <summary>
    ''' The user's settings for this screen (user id and PGNAME) are loaded first, because every
    ''' line after it copies one of them into a sub-form.
    ''' </summary>
    Private Sub mySettingLoad()
        setting.SettingLoad(UserRecord.ID, PGNAME, Nothing)
        frmPrescription.UseBlink = setting.prop처방내역하단탭깜빡임
        frmCalendar.opt_Ib.Checked = setting.prop입원기본사용
        frmSkcodes.KeyEnter_SelectDown = setting.prop상병입력후포커스하단
        frmYscode.NotSelf = setting.prop약수가조회시지참약제외
        frmPrescription.NotSelf = setting.prop약수가조회시지참약제외
        frmDoctorRecord.ccHotkey = setting.propCCHotkey
        frmElapsedRecord.ccHotkey = setting.propCCHotkey
        JdIbForm.UseWereSoundAlert = setting.prop외래환자소리알림설정
        chkS.Checked = setting.prop음성호출기본설정_호출안함
        ' Clear_Sub returns to the same default tab each time the screen is cleared.
        sTab_Jn.SelectedTabIndex = setting.Prop주요증상기본탭설정
        tabMoving.Load(mySet.EMRJinchal_TabMainSetting)
    End Sub

    ' type "2": the side lists on the left (화면디스플레이 0), "1": on the right.
    Private Sub Template(type As String)
        ' Only "2" puts the panel on the left; any other value puts it on the right.
        Dim side As DockStyle = If(type = "2", DockStyle.Left, DockStyle.Right)
        pnl_Side.Dock = side
        Splitter1.Dock = side
    End Sub

    ''' <summary>
    ''' Only PGNAME 수납등록, 진료실 and 처방등록 change the pre-check item. When Setup74 is Nothing, the
    ''' comparison is False and the item is hidden.
    ''' </summary>
    Private Sub Btn_Display()
        Select Case PGNAME
            Case "수납등록"
                bBtn청구사전점검.SetVisible(False)
            Case "진료실", "처방등록"
                bBtn청구사전점검.SetVisible(WSREC.Setup74?.ToUpper = "Y")
        End Select
    End Sub

    ' The sub-forms go into their panels; frmChamgo stays a hidden window of its own.
    Private Sub Environment_Setting()
        ' Public_Main is set late-bound, so each sub-form passed with publicMain True needs that
        ' member at run time. A Form is made non-top-level and borderless first, because a
        ' top-level form cannot be added to another control.
        Dim link = Sub(c As Control, pnl As Control, publicMain As Boolean)
                       If publicMain Then CObj(c).Public_Main = Me
                       If TypeOf c Is Form Then
                           CType(c, Form).TopLevel = False
                           CType(c, Form).FormBorderStyle = FormBorderStyle.None
                       End If
                       c.Dock = DockStyle.Fill
                       pnl.Controls.Add(c)
                       c.Show()
                   End Sub
        link(frmCalendar, pnl_Cal, True)
        link(JdIbForm, pnl_Jd, True)
        link(frmHistory, TabPl_History, True)
        link(frmCodeBR, TabPl_CodeBr, True)
        link(frmCodeSK, TabPl_CodeSk, True)
        link(frmCodeMC, TabPl_CodeMC, True)
        link(frmYscode, TabPl_YScode, True)
        link(frmSymptom, TabPl_Symptom, True)
        link(frmFood, TabPl_Food, True)
        link(frmSkcodes, pnl_Sk, True)
        ' frmChamgo stays a hidden window of its own. Show_참고사항 and the 참고 tab open it beside the
        ' screen.
        With frmChamgo
            .TopLevel = True
            .Dock = DockStyle.None
            .Public_Main = Me
            .Visible = False
        End With
        ' frmPrescription gets its links to frmChamgo and frmSkcodes before it is shown in its
        ' panel.
        frmPrescription.frmConsultation = frmChamgo
        frmPrescription.frmSkCodes = frmSkcodes
        link(frmPrescription, TabPl_Prescription, True)
        link(frmJinryoImage, TabPl_Jinryo_Image, True)
        link(frmElapsedRecord, TabPl_Elapsed_Record, True)
        link(frmDoctorRecord, TabPl_Doctor_Record, True)
        ' frmNurseRecord, frmVital, frmIOSheet and frmInsulinData are placed without a Public_Main
        ' link.
        link(frmNurseRecord, TabPl_NurseRecord, False)
        link(frmVital, TabPl_Vital, False)
        link(frmTreatment, TabPl_Treatment, True)
        link(TprForm, TabPl_TPR, True)
        link(frmIOSheet, TabPl_IOSheet, False)
        link(frmPTresult, TabPl_PTresult, True)
        ' The 정신치료 list is placed only for Setup191 = 3, the same rule by which
        ' ShowTabMainSubItems shows its tab.
        If frmInsulinData IsNot Nothing Then link(frmInsulinData, pnl_Insulin, False)
        If Val(WSREC.Setup191) = 3 Then link(frmPsyList, TabPl_PsyList, True)
        link(frmsprSunap, pnl_Sunap, True)
        link(frmTsProgressNote, TabPl_TProgressNote, True)

        txt_Jungsang.ReadOnly = UCase(WSREC.Setup60) <> "Y"
        ' The 약정수납 item is shown only when three things hold: the screen is not JINSU, Setup199 is
        ' "Y" and Setup153 is "Y".
        bBtn입원환자약정수납.SetVisible(Not JINSU And UCase(WSREC.Setup199) = "Y" And UCase(WSREC.Setup153) = "Y")
        btn출생신고.Visible = BaseListData.DUR.출생신고
    End Sub

    ' Inpatient/outpatient layout and the buttons the settings allow.
    Public Sub Main_Display(Optional JdIbLoad As Boolean = True) Implements IPublicMain.Main_Display
        ' Weibgu follows the calendar's inpatient option ("1" inpatient, "2" outpatient).
        ' Clear_IB, JrSet and the visibility below read it.
        Dim ib As Boolean = frmCalendar.opt_Ib.Checked
        Weibgu = If(ib, "1", "2")
        jMod.Combo.SetGongsang(com_Gongsang)
        jMod.Combo.SetYuhyung(com_Yuhyung)
        jMod.Combo.SetManSung(com_Mansung)
        jMod.Combo.SetSjGubun(com_SjGubun)
        jMod.Combo.SetInOut(com_InOut)
        jMod.Combo.SetConsult(com_Consult)

        ' The narcotics items are shown only to users whose Bu is "06".
        bBtn마약류의료쇼핑방지조회.SetVisible(UserRecord.Bu = "06")
        bBtn마약류의료쇼핑방지키등록.SetVisible(UserRecord.Bu = "06")
        btn_Viewer.Visible = WSREC.Setup153 = "Y"
        bBtn일괄전자서명.SetVisible(UCase(WSREC.Setup30) = "Y")
        bBtn전자서명내역조회.SetVisible(UCase(WSREC.Setup30) = "Y")
        bBtn예방접종.SetVisible(Strings.Left(WSREC.Setup211, 1) = "Y")
        btnSusulYeyak.Visible = Val(WSREC.Setup191) < 2 And WSREC.Setup91 = "Y"
        bBtn케어약정수납.SetVisible(PGNAME = "수납등록" AndAlso UCase(WSREC.Setup251) = "Y")
        bBtn당직일지.SetVisible(PGNAME = "진료실" AndAlso UserRecord.Bu = "06")
        chkS.Visible = UCase(WSREC.Setup146) = "C"
        bBtn똑딱어드민웹뷰.SetVisible(WSREC.AutoRegist AndAlso WSREC.ARinterlockP = "2")
        btnCommonForm.Visible = WSREC.UseCommonForm
        bBtn미비기록관리.SetVisible(WSREC.UseEMR)

        ' In the inpatient layout the same header boxes mean something else, so their captions and
        ' defaults change with ib.
        lab_Chojae.Text = If(ib, "구분", "초재진")
        lab_Consult.Text = If(ib, "협진", "적용")
        bBtn상급병실일괄미적용.SetVisible(ib)
        ' Inpatients get "*" here; outpatients start from the site's default.
        txt_Yewe.Text = If(ib, "*", WSREC.Yewe)
        txt_Gigan.Text = If(ib, "", myVal(WSREC.Gigan))
        com_ExamIndex.Enabled = Not ib
        chk_Gongdong.Enabled = ib
        btn_Consult.Visible = ib
        tabi_Jindan.Visible = ib
        tabi_Ward.Visible = ib
        tabi_Food.Visible = ib
        pnl_Sunap.Visible = Not ib OrElse WSREC.Setup110 = "Y"
        ' The chart and name boxes become read-only only for outpatients on a screen whose name
        ' ends in 진료실, when the site's Local setting is "M".
        Dim locked As Boolean = Not ib AndAlso UCase(Trim(WSREC.Local)) = "M" AndAlso Strings.Right(PGNAME, 3) = "진료실"
        txt_Chart.ReadOnly = locked
        txt_Suname.ReadOnly = locked
        bBtn외래마약향정출력.SetVisible(Weibgu = "2")
        bBtn투석마약향정출력.SetVisible(False)

        ' With JdIbLoad False the waiting list is not searched again. The order sheet and the tabs
        ' are redrawn either way.
        If JdIbLoad Then JdIbForm.mSearch()
        frmPrescription.SheetDisplay()
        ShowTabMainSubItems()
    End Sub

    Private Sub ShowTabMainSubItems()
        Dim ib As Boolean = frmCalendar.opt_Ib.Checked
        stabi_opHistory.Visible = WSREC.JuyoKwamok = "1"
        stabi_insulin.Visible = UCase(Strings.Left(WSREC.NewByEntry, 1)) = "Y"
        sTabi_Prescription.Visible = True
        sTabi_Jinryo_Image.Visible = True
        ' The vital-sign tab is shown only for inpatients, and only when the 바이탈사인분리 setting is
        ' off.
        sTabi_Vital.Visible = ib AndAlso Not SettingsBool.진료실_바이탈사인분리
        sTabi_Treatment.Visible = ib
        sTabi_TPRvb.Visible = ib
        sTabi_IOSheet.Visible = ib
        sTabi_PTresult.Visible = True
        stabi_정신치료내역.Visible = Val(WSREC.Setup191) = 3
        ' _isToosuk keeps the dialysis flag; the 투석실 progress-note tab follows it.
        _isToosuk = BaseListR.투석실.투석오더사용여부
        stabi_투석실경과기록.Visible = _isToosuk
        ' Hide_Tab runs after all the Visible settings above.
        tabMoving.Hide_Tab()
    End Sub

    Private Sub ControlsLoad()
        ' When no bounds were ever saved, ?.Count gives Nothing, the test is not True, and the
        ' window opens maximized.
        If mySet.EMRJinchal_ControlsSize?.Count > 0 Then
            ControlsSize_Load(Me, mySet.EMRJinchal_ControlsSize)
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ' Keeps the window's bounds for ControlsLoad; save writes them to the user settings.
    Private Sub Size_Record(save As Boolean)
        ' Only a Normal window is recorded, so a maximized or minimized one keeps the last saved
        ' bounds. They are kept as one string, e.g. "frmEMRJinchal|10|20|1200|800".
        If WindowState <> FormWindowState.Normal Then Exit Sub
        mySet.EMRJinchal_ControlsSize = New Specialized.StringCollection From {String.Join("|", Me.Name, Me.Left, Me.Top, Me.Width, Me.Height)}
        If save Then mySet.Save()
    End Sub

    ''' <summary>
    ''' Gives the screen empty visit records. JrSet calls this first, so a failed load never leaves
    ''' the previous patient's records behind.
    ''' </summary>
    Public Sub Clear_Data()
        JrRecord = New jrRecord
        JrRecord.Initialize()
        JnRecord = New jnRecord
        JnRecord.Initialize()
        ' ReDim (0) leaves one-element arrays, not empty ones.
        ReDim JcRecords(0)
        ReDim JsRecords(0)
        ReDim JyRecords(0)
        ItRecord.Initialize()
        WjtRecord.Initialize()
        careR.Initialize()
        GanhoRecord = New Methods.GanhoRec
    End Sub

    Public Sub Clear_IB()
        ' SETUP111 is read from client setup again on every clear.
        SETUP111 = modCommon.clientSetupRead("0002", "84")
        MaxJySequence = 0
        MaxJiSequence = 0
        SCHONGTO = 0
        SHAESU = 0
        ' Every header box and label is emptied, so no text from the previous patient stays on
        ' screen.
        For Each t As Control In {txt_Chart, txt_Suname, txt_Diagnosis, txt_FirstCC, txt_Jungsang, txt_Operation, txt_Opymd, txt_Pod,
                                  txt_SmartCheck, txt_Special, txt_tdbTime, txt_WardMemo, txt_Yewe, txt_Joje, txt_Ibymd, txt_HD,
                                  txt_Byungsil, txt_Kwamyung, lab_SexAge, lbl_Juso, lbl_Tel, lbl_Jumin, lbl_Jongbl, lbl_Piboname,
                                  lbl_LDRG, lblSagoYmd, lblHpTel, lbl_XrayNo, lbl_Saupmyung, lbl_Pno, lbl_Saupkiho, txtLDRGName}
            t.Text = ""
        Next
        txt_Suname.BackColor = Color.White
        txt_Special.Tag = Nothing
        com_Gongsang.SelectedIndex = -1
        com_Consult.SelectedIndex = -1
        ' com_InOut goes back to its first entry only when the list has entries.
        If com_InOut.Items.Count > 0 Then com_InOut.SelectedIndex = 0
        Call ChojaeSetting()
        For Each c In {chk_Duty, chk_Gongdong, chk_NotIbwon, chk_Pregnant, chk_Request, chk_Restrict, chk_SjHuhyu, chk_Stat, chkdiff,
                       chkPulv, chk투석, chk조제료미산정, chk감염X, chkPatientIndex}
            c.Checked = False
        Next
        ' The 차등 check applies to outpatients only.
        chkdiff.Visible = Trim(Weibgu) = "2"
        chk_Request.Visible = False
        tipInfo.RemoveAll()
        Text = PGNAME & "[" & UserRecord.ID & "] "

        Dim myymd As String = Format(Schedule, "yyyyMMdd")
        ' The update runs only for outpatients, on a JINSU screen, when Setup86 is "Y"; it uses
        ' the selected room and the screen's day.
        If Trim(Weibgu) = "2" And JINSU = True And Trim(UCase(WSREC.Setup86)) = "Y" Then
            jinryoIngUpdate(com_Jinchal.SelectedValue, myymd, "0", "", "", clsGoodoc, False)
        End If
        ' The Western rooms of the day, as FirstSetting lists them; the room picked stays picked.
        Methods.ComboSet_Jinchal(com_Jinchal, If(Trim(PJINCHAL) <> "", PJINCHAL, CStr(com_Jinchal.SelectedValue)), myymd, UserRecord)
        UserPatientBunryu1.Clear()
    End Sub

    Public Sub Clear_Sub()
        sTab_List.SelectedTabIndex = 0
        ' The main tab goes back to the tab the user fixed, if one is fixed, and otherwise to the
        ' first tab.
        stab_Main.SelectedTabIndex = If(tabFixing.isTabFixing, tabFixing.fixingTabIndex, 0)
        sTab_Jn.SelectedTabIndex = setting.Prop주요증상기본탭설정
        sTab_sp.SelectedTabIndex = 0
        ' Each sub-form drops its patient's contents.
        Clear_Sub_UC()
    End Sub

    Private Sub Clear_Sub_UC()
        frmCalendar.calClear()
        frmPrescription.mCancel()
        frmSkcodes.mCancel()
        frmHistory.mCancel()
        frmsprSunap.mCancel()
        frmDoctorRecord.mCancel()
        frmElapsedRecord.mCancel()
        frmChamgo.mCancel()
    End Sub

    ' A patient picked in the waiting list: load the visit, call the patient, then the first-visit chart.
    Public Sub mSearch(Optional Chart As String = "", Optional Yuhyung As String = "", Optional Jinchal As String = "",
                       Optional Ymd As String = "", Optional Chojae As String = "", Optional Gongsang As String = "", Optional Ibymd As String = "",
                       Optional jTime As String = "", Optional Yewe As String = "", Optional nDuty As String = "",
                       Optional examIndex As String = "", Optional ykAuto As Double = 0, Optional jdER As String = "",
                       Optional bohunGubun As String = "00", Optional Itauto As Integer = 0, Optional Chauto As Integer = 0,
                       Optional Suname As String = "", Optional ddTextReset As Boolean = False)
        ' The waiting list's values go to JrSet with seekTrue False; Itauto and Chauto are widened
        ' to Double.
        JrSet(Chart, Yuhyung, Jinchal, Ymd, Chojae, Gongsang, Ibymd, jTime, Yewe, nDuty, examIndex, ykAuto, jdER,
              bohunGubun, Itauto, Chauto, False, ddTextReset)
        ' The call goes out before the load's result is checked.
        TtsLibrary.CallTTS(Chart, Suname, Ymd, Yuhyung, Jinchal, True, clsGoodoc, True, setting.Prop수동음성호출)
        ' JrSet leaves txt_Chart empty when the load fails or no chart was given, so the steps
        ' below run only for an opened visit.
        If Trim(txt_Chart.Text) = "" Then
            txt_Chart.Focus()
            Exit Sub
        End If
        frmPrescription.LastFocus(frmPrescription.sprCb.Sheets("진료내역"), True)
        Methods.FirstChartAutoLoad(Me, UserRecord, JrRecord, ItRecord, PGNAME, EMRSignAuto)
    End Sub

    ' Opens a visit (the read of frmNewJinchal.JinryoRead), then the header and the sub-forms.
    Public Sub JrSet(Chart As String, Yuhyung As String, Jinchal As String, Ymd As String, Optional Chojae As String = "",
                     Optional Gongsang As String = "", Optional Ibymd As String = "", Optional jTime As String = "", Optional Yewe As String = "",
                     Optional nDuty As String = "", Optional examIndex As String = "", Optional ykAuto As Double = 0, Optional jdER As String = "",
                     Optional bohunGubun As String = "00", Optional Itauto As Double = 0, Optional Chauto As Double = 0,
                     Optional seekTrue As Boolean = False, Optional ddTextReset As Boolean = False)
        ' Clear_Data runs first, so a failed load leaves empty records. The JrReadFalse path then
        ' also clears the header and the sub-forms.
        Clear_Data()
        If Trim(Chart) = "" Then
            Msg("차트번호를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            txt_Chart.Focus()
            Exit Sub
        End If
        ' Without a day, the screen's Schedule day is used as yyyyMMdd; Mid(Ymd, 1, 6) then gives
        ' the yyyyMM of the month tables.
        If Ymd = "" Then Ymd = Format(Schedule, "yyyyMMdd")
        ' A refused read right or an unread patient stops the load before anything is shown.
        If Not cls열람.CanReading(UserRecord, Chart, Weibgu, Ymd) Then GoTo JrReadFalse
        If Not Methods.WjRead(WjtRecord, Chart, Yuhyung, Ymd) Then GoTo JrReadFalse
        ' Without a time, the current time is used as HHmm.
        If jTime = "" Then jTime = Format(DateTime.Now, "HHmm")

        Dim saup As String = ""
        ' The admission is read only when the screen is in inpatient mode; CInt rounds Itauto and
        ' Chauto.
        If Trim(Weibgu) = "1" Then Methods.ItRead(ItRecord, WjtRecord, CInt(Itauto), CInt(Chauto), Ibymd, Chart, Yuhyung, Ymd, False)
        If Trim(Jinchal) <> "" Then
            ' A reply starting with "N" is a refusal whose message starts at the second character.
            ' Otherwise characters 2–3 are the saup, e.g. "Y01" gives "01".
            Dim jaboyn As String = SaupRead(Jinchal, Ymd)
            If Mid$(jaboyn, 1, 1) = "N" Then Msg(Mid$(jaboyn, 2), MessageBoxButtons.OK, 1, "") : GoTo JrReadFalse
            saup = Mid$(jaboyn, 2, 2)
        Else
            ' Without a room, Methods.GetJinchal picks one, given the combo's room, the patient's
            ' room and the admission, and the month table of database DbName & saup.
            JinchalCheck3(CStr(com_Jinchal.SelectedValue), Ymd, saup, "", "0")
            Jinchal = Methods.GetJinchal(JRTABLE & Mid(Ymd, 1, 6), ItRecord, WjtRecord.Jinchal, Jinchal, CStr(com_Jinchal.SelectedValue), Chart, Weibgu, Yuhyung, Ymd, DbName & saup, False)
        End If
        ' Status, room/subject and chart-in-use checks: an "N…" message (text from the third character) stops the load.
        Dim checkMsg As String = PStatusData.GetCheckMsg(UserRecord, saup, Chart, Weibgu, Ymd, ItRecord.Ibymd)
        ' A "U" message is only shown, and the load goes on.
        If Strings.Left(checkMsg, 1) = "U" Then Msg(Mid(checkMsg, 3), MessageBoxButtons.OK, 1, "")
        Dim kwamok As String = Nothing
        Dim result As String = checkMsg
        ' The checks run in a chain, and any non-empty result stops the load. An "N" result from
        ' GetCheckMsg is kept; otherwise SaupKwamokCheck decides, and only when it returns "" does
        ' ChartUsingCheck run.
        If Strings.Left(result, 1) <> "N" Then result = Methods.SaupKwamokCheck(saup, kwamok, Jinchal, Ymd, CStr(com_Jinchal.SelectedValue))
        If result = "" Then
            ' Without a type, the patient's own insurance type is used.
            If Yuhyung = "" Then Yuhyung = Trim(WjtRecord.Yuhyung)
            result = Methods.ChartUsingCheck(saup, Chart, WjtRecord.Suname, Weibgu, Yuhyung, Jinchal, Ymd, UserRecord.ID)
        End If
        If result <> "" Then
            If Trim(Mid(result, 3)) <> "" Then Msg(Mid(result, 3), MessageBoxButtons.OK, 1, "")
            GoTo JrReadFalse
        End If

        modDataSeek.jinryoTableCheck(FromEntry, saup, Ymd, False, Chart)
        ' KBYS is passed on later to frmPrescription.mSearch.
        KBYS = Methods.KibonRead(saup, Ymd, Yuhyung, False)
        txt_Special.Text = Trim(WjtRecord.Chamgo)
        ' The note's fonts come from its RTF when it reads back as the note (Mono's RichTextBox writes Hangul into it as bytes it cannot read back).
        If WjtRecord.Rtf <> "" Then txt_Special.Rtf = WjtRecord.Rtf
        Methods.RtfCheck(txt_Special, WjtRecord.Chamgo)
        ' The Tag keeps the note's log number; SaveRtn gives it to clsWj.CheckChamgoChanged to
        ' tell whether the note changed.
        txt_Special.Tag = clsWj.GetData_Log(Chart, New String() {"wj_logauto"}).logAuto
        result = Methods.Message4Check(careR, WjtRecord, Yuhyung, Weibgu, Ymd, saup, Chart, Jinchal)
        ' Only a reply starting with "N" or "n" stops the load.
        If UCase(Strings.Left(result, 1)) = "N" Then Msg(Mid(result, 3), MessageBoxButtons.OK, 1, "") : GoTo JrReadFalse

        Dim gyobuTable As String = KBTABLE & Mid(Ymd, 1, 6)
        ' When the visit exists, its 교부 list, jn and jc records are read from their month tables.
        ' With no visit and no 예외 value, the 교부 box gets one entry "max:0", e.g. a maximum of 3
        ' gives "3:0".
        If Methods.JRStructRead(JrRecord, JnRecord, WjtRecord, ItRecord, JRTABLE, DbName, saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd, bohunGubun, kwamok, Chojae, jTime, Gongsang, Yewe, nDuty, ykAuto, UserRecord.ID, examIndex, jdER, txt_tdbTime.Text, Nothing, Nothing, Nothing, False) Then
            Methods.GyobuQuery(JrRecord, DbName, gyobuTable, txt_Gigan, com_Gyobu)
            Methods.JnStructRead(JnRecord, JrRecord, WjtRecord, DbName, JNTABLE & Mid(Ymd, 1, 6))
            Methods.JcStructRead(JcRecords, JrRecord, DbName, JCTABLE & Mid(Ymd, 1, 6), frmChamgo, frmPrescription, txt_Joje, txt_Jungsang, False)
        ElseIf Trim(JrRecord.Yewe) = "" Then
            Dim maxGyobu As Integer = modDataSeek.MaxGyobuQuery(DbName, gyobuTable, saup, Ymd)
            com_Gyobu.Items.Clear()
            com_Gyobu.Items.Add(maxGyobu & ":0")
            com_Gyobu.Text = maxGyobu & ":0"
        End If

        txt_Chart.Text = JrRecord.Chart
        txt_Suname.Text = JrRecord.Suname
        lab_SexAge.Text = JrRecord.Sex & "/" & JrRecord.Age
        com_Yuhyung.SelectedValue = Trim(JrRecord.Yuhyung)
        com_Chojae.SelectedValue = JrRecord.Chojae & ""
        com_Jinchal.SelectedValue = JrRecord.Jinchal
        lbl_Juso.Text = WjtRecord.juso
        ' The resident number shows only its first seven characters, e.g. "1234567…" gives
        ' "123456-7******".
        lbl_Jumin.Text = sFormat(Mid(WjtRecord.Jumin, 1, 7), "000000-0") & "******"
        lblHpTel.Text = WjtRecord.hpTel
        lbl_Piboname.Text = WjtRecord.Piboname
        lbl_Saupmyung.Text = WjtRecord.Saupmyung
        lbl_Saupkiho.Text = WjtRecord.SaupKiho
        lblSagoYmd.Text = WjtRecord.Sagoymd
        lbl_Jongbl.Text = JrRecord.Jongbl
        chkPulv.Checked = JrRecord.Pulv = "1"
        ' The header's flags as saved with the visit (as frmNewJinchal's InjukSetting).
        com_InOut.SelectedValue = JrRecord.Jr1 & ""
        chk_Pregnant.Checked = Trim(JrRecord.Gongje) = "1"
        chk_NotIbwon.Checked = JrRecord.Toyak = 1
        chkdiff.Checked = Trim(JrRecord.disNumber) = "1"
        chk_Restrict.Checked = Trim(JrRecord.Etc13) = "1"
        chk조제료미산정.Checked = JrRecord.jojeNotCalculate = "1"
        UserPatientBunryu1.ChartLoad(JrRecord.Chart)

        ' The result tells frmPrescription.mSearch whether to use the earlier visit's text.
        Dim prevJinratextUse As Boolean = Methods.prevJinryoAdd(frmPrescription, JrRecord, False)
        frmCalendar.CalSet(JrRecord.Saup, JrRecord.Weibgu, JrRecord.Chart, JrRecord.Yuhyung, JrRecord.Jinchal, "")
        Methods.sjcRead(JrRecord.Ymd, JrRecord.Chart, txt_FirstCC, txt_WardMemo, HANBANG)
        frmSkcodes.mSearch(Ymd)
        frmSkcodes.KcRead()
        frmHistory.mSearch(New ComPublicMSearchArgs() With {.Ymd = Ymd, .FormClear = True,
                           .HistoryAfterNow = setting.cmbHistorySet.SelectedIndex, .DdTextReset = ddTextReset})
        frmPrescription.mSearch(JrRecord, KBYS, Ymd, ItRecord.Ibymd, "", prevJinratextUse)
        ' The fee is calculated again once the orders are loaded.
        Read_JinryoGaesan(True)
        frmPrescription.LastFocus(Nothing, False)
        Exit Sub
' On any failed check, the header and the sub-forms are cleared; the records were already emptied
' at the start.
JrReadFalse:
        Clear_IB()
        Clear_Sub()
    End Sub

    ' The patient search of the chart and name boxes (Keys.V, 4): wj patients by chart or name; one match opens, several are listed.
    Private Sub hotkey(key As Keys, kind As Integer, field As String, text As String)
        ' An empty result, when nothing is picked or found, returns the focus to the chart box.
        Dim chart As String = PatientSeek.PickChart(Me, field, text)
        If chart = "" Then txt_Chart.Focus() : Exit Sub
        ChartCheck(chart)
    End Sub

    ' 입원환자 복약지도 정보 (ClinicMenu's patientMedicineGuide): the guide's query for the patient's drugs, opened through the product's modules.
    Public Sub PatientMedicineGuide()
        Dim medCount As Integer, tmedCount As Integer, tmedInfo As String = ""
        Dim medInfo As String = patientMedicineSeek(medCount, tmedInfo, tmedCount)
        ShowModule("입원환자 복약지도 정보", patientInfoSeek(medCount, medInfo))
    End Sub

    ' FirstSetting's passed orders are saved through the screen's save.
    Private Function saveClicked(EMRCertTrue As Boolean) As Boolean
        ' The 저장 and 재저장 buttons always save with SaveGubun 1.
        Return SaveRtn(1, EMRCertTrue)
    End Function

    ' The EMR chart by client setup 0002/120: the viewer, the form list, or the tablet.
    Private Sub EMRNewChartShow(ctAuto As Double)
        jMod.Forms.Show_EMRViewerLoad(Nothing, True, JrRecord.Weibgu)
    End Sub
    Private Sub EMRFormChartShow()
        Call New JinModule.FormsLib.EMRForm(Me).Show_FormList()
    End Sub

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
        jMod.SaveRtn.RunPrecheck(1, False, True, txt_SmartCheck, AddressOf Read_JinryoGaesan)
    End Sub
    ''' <summary>
    ''' The modules DLL is loaded by reflection. Without a patient argument, the open chart is
    ''' passed.
    ''' </summary>
    Private Sub ShowModule(screenName As String, Optional patient As Object = Nothing)
        DllReflection("cspModules.dll", "clsModules").Show(screenName, UserRecord, If(patient, JrRecord.Chart))
    End Sub

    ' The visit save (port of frmNewHJinchal.SaveRtn): rights, header checks, diagnoses, status, e-sign, then the orders through frmPrescription.JrSave.
    Public Function SaveRtn(ByVal SaveGubun As Integer, Optional ByVal EMRCertTrue As Boolean = False) As Boolean Implements IPublicMain.SaveRtn
        Dim WereToIbwon As Boolean
        ' Despite its name, dbHisTable holds the save day as yyyyMMdd; the checks and the save
        ' take it as their day.
        Dim dbHisTable As String = Format(Schedule, "yyyyMMdd")
        Dim ibGubun As String = IIf(frmCalendar.opt_Ib.Checked, "1", "2")
        ' Saving blocks a second save while one runs: the second call returns False. Both the
        ' success path and ErrorExit reset it.
        If Not Saving Then Saving = True Else Return False

        If Trim(UserRecord.aInsert) <> "1" Then
            Msg(UserRecord.Name & "님은 `입력`권한이 없습니다.!!" + vbCrLf + vbCrLf + "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            GoTo ErrorExit
        End If
        ' 입원으로저장 (SaveGubun 3) is refused when the screen is in inpatient mode.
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
        JrRecord.Chojae = com_Chojae.SelectedValue
        ' The 초재진 code must be a digit from "1" to "9" or one of A–E; e.g. "C" passes and "0"
        ' fails.
        If Trim(JrRecord.Chojae) = "" OrElse Not ((Trim(JrRecord.Chojae) >= "1" And Trim(JrRecord.Chojae) <= "9") Or "ABCDE".Contains(Trim(JrRecord.Chojae))) Then
            Msg("초재진을 확인하세요.!!" + vbCrLf + "저장되지 않았습니다.!", MessageBoxButtons.OK, 1, "")
            com_Chojae.Focus()
            GoTo ErrorExit
        End If

        Dim WjChamgoIndex = clsWj.CheckChamgoChanged(JrRecord.Chart, Val(txt_Special.Tag), txt_Special.Text)
        ' Only results 1 and 2 let the save continue; the value is passed on in JrSaveDto.
        If Not (WjChamgoIndex = 1 Or WjChamgoIndex = 2) Then GoTo ErrorExit

        ' A save as admission forces 초재진 "1". It falls back to a plain save (1) unless the
        ' 이전입원으로저장 setting is on.
        If Trim(SaveGubun) = "3" Then
            JrRecord.Chojae = "1"
            WereToIbwon = True
            If Not BaseListR.진료실.이전입원으로저장 Then SaveGubun = 1
        End If

        Dim Jinchal As String = com_Jinchal.SelectedValue
        ' daegiYn is False only for an outpatient whose waiting-list tab is tagged "완료"; otherwise
        ' it is True.
        Dim daegiYn As Boolean = IIf(ibGubun = "2" And Trim(CType(JdIbForm.Tab_Main.SelectedTab.Tag, String)) = "완료", False, True)
        ' The header's flags, time, room and subject go into the record (jrRecordSetting).
        Dim gigan As Integer
        If Not jrRecordSetting(JrRecord, dbHisTable, Jinchal, gigan, SaveGubun, daegiYn) Then GoTo ErrorExit
        ' The save needs at least one diagnosis, and the first one (index 1) must be usable as the
        ' main diagnosis.
        If Not frmSkcodes.SkExists(dbHisTable, JrRecord.Yuhyung, ibGubun, JsRecords) OrElse clsSk.주상병사용불가([get](JsRecords, 1).skCode) Then GoTo ErrorExit

        Dim chkMsg As String = PStatusData.GetCheckMsg(UserRecord, JrRecord.Saup, JrRecord.Chart, ibGubun, dbHisTable, ItRecord.Ibymd)
        ' Here any check message stops the save, where JrSet lets a "U" message through.
        If chkMsg <> "" Then Msg(Mid(chkMsg, 3), MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
        Call jMod.SaveRtn.SetJr1(com_InOut, JrRecord)
        JrRecord.Jr2 = com_Consult.SelectedValue

        JrRecord.signFile = ""
        ' With EMRSIGN 1 a signature is requested now; with 2 the stored sign file is used and
        ' EMRSignAuto must be non-zero; with any other value no signature is needed.
        Select Case EMRSIGN
            Case 1
                If EMRSignRequest(UserRecord, JrRecord.signFile, PGNAME, JrRecord.Ymd, PJINCHAL, EMRSignAuto, EMRDocSignAuto) = False Then Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
            Case 2
                JrRecord.signFile = EMRSignFile
                If Val(EMRSignAuto) = 0 Then Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") : GoTo ErrorExit
        End Select
        ' On screens whose name ends in 진료실, the user's certificate permission is also required.
        If Strings.Right(PGNAME, 3) = "진료실" Then If Not clsCert.Permission(UserRecord) Then GoTo ErrorExit

        Call jMod.SaveRtn.SetJr2(dbHisTable, Jinchal, JrRecord)
        If jMod.CheckJinryoRequest AndAlso chk_Request.Checked Then Call jMod.SetJr13()
        Call jMod.Forms.Show_WDrg()
        Call jMod.Forms.ShowNonConfront()
        frmPrescription.LastFocus(Nothing, False)
        ' Inpatient PRN orders (sheet "PRN") go to odr.
        If ibGubun = "1" Then
            Dim prnR() As prnRecord = Nothing
            If prnSpreadToType(prnR, "PRN", JrRecord.Saup, JrRecord.Chart, ItRecord.Ibymd, dbHisTable) Then prnSave(dbHisTable, prnR)
        End If
        ' Only a successful JinryoSave resets Saving and opens the payment step; a failure falls
        ' through to ErrorExit.
        If JinryoSave(New JrSaveDto With {.Js = JsRecords, .Ymd = dbHisTable, .Jinchal = Jinchal, .SaveGubun = SaveGubun,
                      .DaegiYn = daegiYn, .WjChamgoIndex = WjChamgoIndex, .WereToIbwon = WereToIbwon}) Then
            Saving = False
            jMod.Forms.Show_Sunap(JrRecord, dbHisTable, daegiYn, SaveGubun)
            Return True
        End If
ErrorExit:
        Saving = False
        Return False
    End Function

    Public Function JinryoSave(ByVal dto As JrSaveDto) As Boolean
        ' The result is JrSave's. The chief complaint, the patient classes and the history are
        ' saved after it, whatever that result.
        JinryoSave = frmPrescription.JrSave(Nothing, Nothing, Nothing, JrRecord, dto)
        Call New JinModule.SaveLib(Me).Jujung(Trim(txt_FirstCC.Text), txt_FirstCC.Rtf)
        ' Classes are saved only on screens whose name ends in 진료실 or 수납등록.
        If Strings.Right(PGNAME, 3) = "진료실" OrElse Strings.Right(PGNAME, 4) = "수납등록" Then
            UserPatientBunryu1.Save(JrRecord.Chart)
        End If
        frmPrescription.AllHistorySave()
    End Function
End Class
