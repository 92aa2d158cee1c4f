' Builds, wires up and tears down the main consultation form. The constructor, outside design
' mode, creates the helper modules and the embedded sub-forms once. FirstSetting then clears state
' for the requested date, chart and inpatient/outpatient kind, and calls Environment_Setting to
' dock those sub-forms into their panels with a back-reference to this form. FormClosed writes the
' logout log, closes external sessions and disposes the same sub-forms. KeyDown maps function and
' Alt keys onto existing toolbar buttons and menu handlers, and FirstSetting returns False only
' when it has saved orders passed in to it.
Imports System.Windows.Forms
Imports ComPublic.CodeSearch
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexControls
Imports pelnodexModCommon
Imports pelnodexModules
Imports pelnodexModComRecord
Imports pelnodexVarSetup
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports melriLin.JrDatas
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.AdvTree
Imports ComPublic
Imports System.Windows.Forms.VisualStyles
Imports System.ComponentModel
Imports DevExpressLib.BarButtonItemL.Extensions

Partial Public Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal, IPublicMainJin, ComPublic.IPublicMain, ComPublic.IPublicNewJinchal

    ''' <summary>
    ''' Tablet helper held for the form's lifetime; FormClosed disposes it through a
    ''' null-conditional call.
    ''' </summary>
    Private _csTablet As New CsTablet

    ''' <summary>
    ''' Backing field for isToosuk; it starts False until a caller sets the property.
    ''' </summary>
    Private _isToosuk As Boolean = False
    Public Property isToosuk As Boolean
        Get
            Return _isToosuk
        End Get
        Set(value As Boolean)
            _isToosuk = value
        End Set
    End Property
    Public It As New ittRecord
    Public WJ As New wjtRecord
    Public KBYS As New kibonRecord
    Public careR As New careSupplyRecord
    ''' <summary>
    ''' Current user record: FirstSetting hands it to the eye-exam control and the 진찰 combo, and
    ''' FormClosed passes it to the logout log and the certificate lookup.
    ''' </summary>
    Public mUsrR As New clsVarSetup.userRecord
    ''' <summary>
    ''' Passed unchanged to DUR_Start in FirstSetting; it stays False unless a caller sets it before
    ''' FirstSetting runs.
    ''' </summary>
    Public FromEntry As Boolean = False


    Public Sub New()
        InitializeComponent()

        ' The designer also instantiates the form, so database reads, module creation and sub-form
        ' construction run only at runtime.
        If LicenseManager.UsageMode <> LicenseUsageMode.Designtime Then
            BaseListDataRead()

            ' jMod has to exist before the key-down and common-form button wiring a few lines
            ' below uses it.
            jMod = New JinModule(Me)
            tts = New JinModule.TTSLib(Me)
            prop = New JinchalProp()

            jMod.ComEvents.SetKeyDownEvents(txt_Yewe)
            jMod.Forms.SetEventButtonsCommonForm(bBtn공통서식, bBtnMMSE, bBtnGDS, bBtnCDR, Nothing, bBtn통증평가기록지, Nothing, Nothing, bBtn중증도판정도구)

            ' The button's Visible property follows prop.Ddoc_NonFTFVisible, with formatting off
            ' and updates written back only on validation.
            btnTop_화상진료.DataBindings.Add("Visible", prop, "Ddoc_NonFTFVisible", False, DataSourceUpdateMode.OnValidation)
            btnTop_Forum.Visible = BaseListR.검안실.forumViewer.Use

            frmJd_ib = New ComPublic.frmJdIb()
            frmHistory = New ComPublic.frmHistorys()
            frmCodeBR = New ComPublic.frmCodeSearch With {.Name = "frmCodeBR"}
            frmCodeSK = New ComPublic.CodeSearch.UserSkCodeSearch()
            frmCodeMC = New ComPublic.frmCodeSearch With {.Name = "frmCodeMC"}
            frmYscode = New ComPublic.frmYscodes()
            frmCalendar = New ComPublic.frmCalendar()
            frmSymptom = New ComPublic.frmSymptom()
            frmFood = New ComPublic.frmFoods With {.Dock = DockStyle.Fill}
            frmSkcodes = New ComPublic.frmSkCodes With {.Dock = DockStyle.Fill}
            frmPrescription = New ComPublic.frmPrescriptions With {.Dock = DockStyle.Fill}
            frmNurseRecord = New ComPublic.frmNurseRecords2 With {.Dock = DockStyle.Fill}
            frmVital = New ComPublic.frmVital With {.Dock = DockStyle.Fill}
            frmTreatment = New ComPublic.frmTreatment With {.Dock = DockStyle.Fill}
            frmTPR = New ComPublic.frmTPR With {.Dock = DockStyle.Fill}
            frmIOSheet = New ComPublic.frmIOSheet With {.Dock = DockStyle.Fill}
            frmDoctorRecord = New ComPublic.frmDoctorRecords With {.Dock = DockStyle.Fill, .Name = "frmDoctorRecord"}
            frmElapsedRecord = New ComPublic.frmDoctorRecords With {.Dock = DockStyle.Fill, .Name = "frmElapsedRecord"}

            ' The insulin form is created only when NewByEntry starts with "Y" in either case, so
            ' "yes" qualifies and "" does not; Environment_Setting repeats the same test before
            ' docking it, and FormClosed null-checks it.
            If UCase(Strings.Left(WSREC.NewByEntry, 1)) = "Y" Then
                frmInsulinData = New ComPublic.frmInsulinData(True) With {.Dock = DockStyle.Fill}
            End If

            frmPsyList = New ComPublic.frmPsyList With {.Dock = DockStyle.Fill}
            frmTsProgressNote = New ComPublic.frmTsProg With {.Dock = DockStyle.Fill}
            frmPTresult = New ComPublic.frmPTresult()
            frmsprSunap = New ComPublic.frmsprSunap()
            frmJinryoImage = New ComPublic.frmJinryoImage()
            frmChamgo = New ComPublic.frmConsultation()

            If UCase(Strings.Left(WSREC.YoungsuPrtProg, 1)) = "Y" Then
                ' Runs only when YoungsuPrtProg starts with "Y" in either case, for the
                ' "infectlist" table under WSREC.DBDir.
                TableCreate(myCon, "", WSREC.DBDir, "infectlist")
            End If

            ' The tooltip appears after 100 ms and stays for 20 seconds.
            tipInfo = New ToolTip With {.InitialDelay = 100, .AutoPopDelay = 20000, .ToolTipTitle = "인적사항 정보"}

            ControlEvent.TextBoxMouseRightClick_BaseEvent(New Object() {txt_FirstCC, txt_Special, txt_Joje})
            ControlEvent.TextBoxMouseRightClick_BaseEvent2(New Object() {txt_Jungsang})

            tabFixing = New TabFixing(stab_Main)
            ' Only stabi_처방내역 is handed to the tab mover, and ShowTabMainSubItems is supplied as
            ' its callback.
            tabMoving = New TabMoving(Me, stab_Main, New Object() {stabi_처방내역}, AddressOf ShowTabMainSubItems)

            inputController = New InputController(Me)

            ' Unlike the prefix tests above, this compares the whole value with no case folding,
            ' so "y" or "Yes" leaves smNet as Nothing.
            If WSREC.Setup194 = "Y" Then
                smNet = New SungMinNetworks(SungMinNetworks.KindOfWrite.Read, AddressOf SungMinNetWorksLoad)
            End If

            LoadChartFromTablet()

            ' Uses Or rather than OrElse, so all three settings are looked up; the button is shown
            ' if any one of them exists with "사용".
            If clsBaseList.Exists("소아과성장곡선신장", "사용") Or clsBaseList.Exists("소아과성장곡선체중", "사용") Or clsBaseList.Exists("소아과성장곡선머리둘레", "사용") Then
                btnChildGrowthGraph.Visible = True
            Else
                btnChildGrowthGraph.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' 폼로드
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmNewJinchal_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoadChk = True
        OpenFlag = False
        ' The name box starts in Hangul input mode.
        txt_Suname.ImeMode = Windows.Forms.ImeMode.Hangul
    End Sub

    Private Sub frmEMRJinchal_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If frmChamgo IsNot Nothing Then
            frmChamgo.Close()
            frmChamgo.Dispose()
        End If

        ' Logged before the certificate branch below, so the logout is recorded even when that
        ' branch returns early.
        LoginLogInsert_Out(CInt(LogAuto), mUsrR, PGNAME)

        Dim frmFirst As Form = Application.OpenForms("frmFirstChart")
        If frmFirst IsNot Nothing Then
            frmFirst.Close()
        End If

        ' When JINSU is set and a certificate record exists, the batch certificate run ends the
        ' handler, so the DUR close, the signature-file delete and every disposal below are
        ' skipped on that path.
        If JINSU AndAlso clsCert.certExistSeek(mUsrR, "01", PJINCHAL) Then
            batchCertList(False)
            Return
        End If

        ' DUR is closed only when Setup64 is not "Y" in either case and Setup179 trims to "1"; And
        ' evaluates both sides.
        If UCase(WSREC.Setup64) <> "Y" And Trim(WSREC.Setup179) = "1" Then
            HIRADURClose(durClient, durPres, durRltSet)
        End If

        ' AndAlso keeps Dir from being called with a blank name; the file is deleted only in
        ' EMRSIGN mode 2 and only if it exists.
        If EMRSIGN = 2 AndAlso Trim(EMRSignFile) <> "" AndAlso Dir(EMRSignFile, FileAttribute.Normal) <> "" Then
            Kill(EMRSignFile)
        End If

        jMod?.Dispose()
        tipInfo.Dispose()

        ' These direct Dispose calls rely on the runtime branch of the constructor having created
        ' each instance; only jMod, frmInsulinData, frmChamgo, smNet and _csTablet are
        ' null-checked.
        frmJd_ib.Dispose()
        frmHistory.Dispose()
        frmCodeBR.Dispose()
        frmCodeSK.Dispose()
        frmCodeMC.Dispose()
        frmYscode.Dispose()
        frmCalendar.Dispose()
        frmSymptom.Dispose()
        frmFood.Dispose()
        frmSkcodes.Dispose()
        frmPrescription.Dispose()
        frmNurseRecord.Dispose()
        frmVital.Dispose()
        frmTreatment.Dispose()
        frmTPR.Dispose()
        frmIOSheet.Dispose()
        frmTsProgressNote.Dispose()
        frmDoctorRecord.Dispose()
        frmElapsedRecord.Dispose()
        If frmInsulinData IsNot Nothing Then
            frmInsulinData.Dispose()
        End If
        frmPsyList.Dispose()
        frmPTresult.Dispose()
        frmsprSunap.Dispose()
        frmJinryoImage.Dispose()
        If frmChamgo IsNot Nothing Then
            frmChamgo.Dispose()
        End If
        If smNet IsNot Nothing Then
            smNet.Dispose()
        End If
        _csTablet?.Dispose()
    End Sub

    Private Sub frmEMRJinchal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Checked before the key switch, so Ctrl+Alt plus a letter loads the input history and
        ' then can also reach the Alt handling below.
        If e.Control AndAlso e.Alt Then
            InputHistoryLoad()
        End If

        Select Case e.KeyCode
            Case Keys.F4
                btnTop_검사.PerformClick()
            Case Keys.F6
                btnTop_방사.PerformClick()
            Case Keys.F7
                btnTop_판독.PerformClick()
            Case Keys.F8
                btnTop_수혈.PerformClick()
            Case Else
                ' Ctrl+Alt+Shift toggles the re-save button caption between "재저장" and "Next" and
                ' returns, so no Alt shortcut fires for that chord.
                If e.Control And e.Alt And e.Shift Then
                    btnTop재저장.Text = If(btnTop재저장.Text = "재저장", "Next", "재저장")
                    Return
                End If

                If e.Alt Then
                    Select Case e.KeyCode
                        ' These Alt keys have an empty case and do nothing here, as do Alt letters
                        ' not listed.
                        Case Keys.E, Keys.G, Keys.I, Keys.J, Keys.K, Keys.U, Keys.X
                        ' Menu handlers are called directly with Nothing for sender and args.
                        Case Keys.B
                            bBtn입원환자약정수납_ItemClick(Nothing, Nothing)
                        Case Keys.C
                            btnTop취소.PerformClick()
                        Case Keys.D
                            bBtn진료비내역서출력_ItemClick(Nothing, Nothing)
                        Case Keys.F
                            btnTop_초진차트.PerformClick()
                        Case Keys.H
                            bBtn유형변환_ItemClick(Nothing, Nothing)
                        Case Keys.L
                            bBtn수납대장_ItemClick(Nothing, Nothing)
                        Case Keys.P
                            btnTop_Pacs.PerformClick()
                        Case Keys.T
                            bBtn위탁진료관리_ItemClick(Nothing, Nothing)
                        Case Keys.V
                            btnTop_EMR뷰어.PerformClick()
                        Case Keys.Y
                            btnTop영수증.PerformClick()
                        Case Keys.W
                            bBtn청구사전점검_ItemClick(Nothing, Nothing)
                    End Select
                End If
        End Select
    End Sub


    Public Sub Environment_Setting()
        ' Sets Public_Main through late binding on CObj only when asked. Because a control can
        ' have one parent, the second Add moves the control from this form's Controls into pnl.
        Dim subFormLinkAction = Sub(uCtrl As UserControl, pnl As Control, PublicMainLink As Boolean)
                                    If PublicMainLink Then
                                        CObj(uCtrl).Public_Main = Me
                                    End If
                                    uCtrl.Dock = DockStyle.Fill
                                    Controls.Add(uCtrl)
                                    pnl.Controls.Add(uCtrl)
                                End Sub

        txt_Chart.Focus()


        GumSaName()

        ' Form-based children must have TopLevel set to False before they can be added to a
        ' panel's Controls; WinForms rejects a top-level control.
        frmCalendar.TopLevel = False
        frmCalendar.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmCalendar.Dock = Windows.Forms.DockStyle.Fill
        frmCalendar.Public_Main = Me
        frmCalendar.Show()
        pnl_Cal.Controls.Add(frmCalendar)

        subFormLinkAction(frmJd_ib, DiagnosisPanel, True)

        frmHistory.Dock = Windows.Forms.DockStyle.Fill
        frmHistory.Public_Main = Me
        frmHistory.Show()
        TabPl_History.Controls.Add(frmHistory)

        frmCodeBR.TopLevel = False
        frmCodeBR.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmCodeBR.Dock = Windows.Forms.DockStyle.Fill
        frmCodeBR.Public_Main = Me
        frmCodeBR.Show()
        TabPl_CodeBr.Controls.Add(frmCodeBR)

        frmCodeSK.Dock = Windows.Forms.DockStyle.Fill
        frmCodeSK.Public_Main = Me
        frmCodeSK.Show()
        TabPl_CodeSk.Controls.Add(frmCodeSK)

        frmCodeMC.TopLevel = False
        frmCodeMC.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmCodeMC.Dock = Windows.Forms.DockStyle.Fill
        frmCodeMC.Public_Main = Me
        frmCodeMC.Show()
        TabPl_CodeMC.Controls.Add(frmCodeMC)

        frmYscode.TopLevel = False
        frmYscode.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmYscode.Dock = Windows.Forms.DockStyle.Fill
        frmYscode.Public_Main = Me
        frmYscode.Show()
        TabPl_YScode.Controls.Add(frmYscode)

        frmSymptom.TopLevel = False
        frmSymptom.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmSymptom.Dock = Windows.Forms.DockStyle.Fill
        frmSymptom.Public_Main = Me
        frmSymptom.Show()
        TabPl_Symptom.Controls.Add(frmSymptom)

        subFormLinkAction(frmFood, TabPl_Food, True)
        subFormLinkAction(frmSkcodes, SkinPanel, True)

        ' The consultation form stays a separate hidden top-level window; the prescription form
        ' gets references to it and to the skin-code form below.
        With frmChamgo
            .TopLevel = True
            .Dock = Windows.Forms.DockStyle.None
            .Public_Main = Me
            .Visible = False
        End With

        ' The references are set before docking so the prescription form has them once shown.
        With frmPrescription
            .frmConsultation = frmChamgo
            .frmSkCodes = frmSkcodes
            .Public_Main = Me
        End With

        subFormLinkAction(frmPrescription, TabPl_Prescription, True)

        With frmJinryoImage
            .TopLevel = False
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            .Dock = Windows.Forms.DockStyle.Fill
            .Public_Main = Me
            .Show()
            TabPl_Jinryo_Image.Controls.Add(frmJinryoImage)
        End With

        subFormLinkAction(frmElapsedRecord, pnlProgressA, True)
        subFormLinkAction(frmDoctorRecord, pnlProgressB, True)

        ' False skips the Public_Main back-reference for the nurse record, vital, I/O sheet and
        ' insulin forms.
        subFormLinkAction(frmNurseRecord, TabPl_NurseRecord, False)
        subFormLinkAction(frmVital, TabPl_Vital, False)
        subFormLinkAction(frmTreatment, TabPl_Treatment, True)
        subFormLinkAction(frmTPR, TabPl_TPR, True)
        subFormLinkAction(frmIOSheet, TabPl_IOSheet, False)
        subFormLinkAction(frmPTresult, TabPl_PTresult, True)

        If UCase(Strings.Left(WSREC.NewByEntry, 1)) = "Y" Then
            subFormLinkAction(frmInsulinData, pnl_Insulin, False)
        End If

        ' Val reads leading digits, so "3" or "3x" docks the psych list, while "" gives 0 and
        ' skips it.
        If Val(WSREC.Setup191) = 3 Then
            subFormLinkAction(frmPsyList, pnl_TsProgressNote, True)
        End If

        subFormLinkAction(frmsprSunap, pnl_Sunap, True)
        subFormLinkAction(frmTsProgressNote, TabPl_TProgressNote, True)

        '복사버튼 셋팅
        '정산금액은 계산버튼 클릭시에만 셋팅하고 복사하도록..2021-01-08
        txt_Jungsang.ReadOnly = UCase(WSREC.Setup60) <> "Y"
        ' Shows the inpatient agreement-payment button only outside JINSU when Setup199 and
        ' Setup153 are both "Y"; this code never hides it.
        If Not JINSU And UCase(WSREC.Setup199) = "Y" And UCase(WSREC.Setup153) = "Y" Then
            bBtn입원환자약정수납.Visibility = Visibility(True)
        End If

        btnTop환자안전사고보고.Visible = BaseListR.MediTong.사용
        btnTop출생신고.Visible = BaseListData.DUR.출생신고

    End Sub

    ''' <summary>
    ''' Overload without preset orders; the Boolean result of the full FirstSetting is discarded.
    ''' </summary>
    Public Sub FirstSetting(Optional ByVal jdibload As Boolean = True, Optional ByVal _Chart As String = "", Optional ByVal _yuhyung As String = "", Optional ByVal _Ymd As String = "", Optional ByVal _Weibgu As String = "")
        FirstSetting(jdibload, _Chart, _yuhyung, _Ymd, _Weibgu, Nothing)
    End Sub


    ''' <summary>
    ''' Loads the eye-exam control for the current chart and date, and falls back to the record's 진찰
    ''' value when the control returns an empty one.
    ''' </summary>
    Private Sub 안과검사Load()
        User안과검사1.DataLoad(JR.Chart, JR.Ymd)

        If User안과검사1.Jinchal = "" Then
            User안과검사1.Jinchal = JR.Jinchal
        End If

    End Sub

    Public Function FirstSetting(Optional ByVal jdibload As Boolean = True, Optional ByVal _Chart As String = "",
                                 Optional ByVal _yuhyung As String = "", Optional ByVal _Ymd As String = "",
                                 Optional ByVal _Weibgu As String = "", Optional ByVal JYsArr As Object = Nothing) As Object

        Menu1.onLoad(Me)
        User안과검사1.mUsrR = mUsrR
        User안과검사1.SetProgramName("진료실")

        ' The PACS button shows only when the ini value is "Y" in either case.
        Dim strPACS As String = IniFile_Read(BasePath & "\suclient.ini", "0002", "110")
        btnTop_Pacs.Visible = (UCase(strPACS) = "Y")

        ' Any _Ymd that doesn't format to a valid date, empty included, makes the schedule the
        ' current date and time.
        If IsDate(sFormat(_Ymd, "0000-00-00")) Then
            Schedule = sFormat(_Ymd, "0000-00-00")
        Else
            Schedule = Date.Now
        End If

        Table_Name()
        Kicho_DBSetting()
        mySettingLoad()               '환경설정
        DisplaySet()

        Clear_IB()                       '인적사항　지움
        Clear_Data()                     '진료 data 지움
        ' A given Weibgu drives the radio buttons: "1" checks opt_Ib and any other value checks
        ' opt_We. With none given, Weibgu is read back from the radio, "1" or "2".
        If _Weibgu <> "" Then
            Weibgu = _Weibgu
            If Weibgu = "1" Then
                frmCalendar.opt_Ib.Checked = True
            Else
                frmCalendar.opt_We.Checked = True
            End If
        Else
            Weibgu = If(frmCalendar.opt_Ib.Checked, "1", "2")
        End If

        Methods.ComboSet_Jinchal(com_Jinchal, PJINCHAL, Format(Schedule, "yyyyMMdd"), mUsrR)
        ' Must come before the exam combo setup, which reads com_Chojae.SelectedValue.
        ChojaeSetting()

        '검사 콤보 셋팅
        jMod.Combo.Exam(com_ExamIndex, CStr(com_Chojae.SelectedValue))

        ' Docks the sub-forms, so the calendar's dt_Ymd exists in its panel when the date is
        ' pushed into it below.
        Environment_Setting()

        ' Re-applies the requested date after Environment_Setting so the calendar shows it; with
        ' no valid date the calendar keeps its own value.
        If IsDate(sFormat(_Ymd, "0000-00-00")) Then
            Schedule = sFormat(_Ymd, "0000-00-00")
            frmCalendar.dt_Ymd.Value = Schedule
        End If

        stab_Main.SelectedTabIndex = 0
        Main_Display(jdibload)

        '기간
        txt_Gigan.Text = myVal(WSREC.Gigan)

        ControlsLoad()

        HotKey1.DataLoad(Me)
        ' DUR starts with the schedule date as yyyyMMdd and the 진찰 code selected in the combo
        ' filled above.
        DUR_Start(durClient, durPres, durRltSet, FromEntry, False, Me.Schedule.ToString("yyyyMMdd"), com_Jinchal.SelectedValue, "")

        ' A record is set up only when chart, type and date are all non-empty; And evaluates every
        ' comparison.
        If _Chart <> "" And _yuhyung <> "" And _Ymd <> "" Then
            JrSet(_Chart, _yuhyung, "", _Ymd, "", "", "", "", "", "", "", 0, "", "00", 0, 0, False, False)
        End If

        ' AndAlso keeps Length from being read on Nothing. Each late-bound order is inserted into
        ' the prescription form, then all are saved in one transaction, and False tells the caller
        ' the orders are already saved.
        If JYsArr IsNot Nothing AndAlso JYsArr.Length > 0 Then
            For i = 0 To JYsArr.Length - 1
                Dim ysjus = JYsArr(i)
                frmPrescription.OrderInsert_Ys(ysjus.Code, ysjus.WeCode, ysjus.Gu, ysjus.ilto, ysjus.Haesu, 1, ysjus.Yongbup, ysjus.Chamgo, ysjus.Gubun, False, "", "", "", "", "", "", "")
            Next
            Transaction(myCon, Function() saveClicked(False))
            Return False
        End If

        ' True means no preset orders were supplied and nothing was saved.
        Return True

    End Function

End Class
