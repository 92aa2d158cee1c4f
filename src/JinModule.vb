' Reads a flag string for a consultation from the nmessage2 table and turns it into
' slash-separated codes for the non-face-to-face dialog. It opens an EMR viewer loaded by
' reflection, and it calls a patient by voice, either by queueing a row for a table or by speaking
' through SAPI, then records progress through jinryoIngUpdate. It also fills DotNetBar combo boxes
' with key/label dictionaries; the in/out list depends on the visit date and on settings. Every
' hand-built query passes its text values through SqlText, which escapes them for MySQL.
Imports melriLin.pelnodexScheduler.Samples
Imports melriLin.HanbangModule
Imports melriLin.JinModule
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class JinModule
    Inherits JinModuleInfo

    Partial Public Class FormsLib
        Inherits JinModuleInfo


#Region "비대면 진료 창"

        '이번 초진진찰과 연결된 2번째 비대면 진료 체크 가져온다.

        Private Function noConfrontLoad() As String
            ' 환자정보 nmessage2
            Dim cdText As String = "", dt As DataTable = Nothing, msg2_etc41 As String = ""
            ' Each text value goes through SqlText and sits inside quotes; the Encryptsql result
            ' is spliced in as returned, with no quotes added here.
            Dim cSql As String = "" : cSql = " SELECT * FROM nmessage2 "
            cSql = cSql + " WHERE msg2_ymd = '" + SqlText(JR.Ymd) + "' "
            cSql = cSql + " AND msg2_jumin = " + Encryptsql(JR.Jumin) + " "
            cSql = cSql + " AND msg2_saup = '" + SqlText(JR.Saup) + "' "
            cSql = cSql + " AND msg2_suname = '" + SqlText(JR.Suname) + "' "
            ' The consultation filter is added only when this business's kSetup10, trimmed and
            ' upper-cased, is "M". Otherwise any matching row for the date and person qualifies.
            If UCase(Trim(WKSREC(JR.Saup).kSetup10)) = "M" Then cSql = cSql + " AND msg2_jinchal = '" + SqlText(JR.Jinchal) + "' "

            ' Only the first row returned is read, and no ORDER BY is given, so with several
            ' matches the row picked depends on the database.
            dt = My_SELECT(myCon, cSql, WSREC.DBDir)
            ' With no row the result is "", and the E code for minors is not added either.
            If dt.Rows.Count < 1 Then
                dt.Dispose() : dt = Nothing
                Return ""
            Else
                msg2_etc41 = Trim(dt.Rows(0)("msg2_etc41") & "")
                dt.Dispose() : dt = Nothing
                ' Positions 1 to 3 of msg2_etc41 map to A, B and D. Example: "YNY" gives "A/D",
                ' and with an age under 18 it becomes "A/D/E". Mid returns "" past the end of the
                ' string, so a shorter value just skips the missing flags.
                If UCase(Mid(msg2_etc41, 1, 1)) = "Y" Then cdText = "A"
                If UCase(Mid(msg2_etc41, 2, 1)) = "Y" Then cdText = cdText + If(Trim(cdText) <> "", "/", "") + "B"
                If UCase(Mid(msg2_etc41, 3, 1)) = "Y" Then cdText = cdText + If(Trim(cdText) <> "", "/", "") + "D"
                If JR.Age < 18 Then cdText = cdText + If(Trim(cdText) <> "", "/", "") + "E"
                Return cdText
            End If

        End Function

        ''' <summary>
        ''' Leaves without a dialog unless Weibgu is "2", the date string is not before the cutoff
        ''' (yyyyMMdd strings compare correctly as text), and Jr1 is "I".
        ''' </summary>
        Public Sub ShowNonConfront()

            ' 한방진료일 경우에만 가능
            If JR.Weibgu <> "2" Or JR.Ymd < "20230601" Then Return
            ' 1주차 초진진찰만 가능
            If UCase(JR.Jr1) <> "I" Then Return

            ' When Auto is non-zero the stored NonConfront is kept. Only when Auto is 0 is the
            ' value read again from the database.
            Dim nc As String = JR.NonConfront
            ' 신규진료라면 이번 초진진찰과 연결된 2번째 비대면 진료 체크 가져온다.
            If JR.Auto = 0 Then nc = noConfrontLoad()

            Dim frm As New frmEMRNonConfront
            Dim controller = New NonConfrontController(frm, nc)
            ' The handler copies JR, changes NonConfront on the copy and assigns the whole copy
            ' back, so the result is written through JR's setter.
            AddHandler controller.OnSubmit, Sub(result As String)
                                                Dim jrData = JR
                                                jrData.NonConfront = result
                                                JR = jrData
                                            End Sub
            ' ShowDialog blocks, so OnSubmit fires while the dialog is open. The form is disposed
            ' only after it closes.
            frm.ShowDialog()
            frm.Dispose()


        End Sub

        Public Class EMRForm
            Inherits FormsLib

            Public Sub New(publicMain As Object)
                MyBase.New(publicMain)
            End Sub

            Public Sub Show_FormList()
                Dim cEMRNewViewer As Object
                ' The viewer is late-bound as Object, so the argument count and order are checked
                ' only at run time against the loaded class.
                cEMRNewViewer = DllReflection("pelnodexEMRNewViewer.dll", "clsEMRNewViewer")
                cEMRNewViewer.EMRFormList(WSREC, WKSREC, myCon, mUsrR, JR.Chart, JR.Ymd, JR.Suname, JR.Sex, CStr(JR.Age), It.Bscode, 0, APPPATH, 0)
            End Sub

            Public Sub Show_FormSave()
                Dim cEMRNewViewer As Object
                cEMRNewViewer = DllReflection("pelnodexEMRNewViewer.dll", "clsEMRNewViewer")
                ' The empty argument slots leave those optional parameters at their defaults.
                cEMRNewViewer.EMRFormSave(WSREC, WKSREC, myCon, JR.Saup, JR.Weibgu, JR.Chart, JR.Yuhyung, JR.Jinchal, JR.Ymd, JR.Suname, JR.Sex, CStr(JR.Age),
                                          JR.Gaewol, It.Bscode, It.Ibymd, mUsrR, , , , APPPATH, , EMRSignAuto)
            End Sub

        End Class
