' Sets up the form's table names, child-form wiring and user settings. It also sets the controls
' and combo lists that depend on inpatient or outpatient mode and on site setup flags. Table_Name
' picks the table-name fields from FromEntry and the setup flags, and Kicho_DBSetting then copies
' those fields into the child forms, so it must run after Table_Name. Main_Display sets Weibgu
' from the calendar's inpatient option, rebuilds the combo lists, toggles buttons and tabs, and
' ends with ShowTabMainSubItems. The remaining members serve the form's interfaces: a
' prescription-day overlap check with a user prompt, a lookup of prescription days from the Gyobu
' combo, and small state properties.
Imports ComPublic
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports DevExpressLib.BarButtonItemL.Extensions

Partial Public Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INewJinchal, IPublicMainJin, IPublicMain, IPublicNewJinchal

    ''' <summary>
    ''' Chooses the table-name fields used by the rest of the form. The "c"-prefixed set is used
    ''' only when FromEntry is True and Setup4 is "Y" in any case. In that set JSTABLE stays "js"
    ''' unless JungmyungPrt is also "Y". Every other combination, including FromEntry False, gets
    ''' the plain names, and DbName is JinryoDir in all branches.
    ''' </summary>
    Private Sub Table_Name()
        If FromEntry = False Then
            JITEM = "jinryo"
            JRTABLE = "jr"
            JYTABLE = "jy"
            JSTABLE = "js"
            JNTABLE = "jn"
            JCTABLE = "jc"
            KBTABLE = "kb"
            DbName = WSREC.JinryoDir
        ElseIf FromEntry = True Then
            If UCase(WSREC.Setup4) = "Y" Then
                JITEM = "chung"
                JRTABLE = "cjr"
                JYTABLE = "cjy"
                If UCase(WSREC.JungmyungPrt) = "Y" Then
                    JSTABLE = "cjs"
                Else
                    JSTABLE = "js"
                End If
                JCTABLE = "cjc"
                JNTABLE = "cjn"
                KBTABLE = "ckb"
                DbName = WSREC.JinryoDir
            Else
                JITEM = "jinryo"
                JRTABLE = "jr"
                JYTABLE = "jy"
                JSTABLE = "js"
                JNTABLE = "jn"
                JCTABLE = "jc"
                KBTABLE = "kb"
                DbName = WSREC.JinryoDir
            End If
        End If
        ' These names are the same in every mode, so they are assigned after the branch.
        JITABLE = "ji"

        SYTABLE = "sy"
        CHTABLE = "ch"
        LATABLE = "la"
        SNTABLE = "sn"
        SKTABLE = "sk"

    End Sub
    ''' <summary>
    ''' Pushes the database and table names into the child forms. It reads the fields that
    ''' Table_Name fills, so running it first would hand the children whatever those fields held
    ''' before. frmChamgo receives JITABLE as its JITEM, while the other forms receive JITEM.
    ''' </summary>
    Public Sub Kicho_DBSetting()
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

        With frmJd_ib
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
    ''' A display setting of 0 docks the right-hand panel and its splitter to the left, and any
    ''' other value docks them to the right. Both get the same side so they stay together.
    ''' </summary>
    Private Sub DisplaySet()
        If setting.prop화면디스플레이 = 0 Then
            pnl우측.Dock = DockStyle.Left
            split우측.Dock = DockStyle.Left
        Else
            pnl우측.Dock = DockStyle.Right
            split우측.Dock = DockStyle.Right
        End If
    End Sub

    ''' <summary>
    ''' Loads this user's settings for the current program name, then copies each value onto the
    ''' child form or control that uses it. The tab-moving settings are applied last.
    ''' </summary>
    Private Sub mySettingLoad()
        setting.SettingLoad(mUsrR.ID, PGNAME, Nothing)

        frmPrescription.UseBlink = setting.prop처방내역하단탭깜빡임
        frmCalendar.opt_Ib.Checked = setting.prop입원기본사용
        frmSkcodes.KeyEnter_SelectDown = setting.prop상병입력후포커스하단
        frmYscode.NotSelf = setting.prop약수가조회시지참약제외
        frmPrescription.NotSelf = setting.prop약수가조회시지참약제외
        frmDoctorRecord.ccHotkey = setting.propCCHotkey
        frmElapsedRecord.ccHotkey = setting.propCCHotkey
        frmJd_ib.UseWereSoundAlert = setting.prop외래환자소리알림설정
        chkS.Checked = setting.prop음성호출기본설정_호출안함

        tab_주요증상.SelectedTabIndex = setting.Prop주요증상기본탭설정

        SettingLoad_TabMoving()
    End Sub
    ''' <summary>
    ''' Delegates the first chart load to the shared public class, passing this form, the user, the
    ''' current JR record and the auto-sign flag.
    ''' </summary>
    Private Sub FirstChartLoad()
        Dim clsPub As New clsComPublic
        clsPub.FirstChartLoad(Me, mUsrR, JR, PGNAME, EMRSignAuto)
    End Sub


    ''' <summary>
    ''' Rebuilds the form for the current inpatient or outpatient mode. Buttons are first shown or
    ''' hidden from setup flags, user department and PGNAME. The mode branch then sets labels,
    ''' editable fields, tabs and the receipt panel. Passing jdibLoad False skips frmJd_ib.mSearch,
    ''' but the prescription sheet is still redrawn.
    ''' </summary>
    Public Sub Main_Display(Optional jdibLoad As Boolean = True) Implements IPublicMainJin.Main_Display
        Dim xTemp() As String = Split(clientSetupRead("0002", "152"), ",")

        ' The consult list reads Weibgu, so it is set here from the current mode before the lists
        ' are built.
        Weibgu = If(frmCalendar.opt_Ib.Checked = True, "1", "2")
        Call ComBoxSet(Format(Schedule, "yyyyMMdd"))

        ' This bar item is hidden in every mode. Only the form button below varies: it is set from
        ' jMod.IsJinryo here and may be overridden later by PGNAME.
        bBtn청구사전점검.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        btn청구사전점검.Visible = jMod.IsJinryo

        bBtn마약류의료쇼핑방지조회.Visibility = Visibility(mUsrR.Bu = "06")
        bBtn마약류의료쇼핑방지키등록.Visibility = Visibility(mUsrR.Bu = "06")

        Dim useKunkun As Boolean = WSREC.JuyoKwamok = "1"
        Dim toosukSangtai As Boolean = pelnodexModCommon.modCommon.BaseListR.투석실.투석오더사용여부

        btnTop검안저장.Visible = useKunkun
        btnTop_검안결과.Visible = useKunkun Or toosukSangtai
        ' The button shows the eye-exam label when the main subject flag is "1". Otherwise it
        ' appears only when dialysis orders are in use, and carries the dialysis label.
        btnTop_검안결과.Text = If(useKunkun, "검안결과", "투석결과")
        btnTop_src.Visible = useKunkun
        btnTop_안과검사.Visible = useKunkun AndAlso pelnodexModCommon.modCommon.BaseListR.검안실.안과검사환자연동

        If WSREC.Setup153 <> "Y" Then btnTop_EMR뷰어.Visible = False

        bBtn진료수정이력조회.Visibility = Visibility(UCase(WSREC.Setup30) = "Y")
        bBtn일괄전자서명.Visibility = Visibility(UCase(WSREC.Setup30) = "Y")
        bBtn전자서명내역조회.Visibility = Visibility(UCase(WSREC.Setup30) = "Y")

        btnTop_차트.Text = If(PGNAME = "수납등록", "한방", "차트")

        bBtn예방접종.Visibility = Visibility(Strings.Left(WSREC.Setup211, 1) = "Y")
        ' Surgery booking shows only when Setup191 is below 2 and Setup91 is "Y". For example,
        ' Setup191 "3" hides it whatever Setup91 holds.
        btnTop_수술예약.Visible = Val(WSREC.Setup191) < 2 And WSREC.Setup91 = "Y"

        bBtn케어약정수납.Visibility = Visibility(PGNAME = "수납등록" AndAlso UCase(WSREC.Setup251) = "Y")

        btnTop_당직일지.Visible = PGNAME = "진료실" AndAlso mUsrR.Bu = "06"

        chkS.Visible = UCase(WSREC.Setup146) = "C"
        bBtn똑딱어드민웹뷰.Visibility = Visibility(WSREC.AutoRegist AndAlso WSREC.ARinterlockP = "2")

        ' Overrides the IsJinryo-based visibility set above. Reception always hides the check, the
        ' clinic and order screens follow preCheckUsing, and any other PGNAME keeps the IsJinryo
        ' value.
        Select Case PGNAME
            Case "수납등록"
                bBtn청구사전점검.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btn청구사전점검.Visible = False
            Case "진료실", "처방등록"
                btn청구사전점검.Visible = If(WSREC.preCheckUsing, True, False)
        End Select

        btnTop_공통서식.Visible = WSREC.UseCommonForm
        chkS.Visible = UCase(WSREC.Setup146) = "C"

        bBtn미비기록관리.Visibility = Visibility(WSREC.UseEMR)


        ' In the inpatient branch the consult label replaces the apply label, Yewe is forced to
        ' "*", the period is cleared and the exam index is locked. Inpatient-only tabs such as
        ' ward, diagnosis and food are shown, and the receipt panel follows Setup110.
        If frmCalendar.opt_Ib.Checked = True Then
            lblTop_초재진.Text = "구분"
            lblTop_적용.Text = "협진"
            bBtn상급병실일괄미적용.SetVisible(True)
            txt_Chart.ReadOnly = False
            txt_Suname.ReadOnly = False
            txt_Yewe.Text = "*"
            txt_Gigan.Text = ""
            com_ExamIndex.Enabled = False

            btnTop_지참약.Visible = True
            btnTop_Consult.Visible = True

            If WSREC.Setup153 = "Y" Then btnTop_서식관리.Visible = True

            tabi_Jujung.Visible = True
            tabi_Dayjung.Visible = True
            tabi_진단.Visible = True
            tabi_Ward.Visible = True
            tabi_Tki.Visible = True
            tabi_joje.Visible = True
            tabi_Food.Visible = True
            pnl_Sunap.Visible = If(WSREC.Setup110 = "Y", True, False)
            If jdibLoad = True Then frmJd_ib.mSearch()
            frmPrescription.SheetDisplay()
        Else
            lblTop_초재진.Text = "초재진"
            lblTop_적용.Text = "적용"
            bBtn상급병실일괄미적용.SetVisible(False)
            chk_Gongdong.Enabled = False
            ' The outpatient chart and name boxes are locked only when Local is "M" and the
            ' program name ends in "진료실". Otherwise they are unlocked and enabled.
            If UCase(Trim(WSREC.Local)) = "M" And Strings.Right(PGNAME, 3) = "진료실" Then
                txt_Chart.ReadOnly = True
                txt_Suname.ReadOnly = True
            Else
                txt_Chart.ReadOnly = False
                txt_Suname.ReadOnly = False
                txt_Chart.Enabled = True
                txt_Suname.Enabled = True
            End If
            txt_Yewe.Text = WSREC.Yewe
            txt_Gigan.Text = myVal(WSREC.Gigan)
            com_ExamIndex.Enabled = True
            btnTop_지참약.Visible = False
            btnTop_Consult.Visible = False
            btnTop_서식관리.Visible = False

            tabi_Jujung.Visible = True
            tabi_Dayjung.Visible = True
            tabi_진단.Visible = False
            tabi_Ward.Visible = False
            tabi_Tki.Visible = True
            tabi_joje.Visible = True
            tabi_Food.Visible = False
            pnl_Sunap.Visible = True
            If jdibLoad = True Then frmJd_ib.mSearch()
            frmPrescription.SheetDisplay()
        End If

        ' Reads the Weibgu value set at the top of this method, so it follows the same mode as the
        ' branch above.
        bBtn외래마약향정출력.SetVisible(Weibgu = "2")
        bBtn투석마약향정출력.SetVisible(False)

        ShowTabMainSubItems()
    End Sub

    ''' <summary>
    ''' Sets sub-tab visibility from the main subject flag, NewByEntry, Setup191, the dialysis
    ''' setting and the inpatient option, and caches the dialysis flag in _isToosuk. Hide_Tab is
    ''' called last so it sees the final visibility of every tab.
    ''' </summary>
    Private Sub ShowTabMainSubItems()
        Dim viewNaewon As Boolean = frmCalendar.opt_Ib.Checked

        stabi_opHistory.Visible = WSREC.JuyoKwamok = "1"
        stabi_안과검사.Visible = WSREC.JuyoKwamok = "1" AndAlso pelnodexModCommon.modCommon.BaseListR.검안실.안과검사환자연동
        stabi_인슐린.Visible = UCase(Strings.Left(WSREC.NewByEntry, 1)) = "Y"

        stabi_처방내역.Visible = True
        stabi_진료이미지.Visible = True

        ' When vital signs are split into their own screen, this sub-tab is hidden in both modes.
        ' Otherwise it shows only for inpatients, like the nursing, observation and IO tabs below.
        If SettingsBool.진료실_바이탈사인분리 Then
            stabi_VitalSign.Visible = False
        Else
            stabi_VitalSign.Visible = viewNaewon
        End If

        stabi_간호및처치.Visible = viewNaewon
        stabi_임상관찰.Visible = viewNaewon
        stabi_IOSheet.Visible = viewNaewon

        stabi_PT경과기록.Visible = True

        If Val(WSREC.Setup191) = 3 Then
            stabi_정신치료내역.Visible = True
        Else
            stabi_정신치료내역.Visible = False
        End If

        Me._isToosuk = pelnodexModCommon.modCommon.BaseListR.투석실.투석오더사용여부
        If Me._isToosuk Then
            stabi_투석실경과기록.Visible = True
        Else
            stabi_투석실경과기록.Visible = False
        End If

        tabMoving.Hide_Tab()
    End Sub

    ''' <summary>
    ''' Rebuilds the first/return visit list for the scheduled date and the current mode ("1"
    ''' inpatient, "2" outpatient). The data source is cleared first; when the lookup returns no
    ''' entries it stays cleared, leaving the combo empty.
    ''' </summary>
    Public Sub ChojaeSetting() Implements IPublicMain.ChojaeSetting
        Dim mYmd As String = Format(Schedule, "yyyyMMdd")

        With com_Chojae
            .DataSource = Nothing
            Dim myDic As Dictionary(Of String, String) = GetDic_Chojae(HANBANG, mYmd, If(frmCalendar.opt_Ib.Checked, "1", "2"), JR.Chart, It.It5, It.It6)
            If myDic.Count > 0 Then
                .DataSource = New BindingSource(myDic, Nothing)
                .DisplayMember = "Value"
                .ValueMember = "Key"
            End If
        End With
    End Sub
    ''' <summary>
    ''' Binds each code combo to a Dictionary through a BindingSource that shows Value and stores
    ''' Key. SelectedIndex -1 leaves a combo with no selection. Keys within each list must be
    ''' unique, because Dictionary.Add throws on a repeated key.
    ''' </summary>
    Private Sub ComBoxSet(Ymd As String)
        Dim myStr As String

        With com_Gongsang
            Dim comboSource As New Dictionary(Of String, String)()
            comboSource.Add("0", "0 무")
            comboSource.Add("1", "1 공상진료")
            comboSource.Add("4", "4 보훈(수급권자)")
            comboSource.Add("7", "7 보훈(무자격자)")
            comboSource.Add("8", "8 6.25,예비역")
            comboSource.Add("9", "9 군인공무원")
            comboSource.Add("C", "C 차상위1종(희귀질환)")
            comboSource.Add("E", "E 차상위2종(만성질환,18세미만)")
            comboSource.Add("F", "F 차상위2종장애인(만성질환,18세미만)")
            comboSource.Add("H", "H 희귀난치성질환 지원대상자")
            comboSource.Add("G", "G 긴급복지의료 지원대상자")
            .DataSource = New BindingSource(comboSource, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
            .SelectedIndex = -1

        End With

        With com_Yuhyung
            Dim comboSource As New Dictionary(Of String, String)()
            comboSource.Add("04", "04 보험")
            comboSource.Add("05", "05 의료급여")
            comboSource.Add("06", "06 일반")
            comboSource.Add("07", "07 자보")
            comboSource.Add("08", "08 산재")
            comboSource.Add("09", "09 보험100%")
            .DataSource = New BindingSource(comboSource, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
            .SelectedIndex = -1

        End With

        With com_Mansung
            Dim comboSource As New Dictionary(Of String, String)()
            comboSource.Add("0", "0 30일재진")
            comboSource.Add("1", "1 90일재진")
            comboSource.Add("2", "2 평생재진")
            comboSource.Add("3", "3 만성질환관리제")
            .DataSource = New BindingSource(comboSource, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
            ' Sets the default index. Setup119 "Y" in any case selects the first entry (key "0"),
            ' and anything else selects the second (key "1").
            If UCase(WSREC.Setup119) = "Y" Then
                .SelectedIndex = 0
            Else
                .SelectedIndex = 1
            End If
        End With

        With com_SjGubun
            Dim comboSource As New Dictionary(Of String, String)()
            comboSource.Add("0", "0 없음")
            comboSource.Add("1", "1 특별진찰")
            comboSource.Add("2", "2 정밀진단")
            comboSource.Add("3", "3 진폐")
            comboSource.Add("4", "4 병행진료")
            comboSource.Add("5", "5 신체감정")
            comboSource.Add("6", "6 건강진단1차")
            comboSource.Add("7", "7 건강진단2차")
            comboSource.Add("8", "8 산재관리의사")
            comboSource.Add("9", "9 종결후 자애")
            comboSource.Add("A", "A 종결후 보조기")
            .DataSource = New BindingSource(comboSource, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
            .SelectedIndex = -1
        End With
        ' The consult combo is rebound below, so the data source set by SetConsult is replaced
        ' there.
        jMod.Combo.SetInOut(com_InOut)
        jMod.Combo.SetConsult(com_Consult)

        myStr = ""
        ' The current text is read before rebinding and written back afterward when it is
        ' non-blank. Inpatients (Weibgu "1") get the consult types. Otherwise the list holds only
        ' "0", plus the two veteran entries when Setup122 is "Y".
        With com_Consult
            myStr = Trim(.Text)
            Dim comboSource As New Dictionary(Of String, String)()
            If Trim(Weibgu) = "1" Then
                comboSource.Add("0", "0 없음")
                comboSource.Add("1", "1 타유형협진")
                comboSource.Add("2", "2 정신과협진")
                comboSource.Add("4", "4 한방협진")
                comboSource.Add("9", "9 일반협진")
            Else
                comboSource.Add("0", "0 없음")
                If UCase(WSREC.Setup122) = "Y" Then
                    comboSource.Add("5", "5 보훈일반질환")
                    comboSource.Add("6", "6 보훈감면X")
                End If
            End If
            .DataSource = New BindingSource(comboSource, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
            .Enabled = True
            If Trim(myStr) <> "" Then
                .Text = myStr
            End If
        End With

    End Sub
    ''' <summary>
    ''' True only when all of these hold: the record is not herbal and dated on or after 20150715
    ''' (compared as yyyyMMdd strings), Setup238 is "Y", and Weibgu and It5 are "1". It6 must also
    ''' be "1" when Setup104 is not "Y", or "9" when it is. And binds tighter than Or, so the two
    ''' It6 cases are alternatives. For example, Setup104 "N" with It6 "1" gives True, while
    ''' Setup104 "Y" with It6 "1" gives False.
    ''' </summary>
    Private ReadOnly Property WhanWha As Boolean
        Get
            Return Not HANBANG AndAlso (Trim(JR.Ymd) >= "20150715" And UCase(WSREC.Setup238) = "Y" _
                And Trim(JR.Weibgu) = "1" And Trim(It.It5) = "1" And (
                UCase(WSREC.Setup104) <> "Y" And Trim(It.It6) = "1" Or
                UCase(WSREC.Setup104) = "Y" And Trim(It.It6) = "9"))
        End Get
    End Property

    ''' <summary>
    ''' False only when Setup4 is exactly "Y" and PGNAME ends in "처방등록". Any other pair allows
    ''' updates.
    ''' </summary>
    Private ReadOnly Property CanDataUpdate() As Boolean
        Get
            Dim PGN4 As String = Strings.Right(PGNAME, 4)
            If WSREC.Setup4 = "Y" And PGN4 = "처방등록" Then
                Return False
            End If
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when the user answers No to the overlap warning. Each line with hCode
    ''' "03", mCode "10", empty Wecode and non-empty Sungbun is checked against the visit date,
    ''' passing Sungbun characters 1-4 and 7. The first check that returns False stops the loop and
    ''' suppresses the prompt. The prompt also needs at least one qualifying line, so an empty array
    ''' returns False without asking.
    ''' </summary>
    Public Function medDuplicate(wJr As jrRecord, tJy() As jyRecord, Ymd As String) As Boolean Implements IPublicMainJin.medDuplicate
        Dim medDup As Boolean = True

        Dim i As Integer
        Dim ch As Boolean = False
        With tJy
            For i = 0 To UBound(tJy)
                With tJy(i)
                    If Trim(.hCode) = "03" And Trim(.mCode) = "10" And Trim(.Wecode) = "" And Trim(.Sungbun) <> "" Then
                        If medDuplicateCheck(wJr, Ymd, .yCode, .Myung, Mid(.Sungbun, 1, 4), Mid(.Sungbun, 7, 1), "") = False Then
                            medDup = False
                            Exit For
                        End If
                        ch = True
                    End If
                End With
            Next
            medDuplicate = False
            If ch = True And medDup = True Then
                If Msg(Format(Val(wJr.Ymd), "0000년 00월 00일") & " 의 원외처방 의약품중 내복약이 처방일수가 중복되었습니다.!!" & vbCrLf &
                       "그래도 계속 처방하시겠습니까?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, "") = DialogResult.No Then
                    medDuplicate = True
                Else
                    ' On Yes, the reference form opens on its first tab with entry "CT001"
                    ' selected. DoEvents keeps the UI running while this method waits for the user
                    ' to hide that form.
                    With frmChamgo
                        .Visible = True
                        .TopMost = True
                        .Tab_Display(0)
                        .com_Chamgo.SelectedIndex = -1
                        .com_Chamgo.SelectedValue = "CT001"
                        Do
                            Application.DoEvents()
                        Loop Until .Visible = False
                        .TopMost = False
                    End With
                End If
            End If
        End With
    End Function
    Public Property ChkPulvState As Boolean Implements IPublicMainJin.ChkPulvState
        Get
            Return chkPulv.Checked
        End Get
        Set(value As Boolean)
            chkPulv.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Returns "20" while the dialysis box is checked, otherwise an empty string.
    ''' </summary>
    Public ReadOnly Property buBCode() As String Implements IPublicMainJin.buBCode
        Get
            If chk투석.Checked = False Then
                buBCode = ""
            Else
                buBCode = "20"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Looks up the prescription days for a Gyobu value from the combo items, each read as
    ''' "gyobu:days". The first item whose parts are both numeric and whose first part equals sGyobu
    ''' wins; for example, item "3:7" with sGyobu 3 gives 7. Items without a colon or with
    ''' non-numeric parts are skipped, and no match returns 0.
    ''' </summary>
    Public Function CherbangIlsu(sGyobu As Integer) As Integer Implements IPublicMainJin.CherbangIlsu
        Dim Gy As String = ""
        Dim Cb As String = ""
        CherbangIlsu = 0
        With com_Gyobu
            Dim myInt As Integer
            For myInt = 0 To .Items.Count - 1
                Dim xTemp() As String = Split(.Items(myInt), ":")
                Gy = xTemp(0)
                If UBound(xTemp) >= 1 Then Cb = Trim(xTemp(1)) Else Cb = ""
                If IsNumeric(Gy) And IsNumeric(Cb) Then
                    If CInt(Gy) = sGyobu Then
                        CherbangIlsu = Val(Cb)
                        Exit For
                    End If
                End If
            Next
        End With
    End Function
End Class
