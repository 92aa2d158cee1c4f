' Loads a patient visit into this clinic main form and lays the form out for the current mode.
' Main_Display sets visibility, captions and editability from WSREC settings, PGNAME, the current
' user and the calendar's opt_Ib option. Read_IB and Read_CalDB gather the chart, Yuhyung and
' Jinchal keys and pass them to mSearch. mSearch calls JrSet, then announces the patient,
' refreshes the separate vital-sign form and runs the automatic chart load. JrSet checks reading
' permission, validates the visit through SaupRead and JinryoRead, then refills the sub-forms from
' _mainRecord, _treatmentRecord and _workRecord and runs the charge calculation.
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports ComPublic
Imports ComPublic.Prescription.Models
Imports cspRefInterface
Imports DevComponents.DotNetBar
Imports DevExpressLib.BarButtonItemL.Extensions

Partial Public Class frmNewHJinchal
    Inherits OfficeForm
    Implements INewJinchal, IPublicMain, IPublicMainJin

    ''' <summary>
    ''' 진료실 메인 Resize 실행 루틴
    ''' </summary>
    Public Sub Main_Display(Optional JdIbLoad As Boolean = True) Implements IPublicMain.Main_Display
        ' Runs before anything reads Weibgu, such as the btnHerbs check below, so those checks see
        ' the recomputed value.
        jMod.SetWeibgu(Nothing) '외래,입원 설정값을 새로계산..

        ' The flag is read from section "0002", key "110" of suclient.ini; only a case-insensitive
        ' "Y" shows the PACS button.
        Dim t2 As String = IniFile_Read(BasePath & "\suclient.ini", "0002", "110")

        bBtn입원으로저장.SetVisible(jMod.IsJinryo)
        btnTop_Pacs.Visible = UCase(t2) = "Y"
        btnTop_차트.Text = If(Strings.Right(PGNAME, 4) = "수납등록", "양방", "차트")

        btnHerbs.Visible = BaseListR.첩약건보.사용 AndAlso Weibgu = "2"
        bBtn진료수정이력조회.SetVisible(UCase(WSREC.Setup30) = "Y")
        bBtn일괄전자서명.SetVisible(UCase(WSREC.Setup30) = "Y")
        bBtn전자서명내역조회.SetVisible(UCase(WSREC.Setup30) = "Y")

        btnTop_당직일지.Visible = Strings.Right(PGNAME, 3) = "진료실" AndAlso _currentUser.Bu = "06"
        btnTop_당직인계사항입력.Visible = btnTop_당직일지.Visible

        ' The calendar's opt_Ib check switches the whole layout: labels, tabs, the Yewe text and
        ' which controls are enabled.
        Dim calIpNbool As Boolean = frmCalendar.opt_Ib.Checked

        txt_Yewe.Text = If(calIpNbool, "*", WSREC.Yewe)
        txt_Jungsang.ReadOnly = UCase(WSREC.Setup60) <> "Y"

        lblTop_초재진.Text = If(calIpNbool, "입원구분", "초재진")
        lblTop_적용.Text = If(calIpNbool, "협진", "적용")

        btnTop_Consult.Visible = calIpNbool
        btnTop_서식관리.Visible = calIpNbool AndAlso WSREC.Setup153 = "Y"
        bBtn입원환자약정수납.SetVisible(JINSU = False And UCase(WSREC.Setup199) = "Y" And UCase(WSREC.Setup153) = "Y")
        btnTop_공통서식.Visible = WSREC.UseCommonForm

        ' AndAlso binds tighter than OrElse, so the panel shows in every non-opt_Ib case and, when
        ' opt_Ib is checked, only if Setup110 is "Y".
        pnl_Sunap.Visible = calIpNbool = False OrElse calIpNbool AndAlso WSREC.Setup110 = "Y"
        com_ExamIndex.Enabled = calIpNbool = False
        tabi_진단.Visible = calIpNbool
        tabi_Ward.Visible = calIpNbool
        tabi_Food.Visible = calIpNbool
        chk_Gongdong.Enabled = calIpNbool

        ' With opt_Ib checked, chart and name stay editable; otherwise they are read-only only for
        ' a Local "M" workstation running a 진료실 program. Only the last branch also re-enables the
        ' two boxes.
        If calIpNbool = True Then
            txt_Chart.ReadOnly = False
            txt_Suname.ReadOnly = False

        ElseIf UCase(Trim(WSREC.Local)) = "M" And Strings.Right(PGNAME, 3) = "진료실" Then
            txt_Chart.ReadOnly = True
            txt_Suname.ReadOnly = True
        Else
            txt_Chart.ReadOnly = False
            txt_Suname.ReadOnly = False
            txt_Chart.Enabled = True
            txt_Suname.Enabled = True
        End If

        Dim Bln As Boolean = (WSREC.Setup153 = "Y")
        btnTop_EMR뷰어.Visible = Bln
        ' Assigned again after Bln is computed, so this line decides the final state, with the
        ' same rule as the earlier assignment.
        btnTop_서식관리.Visible = calIpNbool AndAlso Bln

        ' All three must hold: the program is exactly 한방수납등록, reading control is on, and the
        ' user's ReadingAuth is "9".
        Dim blnReadingAuth As Boolean = (PGNAME = "한방수납등록") AndAlso WSREC.UseReading AndAlso _currentUser.ReadingAuth = "9"
        btnTop_열람관리.ShowSubItems = blnReadingAuth

        btnTop_첩약처방.Visible = IIf(Strings.Right(PGNAME, 3) = "진료실", True, False)

        bBtn미비기록관리.SetVisible(WSREC.UseEMR = True)
        ' Refreshes the patient list only when asked; callers pass False to redraw without
        ' searching again.
        If JdIbLoad Then _formJdIb.mSearch()
        frmPrescription.SheetDisplay()
        ShowTabMainSubItems()
    End Sub
    ''' <summary>
    ''' 일반적인 DB를 조회 후 처방 및 접수 입자 조회
    ''' </summary>
    ''' <param name="jdR"></param>
    Public Sub Read_IB(jdR As ComPublic.JdIbRecord) Implements IPublicMainJin.Read_IB
        ' The visit date always comes from Schedule, not from the record.
        Dim Ymd As String = Format(Schedule, "yyyyMMdd")
        Dim Duty As String = ""

        Dim erliDbChong As String = ""
        Dim jdTime As String = ""
        Dim jdChoja As String = ""

        Clear_All()
        If SettingsBool.진료실_약수가검색초기화 Then
            frmYscode.YsInit()
        End If

        txt_Chart.Text = jdR.Chart
        txt_SexAge.Text = jdR.Sex & "/" & jdR.Nai

        ' Kwase "1" both ticks the duty box and forwards Duty "1" into the search.
        If jdR.Kwase = "1" Then
            chk_Duty.Checked = True
            Duty = "1"
        End If

        ' Time, Chojae and ER are taken only when opt_Ib is unchecked; otherwise they stay empty
        ' and mSearch receives blanks.
        If frmCalendar.opt_Ib.Checked = False Then
            txt_tdbTime.Text = jdR.Time
            jdTime = jdR.Time

            ' Compared with Nothing, an empty Chojae counts as missing, so the combo keeps its
            ' selection, while jdChoja still receives the empty value.
            If jdR.Chojae <> Nothing Then com_Chojae.SelectedValue = jdR.Chojae
            jdChoja = jdR.Chojae

            erliDbChong = jdR.ER
            chk_Stat.Checked = (erliDbChong = "Y")
        End If

        ' Positional arguments: Yewe, examIndex and Suname are empty, ykAuto is 0 and bohunGubun
        ' is "00".
        mSearch(jdR.Chart, jdR.Yuhyung, jdR.Jinchal, Ymd, jdChoja, jdR.Gongsang, jdR.Ibymd, jdTime, "", Duty,
                    "", 0, erliDbChong, "00", jdR.itAuto, jdR.ichAuto, "", jdR.ddTextReset)
    End Sub
    ''' <summary>
    ''' 차트 리스트의 DB 를 조회 후 처방 및 접수 입자 조회
    ''' </summary>
    Public Sub Read_CalDB() Implements IPublicMainJin.Read_CalDB
        ' Read before Clear_Sub and Clear_Data run, so the search uses the values shown before the
        ' clears.
        Dim Chart As String = txt_Chart.Text
        Dim Yuhyung As String = CStr(com_Yuhyung.SelectedValue)
        Dim Jinchal As String = CStr(com_Jinchal.SelectedValue)

        Clear_Sub()

        Clear_Data()
        mSearch(Chart, Yuhyung, Jinchal, Format(Schedule, "yyyyMMdd"),,,,,,,,,,,,,, False)

        frmPrescription.LastFocus(Nothing, True)
    End Sub
    ''' <summary>
    ''' 진료실 경과지시 및 경과기록지 작성 체크(작성중이면 저장유도)
    ''' </summary>
    Public Function DoctorRecord_WrittingCheck(Optional Gubun As String = "") As Boolean Implements IPublicMainJin.DoctorRecord_WrittingCheck
        ' An empty or omitted Gubun compares equal to Nothing, so the selected progress tab picks
        ' A or B. Any other tab returns False.
        If Gubun = Nothing Then
            Dim ActiveTab As String = sTab_DoctorRecords.SelectedTab.Name

            If ActiveTab = stabi_ProgressA.Name Then
                Gubun = "A"
            ElseIf ActiveTab = stabi_ProgressB.Name Then
                Gubun = "B"
            End If
        End If

        If Not (Gubun = "A" Or Gubun = "B") Then Return False

        Dim jrForm As ComPublic.frmDoctorRecords = Nothing
        Dim recordTitle As String = Nothing
        Select Case Gubun
            Case "A"
                jrForm = frmElapsedRecord
                recordTitle = "경과기록지"
            Case "B"
                jrForm = frmDoctorRecord
                recordTitle = "의사지시기록지"
        End Select

        ' Returns False without saving in 수납등록 programs, when the record has no unsaved text, or
        ' when the user answers No; that last case also discards the edits.
        If Strings.Right(PGNAME, 4) = "수납등록" Then
            Return False
        ElseIf jrForm.IsTextChanged = False Then
            Return False
        ElseIf SettingsBool.진료실_경과기록자동저장 = False AndAlso Msg("작성중인 " & recordTitle & "가 존재 합니다." & vbCrLf & vbCrLf & "저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            jrForm.mCancel()
            Return False
        End If

        ' Save, then mCancel to reset the editor. True tells the caller a record was actually
        ' saved.
        jrForm.mSave(_mainRecord, False)
        jrForm.mCancel()

        Return True
    End Function
    ''' <summary>
    ''' 진료실 초재진
    ''' </summary>
    Public Sub ChojaeSetting() Implements IPublicMainJin.ChojaeSetting
        jMod.Combo.SetChojae(com_Chojae)
    End Sub
    ''' <summary>
    ''' 진료실 진료계산
    ''' </summary>
    Public Sub Read_JinryoGaesan(Optional SdCheck As Boolean = False, Optional preCheckStart As Boolean = False, Optional ByRef preCheckMessage As String = "") Implements IPublicMain.Read_JinryoGaesan
        ' With Weibgu "1", the calculation runs only when Setup110 is "Y". This is the same flag
        ' that keeps pnl_Sunap visible in opt_Ib mode.
        If WSREC.Setup110 <> "Y" And Weibgu = "1" Then Exit Sub
        frmsprSunap.JinryoGaesan(_mainRecord, _exRecords, _symptomRecords, careR, _treatmentRecord, _workRecord, SdCheck, False, "")
    End Sub

    Public Sub mSearch(Optional Chart As String = "", Optional Yuhyung As String = "", Optional Jinchal As String = "",
                       Optional Ymd As String = "", Optional Chojae As String = "",
                       Optional Gongsang As String = "", Optional Ibymd As String = "",
                       Optional jTime As String = "", Optional Yewe As String = "", Optional nDuty As String = "",
                       Optional examIndex As String = "", Optional ykAuto As Double = 0, Optional jdER As String = "",
                       Optional bohunGubun As String = "00", Optional Itauto As Integer = 0, Optional Chauto As Integer = 0,
                       Optional Suname As String = "", Optional ddTextReset As Boolean = False)

        '수신자 설정
        Dim jrTab As Integer = _formJdIb.Tab_Main.SelectedTabIndex
        ' JrSet always receives seekTrue False from here. It may clear txt_Chart when the visit is
        ' rejected, which the check below relies on.
        JrSet(Chart, Yuhyung, Jinchal, Ymd, Chojae, Gongsang, Ibymd, jTime, Yewe, nDuty, examIndex, ykAuto, jdER,
                  bohunGubun, Itauto, Chauto, False, ddTextReset)
        '수신번호 및 이름 음성출력
        tts.CallTTS(Chart, Suname, Ymd, Yuhyung, Jinchal, True, clsGoodoc, True, setting.Prop수동음성호출)

        ' An empty chart after JrSet means loading failed or was refused, so the vital form and
        ' auto-load steps are skipped.
        If Trim(txt_Chart.Text) = "" Then
            txt_Chart.Focus()
            Exit Sub
        End If

        If SettingsBool.진료실_바이탈사인분리 Then
            ' The open form is found by name, so at most one separate vital form is reused across
            ' patient changes.
            Dim existForm As Form = System.Windows.Forms.Application.OpenForms.Item("frmSeperateVital")

            If existForm Is Nothing Then
                Dim frm As New frmSeperateVital With {
                    .mUsrR = Me._currentUser,
                    .EMRSign = Me.EMRSIGN,
                    .EMRSignAuto = Me.EMRSignAuto,
                    .TopMost = True
                }

                ' A new form is shown before HistoryClear, Environment_Setting and History run, in
                ' the same order used for an already-open form.
                frm.Show()
                frm.HistoryClear()
                With _mainRecord
                    Call frm.Environment_Setting(_currentUser, EMRSIGN, EMRSignAuto,
                                                 .Saup, .Ymd, .Chart, .Suname, .Yuhyung,
                                                 .Jinchal, _treatmentRecord.It10, _treatmentRecord.Bscode, CStr(.Age),
                                                 .Sex, PGNAME)

                End With
                frm.History(_mainRecord.Ymd, False)
            Else
                With _mainRecord
                    Dim vitalForm As frmSeperateVital = existForm

                    vitalForm.HistoryClear()

                    Call vitalForm.Environment_Setting(_currentUser, EMRSIGN, EMRSignAuto,
                                                 .Saup, .Ymd, .Chart, .Suname, .Yuhyung,
                                                 .Jinchal, _treatmentRecord.It10, _treatmentRecord.Bscode, CStr(.Age),
                                                 .Sex, PGNAME)
                    vitalForm.History(_mainRecord.Ymd, False)
                End With
            End If


        End If

        ' Focus goes to the 진료내역 sheet once the vital form has been set up.
        frmPrescription.LastFocus(frmPrescription.sprCb.Sheets("진료내역"), True)

        Methods.퇴원예정환자체크(_mainRecord.Ymd, _mainRecord.Chart, _mainRecord.Weibgu, _treatmentRecord.Ibymd)

        Methods.FirstChartAutoLoad(Me, _currentUser, _mainRecord, _treatmentRecord, PGNAME, EMRSignAuto)

    End Sub
    Public Sub JrSet(Chart As String, Yuhyung As String, Jinchal As String, Ymd As String, Optional Chojae As String = "",
                     Optional Gongsang As String = "", Optional Ibymd As String = "", Optional jTime As String = "", Optional Yewe As String = "",
                     Optional nDuty As String = "", Optional examIndex As String = "", Optional ykAuto As Double = 0, Optional jdER As String = "",
                     Optional bohunGubun As String = "00", Optional Itauto As Double = 0, Optional Chauto As Double = 0,
                     Optional seekTrue As Boolean = False, Optional ddTextReset As Boolean = False)
        '''<summary>JR Record를 수신자로 설정</summary>
        '''<param name="jTime">접수, 접수시간</param>
        '''<param name="jdER">응급</param>
        '''<param name="bohunGubun">보훈</param>

        Dim JInsaro As String = ""
        Dim jaboyn As String = ""
        Dim KameraYn As String = ""

        ' Shows the wait message and freezes repainting of the form. Every normal exit reaches one
        ' of the two Invoke(False) calls, which hide the message and release the freeze.
        Dim ShowWait As New BoolAction(Of Boolean)(Sub(bl As Boolean)
                                                       If bl = True Then
                                                           WaitControl.Show("조회 중입니다.")
                                                           LockWindowUpdate(Me.Handle)
                                                       Else
                                                           WaitControl.Hide()
                                                           LockWindowUpdate(IntPtr.Zero)
                                                       End If
                                                   End Sub)
        ShowWait.Invoke(True)
        Clear_Data()

        ' A blank chart warns and falls through to JrReadFalse, which clears the form and hides
        ' the wait message.
        If Trim(Chart) = "" Then
            Msg("차트번호를 확인하세요.!!!", MessageBoxButtons.OK, 1, "")
            txt_Chart.Focus()
        Else
            Dim jinchalTemp As String

            If PGNAME = "한방처방등록" Then
                Dim ibwonGubun As String = ""
                clsIt.IbwonExists(Chart, Ymd, Ibymd, ibwonGubun)
                Dim mTeymd As String = clsIt.TeymdSeek(Chart, Ibymd)
                ' Left six characters of the TeymdSeek result plus "31" give the last possible day
                ' of that month. A later Ymd without reading rights leaves the empty branch and
                ' falls out to JrReadFalse; every other case jumps into the load below.
                If Ymd > Strings.Left(mTeymd, 6) & "31" AndAlso cls열람.CanReading(_currentUser, Chart, Weibgu, Ymd) = False Then
                Else
                    GoTo JrReadTrue
                End If
            Else
                If cls열람.CanReading(_currentUser, Chart, Weibgu, Ymd) Then
JrReadTrue:
                    ' All three must succeed: the patient exists, CheckYuhyungList passes and sets
                    ' KameraYn, and WjRead fills _workRecord.
                    If WjData.GetModel(Chart, " * ", Nothing, False).hasData AndAlso jMod.Forms.CheckYuhyungList(Chart, Ymd, Yuhyung, KameraYn) AndAlso Methods.WjRead(_workRecord, Chart, Yuhyung, Ymd) Then
                        jinchalTemp = Jinchal

                        If Trim(jinchalTemp) <> "" Then
                            ' String comparison: a JinchalKwamokSeek result below "80" swaps in
                            ' the combo's Jinchal and blanks the passed one.
                            If JinchalKwamokSeek(jinchalTemp, Ymd) < "80" Or Trim(jinchalTemp) = "" Then
                                jinchalTemp = CStr(com_Jinchal.SelectedValue)
                                Jinchal = ""
                            End If

                            ' A leading "N" is a refusal whose message starts at character 2.
                            ' Otherwise characters 2 and 3 become JInsaro; for "Y12…", JInsaro is
                            ' "12".
                            jaboyn = SaupRead(jinchalTemp, Ymd)
                            If Mid$(jaboyn, 1, 1) = "N" Then
                                Msg(Mid$(jaboyn, 2), MessageBoxButtons.OK, 1, "")
                                GoTo JrReadFalse
                            End If
                            JInsaro = Mid$(jaboyn, 2, 2)
                        End If

                        If Ymd = "" Then Ymd = Format(Schedule, "yyyyMMdd")
                        If Ymd >= "20070801" Then NotReadingLoad(JInsaro, Ymd)

                        If jTime = "" Then
                            jTime = GetOnlyNumber(txt_tdbTime.Text)
                            ' Fewer than four digits typed, for example "93", falls back to the
                            ' current HHmm.
                            If jTime?.Length < 4 Then jTime = Format(DateTime.Now, "HHmm")
                        End If

                        jaboyn = JinryoRead(JInsaro, Weibgu, Chart, Ibymd, Yuhyung, jinchalTemp, Ymd, Chojae, Gongsang,
                                            jTime, Yewe, KameraYn, nDuty, examIndex, ykAuto, jdER, bohunGubun, Itauto, Chauto, seekTrue)

                        ' For a user with Bu "06" and a result starting with "P", StackPanel1 and
                        ' tab_특이 are disabled while loading continues.
                        If _currentUser.Bu = "06" AndAlso UCase(Strings.Left(jaboyn, 1)) = "P" Then
                            If UCase(Mid$(jaboyn, 1, 1)) <> "" Then
                                If Trim(Mid$(jaboyn, 1, 1)) = "N" Then
                                    If Trim(Mid$(jaboyn, 3)) <> "" Then
                                        Msg(Mid$(jaboyn, 3), MessageBoxButtons.OK, 1, "")
                                    End If
                                End If

                                StackPanel1.Enabled = False
                                tab_특이.Enabled = False
                            Else
                                StackPanel1.Enabled = True
                                tab_특이.Enabled = True
                            End If
                        Else
                            StackPanel1.Enabled = True
                            tab_특이.Enabled = True
                            ' In every other case, a leading "N" shows the message from character
                            ' 3, clears the chart and abandons the load through JrReadFalse.
                            If UCase(Mid$(jaboyn, 1, 1)) <> "" Then
                                If Trim(Mid$(jaboyn, 1, 1)) = "N" Then
                                    If Trim(Mid$(jaboyn, 3)) <> "" Then
                                        Msg(Mid$(jaboyn, 3), MessageBoxButtons.OK, 1, "")
                                    End If

                                    Chart = ""
                                    txt_Chart.Text = ""
                                    txt_Chart.Focus()
                                    GoTo JrReadFalse
                                End If
                            End If
                        End If

                        ' Must run before frmPrescription.mSearch, which receives this flag.
                        Dim prevJinratextUse As Boolean = Methods.prevJinryoAdd(frmPrescription, _mainRecord, False)

                        Call InjukSetting()
                        Methods.GanhoStructRead(_ganhoData, _mainRecord, _treatmentRecord)

                        frmCalendar.CalSet(_mainRecord.Saup, _mainRecord.Weibgu, _mainRecord.Chart, _mainRecord.Yuhyung, _mainRecord.Jinchal, "")

                        Methods.sjcRead(_mainRecord.Ymd, _mainRecord.Chart, txt_FirstCC, txt_WardMemo, True)
                        frmSkcodes.mSearch(Ymd)
                        frmSkcodes.KcRead()

                        ' The history search is bounded by the index chosen in the settings combo.
                        Dim HistorySetIndex As Integer = setting.cmbHistorySet.SelectedIndex
                        frmHistory.mSearch(New ComPublicMSearchArgs() With {
                                           .Ymd = Ymd,
                                           .FormClear = True,
                                           .HistoryAfterNow = HistorySetIndex,
                                           .DdTextReset = ddTextReset
                                           })

                        frmPrescription.mSearch(_mainRecord, KBYS, Ymd, _treatmentRecord.Ibymd, "", prevJinratextUse)

                        ' Asked only when the consult check fails and the confirmation setting is
                        ' on. Yes sets com_Chojae to "9", the combo that is labelled 입원구분 in
                        ' opt_Ib mode.
                        If ConsultJinchalCheck(Ymd, _mainRecord.Saup, _mainRecord.Chart, _mainRecord.Yuhyung, _mainRecord.Weibgu, _mainRecord.Jinchal, _treatmentRecord.Jaboyn, HANBANG) = False _
                           AndAlso setting.prop협의진찰확인메세지표시 Then
                            If Msg("협의진찰 구분 혹은 협의진찰료 코드가 존재하지 않습니다." & vbCrLf &
                               "입원구분을 협의진찰로 설정하시겠습니까?",
                               MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                                com_Chojae.SelectedValue = "9"
                            End If
                        End If

                        ' With Weibgu "2", Yuhyung "04" or "05", Auto 0, Chojae between "1" and
                        ' "6" as strings, and Ymd inside a hard-coded range, a fixed code is
                        ' inserted on row 0. This happens before Read_JinryoGaesan, so the
                        ' calculation includes it.
                        If Trim(_mainRecord.Weibgu) = "2" And (Trim(_mainRecord.Yuhyung) = "04" Or Trim(_mainRecord.Yuhyung) = "05") And Trim(_mainRecord.Ymd) >= "20240914" And Trim(_mainRecord.Ymd) <= "20240918" _
                            And _mainRecord.Auto = 0 And Trim(_mainRecord.Chojae) >= "1" And Trim(_mainRecord.Chojae) <= "6" Then

                            Call SprInputX(New SprInputDto() With {.ysCode = "00094100", .row = 0, .orderChk = "N"})
                        End If
                        If Trim(_mainRecord.Weibgu) = "2" And (Trim(_mainRecord.Yuhyung) = "04" Or Trim(_mainRecord.Yuhyung) = "05") And Trim(_mainRecord.Ymd) >= "20250125" And Trim(_mainRecord.Ymd) <= "20250205" _
                            And _mainRecord.Auto = 0 And Trim(_mainRecord.Chojae) >= "1" And Trim(_mainRecord.Chojae) <= "6" Then

                            ' Val then the "0000-00-00" format turns digits 12345678 into
                            ' "1234-56-78". Weekday with Sunday as the first day returns 7 for
                            ' Saturday, and GonghyuCheck "Y" also qualifies.
                            If Weekday(Format(Val(_mainRecord.Ymd), "0000-00-00"), FirstDayOfWeek.Sunday) = 7 Or GonghyuCheck(_mainRecord.Ymd) = "Y" Then

                                Call SprInputX(New SprInputDto() With {.ysCode = "00094010", .row = 0, .orderChk = "N"})
                            End If

                            ' On one hard-coded day a second code is added on row 1.
                            If _mainRecord.Ymd = "20250129" Then
                                Call SprInputX(New SprInputDto() With {.ysCode = "00094020", .row = 1, .orderChk = "N"})
                            End If
                        End If

                        ' SdCheck True. The call still returns without calculating when Weibgu is
                        ' "1" and Setup110 is not "Y".
                        Read_JinryoGaesan(True)

                        frmPrescription.LastFocus(Nothing, False)

                        ProgressRead()
                        If tabFixing.isTabFixing = True Then
                            Call SelectedTabDataLoad_On_stab_main()
                        End If

                        If UCase(WSREC.Setup64) <> "Y" Then    '권한이 없을때,
                            ' And binds before OrElse: the check runs for Weibgu "2" records from
                            ' a hard-coded date with Etc11 not "1" and Auto 0, or for Weibgu "1"
                            ' with EMR인증 on and Ibymd equal to Ymd.
                            If Trim(_mainRecord.Weibgu) = "2" And Trim(_mainRecord.Ymd) >= "20150618" And Trim(_workRecord.Etc11) <> "1" And _
                            _mainRecord.Auto = 0 OrElse (BaseListR.EMR인증.사용 AndAlso _mainRecord.Weibgu = "1" AndAlso _treatmentRecord.Ibymd = Ymd) Then
                                ' Using disposes the CsDUR object once Start and the patient-info
                                ' call finish.
                                Using clsConversion As New CsDUR
                                    clsConversion.Create()

                                    clsConversion.Start(Schedule.ToString("yyyyMMdd"), CStr(com_Jinchal.SelectedValue))
                                    clsConversion.HIRADURPaitentInfo(_currentUser, _mainRecord.Saup, _mainRecord.Ymd, _workRecord.Suname, _workRecord.Jumin, True)
                                End Using
                            End If
                        End If

                        jMod.Forms.Show_EMRViewerLoad(Nothing, True, _mainRecord.Weibgu)

                        frmPrescription.sprCb.Focus()

                        ' Jaboyn is compared as a string against "1".
                        If _mainRecord.Weibgu = "1" And _treatmentRecord.Jaboyn >= "1" Then frmSkcodes.DocLicenceDifrCheck()

                        ShowWait.Invoke(False)

                        Exit Sub
                    End If
                End If
            End If
        End If
JrReadFalse:
        Call Clear_IB()
        Call Clear_Sub()
        ShowWait.Invoke(False)
    End Sub

End Class