#End Region
    End Class

#Region "TTS"
    Public Class TTSLib
        Inherits JinModuleInfo
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub
        ''' <summary>
        ''' All parts are joined with And rather than AndAlso, so every operand is evaluated. Tab
        ''' index 2 counts only when Setup78 is not "Y".
        ''' </summary>
        Public ReadOnly Property Use As Boolean
            Get
                Dim idx As Integer = FrmJd_Ib.Tab_Main.SelectedTabIndex
                Return WSREC.ttsYn And Not FrmCalendar.opt_Ib.Checked And JinSu And (idx = 0 Or idx = 1 Or (idx = 2 And UCase(Trim(WSREC.Setup78)) <> "Y"))
            End Get
        End Property

        Public Sub CallTTS(chart As String, suname As String, ymd As String, yuhyung As String, jinchal As String, ttsChecked As Boolean, clsGoodoc As Object, Optional is_msearch_loaded As Boolean = False, Optional is_manual_call As Boolean = False)
            Dim is_tts_called = False
            ' AndAlso binds tighter than OrElse, so this reads as: not loaded from search, or (not
            ' a manual call and Use is true).
            If Not is_msearch_loaded OrElse Not is_manual_call AndAlso Use Then
                If Not ttsChecked Then
                    ' With "Y" or "C" the call is queued only if Setup148 is "Y". Otherwise
                    ' nothing is queued and is_tts_called stays False.
                    Select Case UCase(WSREC.Setup146)
                        Case "Y", "C" '테이블 예약
                            If UCase(WSREC.Setup148) = "Y" Then
                                ' The first queued order for the same chart, date and consultation
                                ' is removed by its tts_time before a new one is inserted, so a
                                ' repeated call queues the patient again.
                                Dim orders = TtsOrderData.GetList("tts_time", $"AND tts_chart = '{SqlText(chart)}' AND tts_ymd = '{SqlText(ymd)}' AND tts_jinchal = '{SqlText(jinchal)}'")
                                If orders.Count > 0 Then
                                    TtsOrderData.Delete($"AND tts_time = '{SqlText(orders(0).time)}'")
                                End If
                                TtsOrderData.Insert(, chart, suname, ymd, jinchal)
                                is_tts_called = True
                            End If
                        Case Else
                            Try
                                Dim siIni As String = Application.StartupPath & "\" & "SuClient.ini"
                                Dim str1 As String = IniFile_Read(siIni, "멘트", "01")
                                Dim str2 As String = IniFile_Read(siIni, "멘트", "02")
                                ' SAPI.SpVoice is created through its COM ProgID. Speak with flag
                                ' 0 returns only after the speech ends.
                                Dim vTTS = Activator.CreateInstance(Type.GetTypeFromProgID("SAPI.SpVoice"))
                                Dim strLists As New List(Of String)
                                ' The name is split into single characters joined by ten spaces,
                                ' so each one is spoken apart. For example, "ABC" is spoken as A,
                                ' B, C, followed by the first phrase.
                                For Each c As String In suname
                                    strLists.Add(c)
                                Next
                                vTTS.Speak(Join(strLists.ToArray, Space(10)) + str1, 0)
                                ' When Setup71 is "Y", the doctor name for today's date and this
                                ' consultation (excluding doctor_etc3 '1') is spoken before the
                                ' second phrase.
                                If WSREC.Setup71 = "Y" Then
                                    Dim staff_ymd = Format(Date.Now, "yyyyMMdd")
                                    Dim myung As String = DoctorData.GetModel("doctor_myung", DoctorData.GetWhereSql_InDoctor(staff_ymd, jinchal) + " AND doctor_etc3 <> '1' ").myung
                                    vTTS.Speak(myung + "          " + str2, 0)
                                ElseIf str2 <> "" Then
                                    vTTS.Speak(str2, 0)
                                End If
                            Catch ex As Exception
                            End Try
                            ' This is set after the Try block, so it is True even when speech
                            ' raised an exception.
                            is_tts_called = True
                    End Select
                End If
            End If
            ' The status "0" update runs only for calls not loaded from search in which a voice
            ' call or queue insert took place.
            If Not is_msearch_loaded Then
                If is_tts_called Then
                    jinryoIngUpdate(jinchal, ymd, "0", "", "", clsGoodoc, False)
                End If
            End If

            ' The status "3" update needs JinSu and Setup86 "Y". It runs when a call took place or
            ' when tab 0 or 1 is selected, and it passes is_tts_called on.
            If JinSu And UCase(Trim(WSREC.Setup86)) = "Y" Then
                If is_tts_called OrElse FrmJd_Ib.Tab_Main.SelectedTabIndex = 0 OrElse FrmJd_Ib.Tab_Main.SelectedTabIndex = 1 Then
                    jinryoIngUpdate(jinchal, ymd, "3", chart, yuhyung, clsGoodoc, is_tts_called)
                End If
            End If
        End Sub

    End Class
