' Prepares the herbal-medicine treatment form and builds the treatment record it saves. The
' constructor wires the helper module, the tab fixing and moving helpers, key events and the
' common-form buttons. FirstSetting then runs a fixed startup sequence: combos, settings, clears,
' the examining-room combo, hotkeys, embedding of the child forms, main display and table check.
' Environment_Setting docks each child form or user control into its panel and, for most of them,
' points their late-bound Public_Main back at this form so they can call into it. JrRecordSetting
' copies the on-screen header values into a jrRecord, checks required fields and normalises codes
' before a save.
Imports ComPublic
Imports pelnodexCalculateStructure
Imports cspHerbs
Imports pelnodexModCommon
Imports cspModels
Imports cspModComRecord
Imports pelnodexVarSetup
Imports DevComponents.DotNetBar
Imports DevExpressLib.BarButtonItemL.Extensions
Imports Methods
Partial Public Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal
    Implements ComPublic.IPublicMain, ComPublic.IPublicMainJin

    ''' <summary>
    ''' Settings store handed to setting.SettingLoad together with the user ID and PGNAME, so saved
    ''' preferences are per user and per program name.
    ''' </summary>
    ReadOnly mySet As New My.MySettings
    Private _isToosuk As Boolean = False
    ReadOnly _formJdIb As New ComPublic.frmJdIb
    ReadOnly frmHistory As New ComPublic.frmHistorys
    ReadOnly frmCodeBR As New ComPublic.frmCodeSearch With {.Name = "frmCodeBR"}
    ReadOnly frmCodeSK As New ComPublic.CodeSearch.UserSkCodeSearch
    ReadOnly frmCodeMC As New ComPublic.frmCodeSearch With {.Name = "frmCodeMC"}
    ReadOnly frmYscode As New ComPublic.frmYscodes
    ReadOnly frmCalendar As New ComPublic.frmCalendar
    ReadOnly frmSymptom As New ComPublic.frmSymptom
    ReadOnly frmHsubOrder As New ComPublic.frmHsubOrder
    ReadOnly frmSkcodes As New ComPublic.frmSkCodes With {.Dock = DockStyle.Fill}
    ReadOnly frmfood As New ComPublic.frmFoods With {.Dock = DockStyle.Fill}
    ReadOnly frmPrescription As New ComPublic.frmPrescriptions With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Friend and not ReadOnly because the constructor replaces this instance with a docked one.
    ''' </summary>
    Friend frmNurseRecord As New ComPublic.frmNurseRecords2
    ReadOnly frmVital As New ComPublic.frmVital With {.Dock = DockStyle.Fill}
    ReadOnly frmTreatment As New ComPublic.frmTreatment With {.Dock = DockStyle.Fill}
    ReadOnly _formTpr As New ComPublic.frmTPR With {.Dock = DockStyle.Fill}
    ReadOnly frmIOSheet As New ComPublic.frmIOSheet With {.Dock = DockStyle.Fill}
    ReadOnly frmDoctorRecord As New ComPublic.frmDoctorRecords With {.Dock = DockStyle.Fill, .Name = "frmDoctorRecord"}
    ReadOnly frmElapsedRecord As New ComPublic.frmDoctorRecords With {.Dock = DockStyle.Fill, .Name = "frmElapsedRecord"}

    ReadOnly frmTsProgressNote As New ComPublic.frmTsProg With {.Dock = DockStyle.Fill}
    ReadOnly frmPTresult As New ComPublic.frmPTresult
    ReadOnly frmsprSunap As New ComPublic.frmsprSunap
    ReadOnly frmJinryoImage As New ComPublic.frmJinryoImage
    ReadOnly frmChamgo As New ComPublic.frmConsultation
    ''' <summary>
    ''' Drives Btn_Display: "한방수납등록" hides the claim pre-check button, "한방진료실" and "한방처방등록" show it
    ''' by Setup74, and any other value leaves it untouched.
    ''' </summary>
    Dim PGNAME As String = ""
    Dim FromEntry As Boolean = False 'Form 접속방식 관리(False: Calendar를 변환하여 접속, True: 자체 호출-새창-수납)
    Dim JINSU As Boolean = False '검사실적/수술실적 여부(해석실적)-True=검/사 False=수/술/실/적
    Dim HANBANG As Boolean = True 'HANBANG=True면 한방관련사항, False 면 양방성모 QUERY 수행.
    Dim Saving As Boolean = False 'Tab Next Enter 구분용
    Dim OpenFlag As Boolean = True
    Dim Weibgu As String = ""
    Dim Chk As String = ""
    Dim Yuhyung As String = ""
    Dim PJINCHAL As String = ""
    Dim Recode As String = ""
    Dim SUJUNGJI As String = ""
    Dim SETUP111 As String = "" '공단인증 기관코드
    Dim Ordernumber As String = "" '조산사 오더
    Dim SETUPGROUPTREE As String = "" '부분그룹 트리 사용여부
    Dim EMRCertTrue As Boolean = False 'EMR 전자인증 사용여부
    Dim EMRSIGN As Integer = 0 'EMR 전자인증 사용서식 개수('Setting' Record EMRSign 컬럼값 0 : 사용안함)
    Dim EMRSignFile As String = "" '사용서식 XML파일명 리스트(ex. "EMRHanbang.xml,EMRHanbang2.xml")
    Dim EMRSignAuto As String = "" '사용서식 자동표시 설정값 리스트(ex. "01,02,")
    Dim EMRDocSignAuto As String = "" '진단서 종류 및 자동표시 설정값 리스트 (ex. "0,1,1,1")

    Dim _emrCountCode As Integer = 0
    Dim JINSUNAME As String = ""
    Dim _maxExamSequence As Double = 0 '처방최대순번
    Dim _maxSequence As Double = 0 '지시항목최대순번
    Dim SCHONGTO As Double = 0 '약재총투약량
    Dim SHAESU As Double = 0 '총약재탕전량

    Dim DbName As String = "" '@20140113

    'jinryo tables
    Dim JRTABLE As String = "" '진료기록
    Dim JCTABLE As String = "" '진찰
    Dim JSTABLE As String = "" '상병
    Dim JNTABLE As String = "" '문진
    Dim JYTABLE As String = "" '처방전
    Dim JITABLE As String = "" '지시항목
    Dim KBTABLE As String = "" '기본처방
    Dim DDTABLE As String = "" '검사결과
    Dim SNTABLE As String = "" '투약약품
    Dim CHTABLE As String = "" '간호기록
    Dim LATABLE As String = "" '간호실시(간호처치)
    Dim SYTABLE As String = "" '알레르기
    Dim JITEM As String = "" 'JINCHAL을 5byte로 변환


    ''' <summary>
    ''' InitializeComponent must run first, because every helper built below takes designer controls
    ''' such as stab_Main, txt_Yewe and the bBtn buttons.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Me.jMod = New JinModule(Me)
        Me.tts = New JinModule.TTSLib(Me)

        tabFixing = New TabFixing(stab_Main)
        ' ShowTabMainSubItems is passed as the callback TabMoving uses to decide which main
        ' sub-tabs are visible.
        tabMoving = New TabMoving(Me, stab_Main, New Object() {stabi_처방내역}, New TabMoving.DelegateTabVisibleFunction(AddressOf ShowTabMainSubItems))

        jMod.ComEvents.SetKeyDownEvents(txt_Yewe)
        jMod.Forms.SetEventButtonsCommonForm(bBtn공통서식, bBtnMMSE, bBtnGDS, bBtnCDR, Nothing, bBtn통증평가기록지, Nothing, Nothing, bBtn중증도평가도구)

        tipInfo = New ToolTip(components) With {.InitialDelay = 100, .AutoPopDelay = 20000, .ToolTipTitle = "인적사항 정보"}
        ' Replaces the field-initialised nurse record form, so the docked instance is the one
        ' Environment_Setting later embeds.
        frmNurseRecord = New frmNurseRecords2 With {.Dock = DockStyle.Fill}

    End Sub

    ''' <summary>
    ''' Inpatient-only tabs follow the calendar's inpatient option. When the vital-sign split
    ''' setting is on, the VitalSign tab stays hidden even with the option checked. The dialysis tab
    ''' follows BaseListR, and Hide_Tab runs last so it sees the final visibility.
    ''' </summary>
    Private Sub ShowTabMainSubItems()

        Dim b As Boolean = frmCalendar.opt_Ib.Checked

        stabi_처방내역.Visible = True
        stabi_진료이미지.Visible = True

        If SettingsBool.진료실_바이탈사인분리 Then
            stabi_VitalSign.Visible = False
        Else
            stabi_VitalSign.Visible = b
        End If

        stabi_간호및처치.Visible = b
        stabi_임상관찰.Visible = b
        stabi_IOSheet.Visible = b
        stabi_PT경과기록.Visible = True

        ' Kept in a field as well as applied to the tab.
        Me._isToosuk = BaseListR.투석실.투석오더사용여부
        If Me._isToosuk Then
            stabi_투석실경과기록.Visible = True
        Else
            stabi_투석실경과기록.Visible = False
        End If

        tabMoving.Hide_Tab()
    End Sub

    ''' <summary>
    ''' The order matters: table names and schedule come first, combos and settings before the
    ''' clears, and the examining-room combo before TableCheck reads its SelectedValue.
    ''' </summary>
    Friend Sub FirstSetting(Optional ByVal JdIbLoad As Boolean = True)
        jMod.SetTableName(True)

        jMod.SetSchedule(DateTime.Now)
        ComBoxSet()
        ChojaeSetting()
        SettingLoad()
        DisplaySet()

        Clear_IB()
        Clear_Data()

        jMod.SetWeibgu(Nothing)

        ' Schedule is passed as an eight-digit year-month-day string, the same form TableCheck
        ' receives below.
        jMod.Combo.SetJinchal(com_Jinchal, PJINCHAL, Format(Schedule, "yyyyMMdd"))

        HotKey1.DataLoad(Me)

        Environment_Setting()
        stab_Main.SelectedTabIndex = 0

        Main_Display(JdIbLoad)
        Btn_Display()
        ControlsLoad()

        jMod.TableCheck(com_Jinchal.SelectedValue, Format(Schedule, "yyyyMMdd"), Nothing)

        ' Loaded by reflection from the named DLL and class at run time, so a missing DLL only
        ' shows up here.
        clsCareObject = modCommon.DllReflection("cspCareSupply.dll", "clsCareSupply")

        Menu1.onLoad(Me)
    End Sub

    Private Sub Btn_Display()
        Select Case PGNAME
            Case "한방수납등록"
                bBtn청구사전점검.SetVisible(False)
                Return
            Case "한방진료실",
                "한방처방등록"
            Case Else
                Return
        End Select

        ' When Setup74 is Nothing, the null-conditional gives Nothing, which compares unequal to
        ' "Y", so the button is hidden.
        bBtn청구사전점검.SetVisible(WSREC.Setup74?.ToUpper = "Y")
    End Sub

    Private Sub Environment_Setting()
        ' The control is first added to the form and then to pnl. A WinForms control has one
        ' parent, so the second Add moves it into the panel. Public_Main is set late-bound through
        ' CObj, so a target without that member fails only at run time.
        Dim SetPublicMainAction As New Action(Of UserControl, Control, Boolean)(
        Sub(uCtrl As UserControl, pnl As Control, LinkPublicMain As Boolean)
            If LinkPublicMain Then
                CObj(uCtrl).Public_Main = Me
            End If
            uCtrl.Dock = DockStyle.Fill
            Controls.Add(uCtrl)
            pnl.Controls.Add(uCtrl)
        End Sub)

        ' TopLevel must be False before a Form can be added to another control's Controls. Show
        ' makes it visible inside the panel.
        Dim SetFormAction As New Action(Of Form, Control, Boolean)(
        Sub(form As Form, pnl As Control, LinkPublicMain As Boolean)
            If LinkPublicMain Then
                CObj(form).Public_Main = Me
            End If

            form.TopLevel = False
            form.FormBorderStyle = FormBorderStyle.None
            form.Dock = DockStyle.Fill
            form.Show()
            pnl.Controls.Add(form)
        End Sub)

        txt_Chart.Focus()
        GumSaName()

        ' Calendar 설정.
        SetFormAction(frmCalendar, pnl_Cal, True)

        ' 진단 입력영역 관련 설정.
        SetPublicMainAction(_formJdIb, pnl_Jd, True)

        ' 진찰 입력영역 관련.
        SetPublicMainAction(frmHistory, TabPl_History, True)
        SetFormAction(frmCodeBR, TabPl_CodeBr, True)
        SetPublicMainAction(frmCodeSK, TabPl_CodeSk, True)
        SetFormAction(frmCodeMC, TabPl_CodeMC, True)
        SetFormAction(frmYscode, TabPl_YScode, True)
        SetFormAction(frmSymptom, TabPl_Symptom, True)
        SetPublicMainAction(frmfood, TabPl_Food, True)
        SetPublicMainAction(frmHsubOrder, TabPl_Order, True)

        ' 처방 입력영역 관련.
        SetPublicMainAction(frmSkcodes, pnl_Sk, True)
        ' The consultation form is not embedded. It stays a hidden top-level window that
        ' frmPrescription receives and can show.
        frmChamgo.TopLevel = True
        frmChamgo.Dock = DockStyle.None
        frmChamgo.Public_Main = Me
        frmChamgo.Visible = False

        frmPrescription.frmConsultation = frmChamgo
        frmPrescription.frmConsultation = frmChamgo
        frmPrescription.frmSkCodes = frmSkcodes
        frmPrescription.Public_Main = Me
        SetPublicMainAction(frmPrescription, TabPl_Prescription, True)

        SetFormAction(frmJinryoImage, TabPl_Jinryo_Image, True)
        SetPublicMainAction(frmElapsedRecord, pnlProgressA, True)
        SetPublicMainAction(frmDoctorRecord, pnlProgressB, True)
        ' Nurse record, vital and IO sheet views are embedded without Public_Main being set.
        SetPublicMainAction(frmNurseRecord, TabPl_NurseRecord, False)
        SetPublicMainAction(frmVital, TabPl_Vital, False)
        SetPublicMainAction(frmTreatment, TabPl_Treatment, True)
        SetPublicMainAction(_formTpr, TabPl_TPR, True)
        SetPublicMainAction(frmIOSheet, TabPl_IOSheet, False)
        SetPublicMainAction(frmPTresult, TabPl_PTresult, True)
        SetPublicMainAction(frmsprSunap, pnl_Sunap, True)
        SetPublicMainAction(frmTsProgressNote, TabPl_TProgressNote, True)

        btnTop환자안전사고보고.Visible = BaseListR.MediTong.사용
    End Sub

    Private Sub ComBoxSet()
        jMod.Combo.SetGongsang(com_Gongsang)
        jMod.Combo.SetYuhyung(com_Yuhyung)
        jMod.Combo.SetManSung(com_Mansung)
        jMod.Combo.SetSjGubun(com_SjGubun)
        jMod.Combo.SetInOut(com_InOut)
        jMod.Combo.SetConsult(com_Consult)
    End Sub

    Private Sub SettingLoad()
        setting.SettingLoad(_currentUser.ID, PGNAME, mySet)

        frmPrescription.UseBlink = setting.prop처방내역하단탭깜빡임

        frmCalendar.opt_Ib.Checked = setting.prop입원기본사용
        frmSkcodes.KeyEnter_SelectDown = setting.prop상병입력후포커스하단
        frmDoctorRecord.ccHotkey = setting.propCCHotkey
        frmElapsedRecord.ccHotkey = setting.propCCHotkey
        _formJdIb.UseWereSoundAlert = setting.prop외래환자소리알림설정

        Me.tab_주요증상.SelectedTabIndex = setting.Prop주요증상기본탭설정

        SettingLoad_TabMoving()
    End Sub

    ''' <summary>
    ''' Fills ojrR in place and resets Gigan to 0. Returns False, with a message and focus on the
    ''' chart box, when any required field is blank; otherwise it returns True. Saup and Kwamok from
    ''' the examining-room check go into _mainRecord, not ojrR.
    ''' </summary>
    Public Function JrRecordSetting(ByRef ojrR As clsCalculateStructure.jrRecord, ByVal Ymd As String, ByVal Jinchal As String,
                                    ByRef Gigan As Integer, ByVal saveGubun As Integer, ByVal daegiYn As Boolean) As Boolean

        With ojrR
            .Jinchal = Jinchal

            .Jr5 = ""
            .Jr6 = ""
            ' Mid is 1-based: characters 2–3 of the returned string become Saup (trimmed) and
            ' characters 4–5 become Kwamok.
            Dim tgStr As String = JinchalCheck2(.Jinchal, Ymd, .Jr5, .Jr6, "", "")
            _mainRecord.Saup = Trim(Mid(tgStr, 2, 2))
            _mainRecord.Kwamok = Mid(tgStr, 4, 2)

            ' VB's Or does not short-circuit, so every field is trimmed. Trim of Nothing returns
            ' "", so a missing value counts as blank rather than throwing.
            If Trim(.Saup) = "" Or
                Trim(.Weibgu) = "" Or
                Trim(.Yuhyung) = "" Or
                Trim(.Chart) = "" Or
                Trim(.Chojae) = "" Or
                Trim(.Jinchal) = "" Then

                Msg("자료가 정확하지 않습니다.!!!(진찰실, 외래입원구분, 차트번호,유형,초재진구분누락)", MessageBoxButtons.OK, 1, "")
                txt_Chart.Focus()
                Return False
            End If

            '파싱 대신 진료실 상단의 시간정보를 대입.
            .Time = GetOnlyNumber(txt_tdbTime.Text)
            If .Time?.Length < 4 Then
                .Time = Format(DateTime.Now, "HHmm")
            End If

            .Yewe = Trim(txt_Yewe.Text)
            .Stat = IIf(chk_Stat.Checked, "1", "0")
            Gigan = 0

            .Gongsang = com_Gongsang.SelectedValue

            ' Matching is case-insensitive, but a kept value keeps its original case. Codes 1, 8,
            ' 9, C, E, F, G and 7 survive only for Yuhyung "04"; 4 and H also survive for "05".
            ' For example, Gongsang "4" with Yuhyung "05" is kept, while "1" with "05" becomes
            ' "0".
            Select Case UCase(.Gongsang)
                Case "1", "8", "9", "C", "E", "F", "G"
                    If Trim(.Yuhyung) <> "04" Then
                        .Gongsang = "0"
                    End If

                Case "4", "H"
                    If Trim(.Yuhyung) <> "04" Then
                        If Trim(.Yuhyung) <> "05" Then
                            .Gongsang = "0"
                        End If
                    End If

                Case "7"
                    If Trim(.Yuhyung) <> "04" Then
                        .Gongsang = "0"
                    End If

                Case Else
                    .Gongsang = "0"
            End Select

            ' Set to "1" only when _mainRecord's Weibgu is "1" and the checkbox is ticked.
            .Gongdong = IIf(((_mainRecord.Weibgu = "1")) And chk_Gongdong.Checked, "1", "0")

            If Trim(.Username) = "" Then
                .Username = _currentUser.ID
            End If

            ' The first true case wins. A save with saveGubun 1 that is not a waiting entry forces
            ' "1". Otherwise an existing "1" is kept and anything else becomes "0". For example,
            ' saveGubun 2 with ChkTime "1" stays "1".
            Select Case True
                Case saveGubun = 1 And daegiYn = False
                    .ChkTime = "1"
                Case UCase(Trim(.ChkTime)) = "1"
                Case Else
                    .ChkTime = "0"
            End Select

            ' Uses _mainRecord's Yuhyung, not ojrR's. Only type "08" takes the checkbox ("9" or
            ' "0") and the selected SjGubun.
            If Trim(_mainRecord.Yuhyung) = "08" Then
                .sjHuhyu = IIf(Me.chk_SjHuhyu.Checked, "9", "0")
                .sjGubun = Me.com_SjGubun.SelectedValue
            Else
                .sjHuhyu = "0"
                .sjGubun = "0"
            End If


            .Etc8 = "0"
            If UCase(WSREC.Setup122) = "Y" Then
                .Etc8 = bohunIndexCheck(.Yuhyung, .Ymd, .Gongsang, com_Consult.SelectedValue, _workRecord.Wj12, .Age)
            End If

            ' Ymd is compared as a string, which orders correctly because both sides are
            ' eight-digit year-first values.
            .Etc13 = IIf(((Trim(.Yuhyung) = "04") And (Trim(.Ymd) >= "20140701")) And chk_Restrict.Checked, "1", "0") '@20140113
            .birthDay = birthDaySeek(.Jumin)
            .skCode = ""
            .skKwamok = ""

            ' Index 1 holds the main diagnosis, so at least two array slots are needed. Element 0
            ' is not read, and the dots are stripped from the code.
            If UBound(_symptomRecords) > 0 Then
                .skCode = Replace(_symptomRecords(1).skCode, ".", "") '주상병 코드
                .skKwamok = _symptomRecords(1).Kwamok '주상병 과목
            End If

            .bohunGubun = ""
            If UCase(WSREC.Setup122) = "Y" Then
                .bohunGubun = bohunGubunSeek(.Weibgu, .Yuhyung, .Ymd, .Gongsang, .Etc8, _workRecord.Wj12, .Age, _treatmentRecord.It18, _treatmentRecord.Jaboyn)
            End If

            .Toyak = IIf(chk_NotIbwon.Checked, 1, 0)

            ' AndAlso means the checkbox is read only when CheckJinryoRequest is true.
            .Etc15 = If(jMod.CheckJinryoRequest AndAlso chk_Request.Checked, "1", "0")

            .disNumber = "0"
            ' All four conditions are required, so an inpatient type "04" record on or after the
            ' cut-off with chkdiff unticked keeps "0".
            If Trim(.Weibgu) = "2" And Trim(.Yuhyung) = "04" And Trim(.Ymd) >= "20240701" And chkdiff.Checked = True Then
                .disNumber = "1"
            End If
            Return True
        End With
    End Function

End Class
