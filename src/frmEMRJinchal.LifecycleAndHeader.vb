' Sets up the patient chart form and its load sequence. The constructor builds the helper modules,
' the child forms and the tab and input controllers before any data is loaded. FirstSetting then
' runs the fixed load order: settings, schedule date, combos, the optional patient load and an
' optional prescription insert followed by a save. The key and double-click handlers for chart
' number and name run their lookups through Transaction with myCon. Schedule, Weibgu, OpenFlag and
' isMinimized are shared between these steps and the resize logic.
Imports System.Data.SqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar
Imports ComPublic
Imports Dapper
Imports System.Windows


Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "전역변수 Part"
    Dim _isToosuk As Boolean = False

    ''' <summary>
    ''' Child forms and search dialogs are created once with this form and disposed together in
    ''' FormClosed; those with Dock set to Fill fill whatever container they are placed in.
    ''' </summary>
    Private JdIbForm As frmJdIb = New frmJdIb
    Private frmHistory As New frmHistorys
    Private frmCodeBR As New frmCodeSearch With {.Name = "frmCodeBR"}
    Private frmCodeSK As New CodeSearch.UserSkCodeSearch
    Private frmCodeMC As New frmCodeSearch With {.Name = "frmCodeMC"}
    Private frmYscode As New frmYscodes
    Dim frmCalendar As New frmCalendar
    Dim frmSymptom As New frmSymptom
    Dim frmFood As New frmFoods With {.Dock = DockStyle.Fill}
    Dim frmSkcodes As New frmSkCodes With {.Dock = DockStyle.Fill}
    Dim frmPrescription As New frmPrescriptions With {.Dock = DockStyle.Fill}
    Dim frmVital As New frmVital With {.Dock = DockStyle.Fill}
    Dim frmTreatment As New frmTreatment With {.Dock = DockStyle.Fill}
    Dim TprForm As New frmTPR With {.Dock = DockStyle.Fill}
    Dim frmIOSheet As New frmIOSheet With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Both this field and the next are the same class, told apart only by the Name given here.
    ''' </summary>
    Dim frmDoctorRecord As frmDoctorRecords = New frmDoctorRecords With {.Dock = DockStyle.Fill, .Name = "frmDoctorRecord"}
    Dim frmElapsedRecord As frmDoctorRecords = New frmDoctorRecords With {.Dock = DockStyle.Fill, .Name = "frmElapsedRecord"}
    Dim frmPsyList As New frmPsyList With {.Dock = DockStyle.Fill}
    Dim frmPTresult As New frmPTresult
    Dim frmsprSunap As New frmsprSunap
    Dim frmJinryoImage As New frmJinryoImage
#End Region

#Region " Windows 양식 디자이너에서 생성된 코드 "
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' jMod must exist before the next lines, which use its ComEvents and Forms helpers to wire
        ' key and button events.
        jMod = New JinModule(Me)
        prop = New JinchalProp
        TtsLibrary = New JinModule.TTSLib(Me)
        jMod.ComEvents.SetKeyDownEvents(txt_Yewe)
        jMod.Forms.SetEventButtonsCommonForm(bBtn공통서식, bBtnMMSE, bBtnGDS, bBtnCDR, , bBtn통증평가기록지, , , bBtn중증도판정도구)
        jMod.Forms.SetCommonFormButtons(btnCommonForm_MMSE, btnCommonForm_GDS, btnCommonForm_CDR, btnCommonForm_통증평가기록, btnCommonForm_중증도판정도구)
        ' Binds Visible to prop.Ddoc_NonFTFVisible with formatting off and updates on validation,
        ' so prop must be created first.
        btn_ddnonftf.DataBindings.Add("Visible", prop, "Ddoc_NonFTFVisible", False, DataSourceUpdateMode.OnValidation)
        Dim strGanhoGBN As String = Val(Strings.Left(WSREC.GanhoGubun, 1))

        frmNurseRecord = New frmNurseRecords2 With {.Dock = DockStyle.Fill}
        ' frmInsulinData is created only when NewByEntry starts with Y or y; otherwise it may stay
        ' Nothing, which is why FormClosed disposes it with ?.
        If UCase(Strings.Left(WSREC.NewByEntry, 1)) = "Y" Then
            frmInsulinData = New frmInsulinData(True) With {.Dock = DockStyle.Fill}
        End If

        If UCase(Strings.Left(WSREC.YoungsuPrtProg, 1)) = "Y" Then
            'infectlist 테이블 생성
            TableCreate(myCon, "", WSREC.DBDir, "infectlist")
        End If

        frmChamgo = New frmConsultation()
        tipInfo = New ToolTip() With {.InitialDelay = 100, .AutoPopDelay = 20000, .ToolTipTitle = "인적사항 정보"}

        tabFixing = New TabFixing(stab_Main)
        ' TabMoving gets the prescription tab item and ShowTabMainSubItems as its callback.
        tabMoving = New TabMoving(Me, stab_Main, {sTabi_Prescription}, AddressOf ShowTabMainSubItems)

        inputController = New InputController(Me)
        frmTsProgressNote = New frmTsProg With {.Dock = DockStyle.Fill}

        txt_FirstCC.LanguageOption = RichTextBoxLanguageOptions.UIFonts
        txt_Special.LanguageOption = RichTextBoxLanguageOptions.UIFonts

        ' This check is an exact, case-sensitive match on "Y", unlike the UCase checks above;
        ' smNet may stay Nothing, hence smNet?.Dispose on close.
        If WSREC.Setup194 = "Y" Then
            smNet = New SungMinNetworks(SungMinNetworks.KindOfWrite.Database, AddressOf SungMinNetWorksLoad)
        End If
        LoadChartFromTablet()

        '소아과전용 성장 곡선 버튼 활성화
        If clsBaseList.Exists("소아과성장곡선신장", "사용") Or
            clsBaseList.Exists("소아과성장곡선체중", "사용") Or
            clsBaseList.Exists("소아과성장곡선머리둘레", "사용") Then
            btnChildGrowthGraph.Visible = True
        Else
            btnChildGrowthGraph.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Handles the save event of both rich text boxes; textBoxType picks the target, and nothing is
    ''' saved while no chart number is loaded.
    ''' </summary>
    Private Sub LegacyFontContextCc_OnSave(textBoxType As LegacyFontTextBoxType) Handles LegacyFontContextCc.OnSave, LegacyFontContextSpecial.OnSave
        Dim SqlStmt As String
        Dim DT As New DataTable
        Dim StrCC As String = "", SqlCC As String = ""

        If txt_Chart.Text = "" Then Exit Sub

        Select Case textBoxType

            Case LegacyFontTextBoxType.Cc
                '#     초진 CC
                StrCC = GetStr(RTrim(txt_FirstCC.Text), 0) '저장
                SqlCC = txt_FirstCC.Rtf '저장
                Dim SqlChart As String = txt_Chart.Text

                SqlStmt = ""
                SqlStmt += vbLf & "SELECT sjc_chart"
                SqlStmt += vbLf & "FROM sjc "
                SqlStmt += vbLf & "WHERE sjc_index = '0' "
                SqlStmt += vbLf & "  AND sjc_chart = @sjcChart   "

                ' Looks for the sjc row with index '0' for this chart; if none exists a new row is
                ' added, otherwise the existing row is updated.
                If DpQueryFirst(Of String)(myCon, SqlStmt, New With {.sjcChart = SqlChart}, WSREC.DBDir) Is Nothing Then
                    SqlStmt = ""
                    SqlStmt += vbLf & "REPLACE INTO sjc "
                    SqlStmt += vbLf & "( sjc_index, sjc_chart, sjc_jc, sjc_rtf, sjc_etc1, sjc_etc2, sjc_etc3 ) "
                    SqlStmt += vbLf & "VALUES "
                    SqlStmt += vbLf & "( '0', @sjcChart , @sjcJc, @sjcRtf, '', '', '' ) "

                    DpExecute(myCon, SqlStmt, New With {.sjcChart = SqlChart, .sjcJc = StrCC, .sjcRtf = SqlCC}, WSREC.DBDir)
                Else
                    SqlStmt = ""
                    SqlStmt += vbLf & "UPDATE sjc SET "
                    SqlStmt += vbLf & "      sjc_jc = @sjcJc"
                    SqlStmt += vbLf & "    , sjc_rtf = @sjcRtf"
                    SqlStmt += vbLf & "WHERE sjc_index = '0' "
                    SqlStmt += vbLf & "  AND sjc_chart = @sjcChart "

                    DpExecute(myCon, SqlStmt, New With {.sjcChart = SqlChart, .sjcJc = StrCC, .sjcRtf = SqlCC}, WSREC.DBDir)

                End If

            Case LegacyFontTextBoxType.Special '특이사항

                StrCC = GetStr(RTrim(txt_Special.Text), 0)
                SqlCC = txt_Special.Rtf
                '상태 체크 후 전송여부 체크
                If clsWj.CheckChamgoChanged(JrRecord.Chart, CDec(Val(txt_Special.Tag)), txt_Special.Text) = 1 Then
                    Dim txtChart = txt_Chart.Text

                    SqlStmt = "SELECT wj_chart
              FROM wj 
              WHERE wj_chart = @txtChart "
                    ' The wj lookup and update use the "cs2002" database, not WSREC.DBDir. If no
                    ' wj row exists for the chart, nothing is written, the Tag stays as it was,
                    ' and a not-saved message appears instead of the saved message below.
                    If DpQueryFirst(Of String)(myCon, SqlStmt, New With {.txtChart = txtChart}, "cs2002") IsNot Nothing Then
                        SqlStmt = "UPDATE wj SET
                wj_chamgo = @wValue,
                wj_rtf = @wRtf
                WHERE wj_chart = @TxtChart"

                        DpExecute(myCon, SqlStmt, New With {.wValue = StrCC, .wRtf = SqlCC, .txtChart = txtChart}, "cs2002")

                        Dim lg = WjData.SaveLog(SaveLogKind.WJTUpdate, UserRecord.ID, PGNAME, $"AND wj_chart = '{JrRecord.Chart}'")

                        ' The Tag is replaced with the SaveLog result, so the next change check
                        ' works from this save.
                        txt_Special.Tag = lg
                    Else
                        Msg("특이사항이 저장되지 않았습니다.", MessageBoxButtons.OK, 1, "")
                        Saving = False
                        Exit Sub
                    End If
                Else
                    ' When nothing changed, Saving is cleared and the handler returns with no
                    ' message.
                    Saving = False
                    Exit Sub
                End If
        End Select

        ' Reached only after a write; the label is 주요증상 for Cc and 특이사항 otherwise.
        Msg($"{If(textBoxType = LegacyFontTextBoxType.Cc, "주요증상", "특이사항")}이 저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub
#End Region

    ''' <summary>
    ''' Has no As clause, so it returns Object. It returns False after inserting the JYsArr
    ''' prescriptions and saving them, and True in every other case.
    ''' </summary>
    Public Function FirstSetting(Optional JdibLoad As Boolean = True, Optional _Chart As String = "", Optional _yuhyung As String = "", Optional _Ymd As String = "", Optional _Weibgu As String = "", Optional JYsArr As Object = Nothing)

        Table_Name()
        ' The PACS button stays visible only when this ini value is Y, in any case.
        Dim bChoiceHospi As String = IniFile_Read(BasePath & "\suclient.ini", "0002", "110")
        menu1.onLoad(Me)
        If UCase(bChoiceHospi) <> "Y" Then
            btnPacs.Visible = False
        End If
        Kicho_DbSetting()
        ' Schedule is set before mySettingLoad and the combos because they format it as yyyyMMdd;
        ' an unparsable _Ymd falls back to the current time.
        If IsDate(sFormat(_Ymd, "0000-00-00")) = True Then
            Me.Schedule = sFormat(_Ymd, "0000-00-00")
        Else
            Me.Schedule = DateTime.Now
        End If
        mySettingLoad()
        DisplaySet()
        Clear_IB()
        Clear_Data()

        ' "1" checks opt_Ib and any other non-empty value checks opt_We; an empty argument takes
        ' Weibgu from whichever option is already checked.
        If _Weibgu <> "" Then
            Weibgu = _Weibgu
            If Weibgu = "1" Then
                frmCalendar.opt_Ib.Checked = True
            Else
                frmCalendar.opt_We.Checked = True
            End If
        Else
            Weibgu = If(frmCalendar.opt_Ib.Checked = True, "1", "2")
        End If
        Call Methods.ComboSet_Jinchal(com_Jinchal, PJINCHAL, Format(Me.Schedule, "yyyyMMdd"), UserRecord)
        ' ChojaeSetting must come before the exam combo, which is filled from
        ' com_Chojae.SelectedValue.
        Call ChojaeSetting()
        jMod.Combo.Exam(com_ExamIndex, CStr(com_Chojae.SelectedValue))
        Call Btn_Display()
        Call Environment_Setting()
        ' Schedule is applied again after Environment_Setting and pushed to the calendar's date
        ' picker so the two agree.
        If IsDate(sFormat(_Ymd, "0000-00-00")) = True Then
            Me.Schedule = sFormat(_Ymd, "0000-00-00")
            frmCalendar.dt_Ymd.Value = Me.Schedule
        End If
        Me.stab_Main.SelectedTabIndex = 0
        Call Main_Display(JdibLoad)
        txt_Gigan.Text = myVal(WSREC.Gigan)

        Call ControlsLoad()        '컨트롤별 사이즈 및 위치 로드
        '아래는.... 소아과에서 수요 때문에

        If PGNAME = "수납등록" Then
            chkS.Visible = False

        End If
        ' Sub-items appear only for the 수납등록 program, when reading is enabled and the user's
        ' ReadingAuth is "9".
        btn_Viewer.ShowSubItems = PGNAME = "수납등록" AndAlso WSREC.UseReading AndAlso UserRecord.ReadingAuth = "9"

        modEMRDurModule.DUR_Start(durClient, durPres, durRltSet, FromEntry, False, Schedule.ToString("yyyyMMdd"), com_Jinchal.SelectedValue, "")


        ' A patient is loaded only when chart, type and date are all supplied.
        If _Chart <> "" AndAlso _yuhyung <> "" AndAlso _Ymd <> "" Then

            JrSet(_Chart, _yuhyung, "", _Ymd, "", "", "", "", "", "", "", 0, "", "00", 0, 0, False, False)
        End If

        ' JYsArr is late-bound; each item must expose Code, WeCode, Gu, ilto, Haesu, Yongbup,
        ' Chamgo and Gubun. All items are inserted first, then a single saveClicked(False) runs
        ' inside Transaction. An empty array returns True without saving.
        If JYsArr IsNot Nothing Then
            If JYsArr.Length > 0 Then
                For i = 0 To JYsArr.Length - 1
                    Dim item = JYsArr(i)
                    frmPrescription.OrderInsert_Ys(item.Code, item.WeCode, item.Gu, item.ilto, item.Haesu, 1, item.Yongbup, item.Chamgo, item.Gubun, False, "", "", "", "", "", "", "")
                Next
                Transaction(myCon, Function() As Boolean
                                       Return saveClicked(False)
                                   End Function)

                Return False
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function

    Private Sub DisplaySet()

        ' A display setting of 0 selects template "2"; any other value selects "1".
        Template(If(setting.prop화면디스플레이 = 0, "2", "1"))
        'type 2 : 현재 병원 타입
        'type 1 : 다른 병원 타입

    End Sub

    Private Sub frmEMRJinchal_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        jMod?.Dispose()
        JdIbForm.Dispose()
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
        TprForm.Dispose()
        frmIOSheet.Dispose()
        frmTsProgressNote.Dispose()
        frmDoctorRecord.Dispose()
        frmElapsedRecord.Dispose()
        frmInsulinData?.Dispose()
        frmPTresult.Dispose()
        frmsprSunap.Dispose()
        frmJinryoImage.Dispose()
        frmChamgo?.Dispose()
        tipInfo.Dispose()
        jMod.Tablet.Dispose()

        smNet?.Dispose()
        frmPsyList.Dispose()
    End Sub

    Private Sub frmEMRJinchal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Size_Record(False)

        ' OpenFlag is cleared only after the initial Size_Record(False), so the Resize handler
        ' ignores resizes until then.
        OpenFlag = False


        txt_Suname.ImeMode = ImeMode.Hangul
    End Sub
    'form 사이즈가 변하였을때 Size_Record()실행
    Private Sub frmEMRJinchal_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize

        ' The resize that minimizes and the first resize after restoring are both skipped. For
        ' example, minimize sets the flag and exits, restore clears it and exits, and only the
        ' next user resize reaches Size_Record(True).
        If Me.WindowState = FormWindowState.Minimized Then
            isMinimized = True
            Exit Sub
        Else
            If isMinimized Then
                isMinimized = False
                Exit Sub
            End If
        End If

        If OpenFlag = True OrElse isMinimized = True Then Exit Sub
        Call Size_Record(True)
    End Sub

    Private Sub txt_Chart_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Chart.DoubleClick
        Transaction(myCon, AddressOf txtChartDoubleClick)
    End Sub

    Private Sub txtChartDoubleClick()
        Dim Pname As String = ""
        Pname = Trim(txt_chart.text)
        ' Opens the lookup keyed by chart number through hotkey with Keys.V, mode 4 and the label
        ' 차트.
        hotkey(Keys.V, 4, "차트", Pname)
    End Sub

    Private Sub txt_Chart_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Chart.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If Trim(txt_Chart.Text) <> "" Then
                    ' Non-numeric input is rejected and cleared. Numeric input is padded to eight
                    ' digits, so "123" becomes "00000123" before ChartCheck.
                    If Not IsNumeric(txt_Chart.Text) Then
                        Msg("숫자로만 입력하세요", MessageBoxButtons.OK, 1, "")
                        txt_Chart.Text = ""
                        Exit Sub
                    End If
                    ' Focus moves to com_Chojae before ChartCheck runs.
                    com_Chojae.Focus()
                    ChartCheck(Format(Val(txt_Chart.Text), "00000000"), "", "", "", False)
                Else

                    txt_Chart.Focus()
                End If
        End Select
    End Sub

    Private Sub txt_Suname_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Suname.DoubleClick
        Transaction(myCon, AddressOf txtSuNameDoubleClick)
    End Sub

    Private Sub txtSuNameDoubleClick()
        Dim Pname As String = ""
        Pname = Trim(txt_Suname.Text)
        ' Same lookup as the chart double-click, keyed by the trimmed patient name under the label
        ' 수진자명.
        hotkey(Keys.V, 4, "수진자명", Pname)
    End Sub

    Private Sub txt_Suname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_Suname.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Transaction(myCon, AddressOf TxtSunameKeyDownEnter)
        End Select
    End Sub

    Private Sub TxtSunameKeyDownEnter()
        Dim Pname As String = ""
        If Trim(txt_Suname.Text) <> "" Then
            Pname = Trim(txt_Suname.Text)
            hotkey(Keys.V, 4, "수진자명", Pname)
        Else
            txt_Suname.Focus()
        End If
    End Sub

    Private Sub com_Jinchal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles com_Jinchal.SelectedIndexChanged
        ' Reacts only to user changes: it is skipped while OpenFlag is set or when the combo does
        ' not have focus, such as when it is filled in code.
        If OpenFlag Or Not com_Jinchal.Focused Then Exit Sub
        Call JdIbForm.mSearch()
        If (txt_Chart.Text <> "") Then
            ' The JdIbForm list is always refreshed; the current record is reloaded only when a
            ' chart number is present.
            ReloadMSearch()
        End If

    End Sub
    ''' <summary>
    ''' Clears the sub-controls and data first, then runs mSearch with the current chart, combo
    ''' values and the Schedule formatted as yyyyMMdd.
    ''' </summary>
    Private Sub ReloadMSearch()
        Call Clear_Sub_UC()
        Call Clear_Data()
        Call mSearch(txt_Chart.Text, com_Yuhyung.SelectedValue, com_Jinchal.SelectedValue, Format(Schedule, "yyyyMMdd"), com_Chojae.SelectedValue, "", "", "", "", "", "", 0, "", "00", 0, 0, "", False)
    End Sub
    Private Sub com_Yuhyung_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles com_Yuhyung.SelectedIndexChanged
        If txt_Chart.Text = "" Then Exit Sub
        If com_Yuhyung.Text <> "" Then
            ' Reloads only when the selected type differs from the loaded record's Yuhyung, so
            ' setting the combo to the record's own value does not trigger a reload.
            If com_Yuhyung.SelectedValue <> JrRecord.Yuhyung Then
                ReloadMSearch()
            End If
        Else
            Msg("유형을 입력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

    End Sub

    Private Sub com_Chojae_DropDown(sender As Object, e As EventArgs) Handles com_Chojae.DropDown
        ' Marks that the dropdown was opened by the user.
        ChojaeRe = True
    End Sub
End Class