#End Region

    Partial Public Class ComboLib
        Inherits JinModuleInfo
        Public Sub New(publicMain As Object)
            MyBase.New(publicMain)
        End Sub

#Region "차재/공상/유형형/만성/순질구분/"

        ''' <summary>
        ''' The source is cleared and the members are set before binding. An empty dictionary leaves
        ''' the combo with no source.
        ''' </summary>
        Public Sub SetChojae(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
            Dim ymd As String = Format(Schedule, "yyyyMMdd")
            cmb.DataSource = Nothing
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            ' IIf gives "1" when opt_Ib is checked, otherwise "2".
            Dim dic = modDataSeek.GetDic_Chojae(HanBang, ymd, IIf(FrmCalendar.opt_Ib.Checked, "1", "2"), JR.Chart, It.It5, It.It6)
            If dic.Count > 0 Then
                cmb.DataSource = New BindingSource(dic, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' Fixed list. SelectedIndex -1 leaves nothing chosen, so the caller has to set the value.
        ''' </summary>
        Public Sub SetGongsang(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
            Dim dic As New Dictionary(Of String, String) From {
                {"0", "0 무"},
                {"1", "1 공상진료"},
                {"4", "4 보훈(수급권자)"},
                {"7", "7 보훈(무자격자)"},
                {"8", "8 6.25,예비역"},
                {"9", "9 군인공무원"},
                {"C", "C 차상위1종(희귀질환)"},
                {"E", "E 차상위2종(만성질환,18세미만)"},
                {"F", "F 차상위2종장애인(만성질환,18세미만)"},
                {"H", "H 희귀난치성질환 지원대상자"},
                {"G", "G 긴급복지의료 지원대상자"}
           }
            cmb.DataSource = New BindingSource(dic, Nothing)
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            cmb.SelectedIndex = -1
        End Sub

        Public Sub SetYuhyung(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
            Dim dic As New Dictionary(Of String, String) From {
                {"04", "04 보험"},
                {"05", "05 의료급여"},
                {"06", "06 일반"},
                {"07", "07 자보"},
                {"08", "08 산재"},
                {"09", "09 보험100%"}
            }
            cmb.DataSource = New BindingSource(dic, Nothing)
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            cmb.SelectedIndex = -1
        End Sub

        ''' <summary>
        ''' The default is the first entry when Setup119 is "Y", otherwise the second.
        ''' </summary>
        Public Sub SetManSung(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
            Dim dic As New Dictionary(Of String, String) From {
                {"0", "0 30일재진"},
                {"1", "1 90일재진"},
                {"2", "2 평생재진"},
                {"3", "3 만성질환관리제"}
           }
            cmb.DataSource = New BindingSource(dic, Nothing)
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            If UCase(WSREC.Setup119) = "Y" Then
                cmb.SelectedIndex = 0
            Else
                cmb.SelectedIndex = 1
            End If
        End Sub

        Public Sub SetSjGubun(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
            Dim dic As New Dictionary(Of String, String) From {
                {"0", "0 없음"},
                {"1", "1 특별진찰"},
                {"2", "2 정밀진단"},
                {"3", "3 진폐"},
                {"4", "4 병행진료"},
                {"5", "5 신체감정"},
                {"6", "6 건강진단1차"},
                {"7", "7 건강진단2차"},
                {"8", "8 산재관리의사"},
                {"9", "9 종결후 자애"},
                {"A", "A 종결후 보조기"}
            }
            cmb.DataSource = New BindingSource(dic, Nothing)
            cmb.DisplayMember = "Value"
            cmb.ValueMember = "Key"
            cmb.SelectedIndex = -1
        End Sub

        ''' <summary>
        ''' Reads fs_etc5 from the latest gubun 'N' row for this business dated on or before JR.Ymd.
        ''' ORDER BY and LIMIT are appended inside the where text.
        ''' </summary>
        Private Function GetFoodStaffEtc5() As String
            Dim vwhere As String = $"AND fs_gubun = 'N' AND fs_saup = '{SqlText(JR.Saup)}' AND fs_ymd <= '{SqlText(JR.Ymd)}' ORDER BY fs_ymd DESC LIMIT 1"
            Return FoodStaffData.GetModel("fs_etc5", vwhere).etc5
        End Function

        ''' <summary>
        ''' Rebuilds the in/out list for the current date and settings and keeps the earlier
        ''' selection when one exists. Keys are appended in display order, and on every path each
        ''' key is added at most once, which matters because Dictionary.Add throws on a duplicate.
        ''' </summary>
        Public Sub SetInOut(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
            Dim value As String = cmb.SelectedValue

            Dim dic As New Dictionary(Of String, String)
            Dim appendDic = Sub(key As String)
                                dic.Add(key, GetInOutGubun(key))
                            End Sub

            appendDic("0")

            If HanBang Then
                If JR.Ymd < "20230601" Then
                    appendDic("1")
                End If
                If WeIbGu = "2" Then
                    ' 건강보험 
                    If JR.Ymd >= "20220404" Then
                        appendDic("C")
                    End If
                    ' 자동차보험
                    If JR.Ymd >= "20230601" Then
                        appendDic("I")
                    End If
                End If
            Else

                If WeIbGu = "1" Then
                    ' When WeIbGu is "1", code 1 is offered only when PgName ends in "진료실".
                    If Right(PgName, 3) = "진료실" Then appendDic("1")
                Else

                    If JR.Ymd >= "20200508" AndAlso JR.Ymd < "20230601" Then appendDic("1") ' 외래통합관리 
                    If JR.Ymd >= "20200713" And JR.Saup <> "" Then        '식대부식재료비
                        Dim fs_etc5 As String = GetFoodStaffEtc5()
                        ' WKSREC is indexed by the numeric value of Saup. Codes 2 and 3 appear
                        ' together only when kSetup4 is not "Y" and the food-staff etc5 value is
                        ' "1".
                        If UCase(WKSREC(CInt(Val(JR.Saup))).kSetup4) <> "Y" And fs_etc5 = "1" Then
                            appendDic("2")
                            '있음
                            appendDic("3")
                            '없음
                        End If
                    End If

                    If JR.Ymd < "20230601" Then appendDic("4") '간병소견서
                    If JR.Ymd >= "20210925" Then appendDic("5") '방문검진
                    If JR.Ymd >= "20211201" Then appendDic("6") '결핵접촉자
                    If JR.Ymd >= "20220210" AndAlso JR.Ymd < "20230601" Then
                        appendDic("7") '소견서
                        appendDic("8") '질병유 
                        appendDic("9") '질병무
                    End If

                    If JR.Ymd >= "20220314" Then
                        appendDic("A")
                        'EMR전자의료전달체계의뢰서
                        appendDic("B")
                        '회송의뢰서
                    End If

                End If

                If WeIbGu = "2" Then

                    '건강보험 추가
                    If JR.Ymd >= "20220404" Then appendDic("C")
                    If JR.Ymd >= "20220405" Then appendDic("D")
                    If JR.Ymd >= "20220711" Then appendDic("E")
                    If JR.Ymd >= "20220727" Then appendDic("F")
                    If JR.Ymd >= "20220801" Then appendDic("G")
                    If JR.Ymd >= "20220829" Then appendDic("H")

                    '자동차보험
                    If JR.Ymd >= "20230601" Then appendDic("I")

                End If


            End If

            ' Rebinding replaces the previous list. The value saved before the rebuild is used to
            ' restore the selection.
            cmb.DataSource = New BindingSource(dic, Nothing)

            ' A string compared with Nothing equals "", so an empty prior value counts as no
            ' selection. When a value is restored, the display and value members are left as they
            ' were.
            If value <> Nothing Then
                cmb.SelectedValue = value
            Else
                cmb.DisplayMember = "Value"
                cmb.ValueMember = "Key"
                cmb.SelectedIndex = -1
            End If

        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Returns "" for Nothing and otherwise the MySQL-escaped text. Callers still supply the
    ''' surrounding quotes.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function
End Class
