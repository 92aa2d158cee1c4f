' Loads a patient visit into the EMR consultation form and builds the strings used to request a
' medication guide. The loaders (ChartCheck, Read_IB, Read_CalDB, Entry and the tablet callback)
' first clear the form's panes and then pass the chart, type and date to JrSet or mSearch, which
' fill the shared JrRecord, JyRecords and ItRecord. medInfoMakingString turns today's qualifying
' JyRecords lines into a delimited drug list whose layout depends on WSREC.Setup111.
' patientInfoSeek builds the matching patient query. Disposing the form writes the logout log,
' closes the DUR session and removes the temporary signature file.
Imports FarPoint.Win.Spread
Imports ComPublic
Imports pelnodexModCommon
Imports HiraDur

Imports pelnodexCalculateStructure.clsCalculateStructure
Imports cspModCommon.JsonModels
Imports cspModels.EmrDrPrescriptionRequest
Imports cspControls
Imports cspModels
Imports MySql.Data.MySqlClient

Partial Public Class frmEMRJinchal
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainJin, ComPublic.IPublicMain, ComPublic.IPublicNewJinchal


    ' <summary>
    ' 복약안내문 약정보를 만든다.
    ' tewonYakTrue 일반약 포함유무
    ' </summary>
    ' <param name="medCount">약개수를 반환한다.</param>
    ' <param name="tewonYakTrue">특원약을 포함할 것인가?(False - 미포함, True - 포함)</param>
    Private Function medInfoMakingString(ByRef medCount As Integer, Optional tewonYakTrue As Boolean = False) As String
        ' Holds the codes already written, so that in the Setup111 "1" layout each yCode appears
        ' only once.
        Dim MedDummy As New List(Of String)
        Dim result As String
        Dim yakName As String
        Dim durgInfoMedicine() As Methods.durgInfoMedicineRecord

        ' Slot 0 stays empty and entries start at 1, so medCount always equals the array's upper
        ' bound.
        ReDim Preserve durgInfoMedicine(0)
        medCount = 0

        For i As Long = 1 To UBound(JyRecords)
            With JyRecords(i)
                ' A line qualifies if hCode is 03 with mCode 10 or 20 (or 90 when 복약안내문에지참약추가 is
                ' on), or if hCode is 04 with a Wecode and a Yakgu that sorts after "2" as a
                ' string. It must also be ordered on JrRecord.Ymd and have a yCode.
                If ((Trim(.hCode) = "03" And (Trim(.mCode) = "10" Or Trim(.mCode) = "20" Or (BaseListData.병동.복약안내문에지참약추가 And Trim(.mCode) = "90"))) _
                            Or (Trim(.hCode) = "04" And Trim(.Wecode) <> "" And Trim(.Yakgu) > "2")) _
                            AndAlso Trim(.OrderDay) = Trim(JrRecord.Ymd) AndAlso Trim(.yCode) <> "" Then
                    ' In include mode, any line with Chongto above 1 is marked TewonYak "1" on the
                    ' shared JyRecords entry itself, so the flag remains after this call returns.
                    If tewonYakTrue AndAlso Trim(.TewonYak) <> "1" And .Chongto > 1 Then
                        .TewonYak = "1"
                    End If
                    ' Keeps a line only if its TewonYak flag matches the mode: False keeps lines
                    ' not flagged "1", True keeps only lines flagged "1".
                    If Not ((tewonYakTrue = False And Trim(.TewonYak) = "1") Or (tewonYakTrue = True And Trim(.TewonYak) <> "1")) Then
                        medCount = medCount + 1
                        ReDim Preserve durgInfoMedicine(medCount)
                        durgInfoMedicine(medCount).yCode = .yCode
                        ' Colons become semicolons because the colon separates fields in both
                        ' output layouts.
                        durgInfoMedicine(medCount).Yongbup = .Yongbup?.Replace(":", ";")
                        durgInfoMedicine(medCount).Haesu = .Haesu
                        durgInfoMedicine(medCount).Ilto = .Ilto
                        durgInfoMedicine(medCount).hToyak = .Htoyak
                        ' The amount written is OrderChongto, not the Chongto tested above.
                        durgInfoMedicine(medCount).Chongto = .OrderChongto
                    End If

                End If

            End With
        Next

        ' With no qualifying lines the result is an empty string and medCount stays 0.
        If medCount = 0 Then
            result = ""
        Else
            yakName = ""
            For i As Long = 1 To UBound(durgInfoMedicine)
                With durgInfoMedicine(i)
                    ' Setup111 "1" joins unique entries with "|", while any other value joins
                    ' every entry as code_yongbup_haesu_htoyak_chongto with ":". For example, code
                    ' A with Yongbup "1;2", Haesu 3 and Chongto 5 gives "A::N:5::3:5:1;2::8".
                    If WSREC.Setup111 = "1" Then
                        If Not (MedDummy.Contains(.yCode)) Then
                            Dim medString As String = .yCode & "::N:" & .Chongto & "::" & .Haesu & ":" & .Chongto & ":" & .Yongbup & "::8"

                            If (Trim(yakName) = "") Then
                                yakName = medString
                            Else
                                yakName = yakName & "|" & medString
                            End If
                            MedDummy.Add(.yCode)
                        End If
                    Else
                        Dim medString As String = .yCode & "_" & .Yongbup & "_" & .Haesu & "_" & .hToyak & "_" & .Chongto

                        If (Trim(yakName) = "") Then
                            yakName = medString
                        Else
                            yakName = yakName & ":" & medString
                        End If
                    End If

                End With
            Next
            result = yakName
        End If
        medInfoMakingString = result

    End Function
    ''' <summary>
    ''' 환자 정보를 구한다.
    ''' </summary>
    ''' <param name="medCout">약개수</param>
    ''' <param name="medInfo">약정보</param>
    Private Function patientInfoSeek(medCout As Integer, medInfo As String) As String
        Dim result As String = ""
        ' Setup111 "1" builds a parameter string that embeds medInfo, "2" builds a
        ' PATIENTGUIDEDETAIL query that sends medCout as count, and any other value returns "".
        Select Case WSREC.Setup111
            Case "1"
                ' The interpolated string spans several lines, so its line breaks and leading
                ' spaces are part of the result. Dates go through Val and "0000-00-00", so
                ' 19800102 becomes 1980-01-02. Bscode is cut into characters 1–3, 4–7 and 6–7.
                result = $"custid=YOUR_CUSTID&CustNo={WKSREC(JrRecord.Saup).Yoyangno}
    &menuid=mediguidesearch
    &patient={JrRecord.Chart}|{Format(Val(JrRecord.birthDay), "0000-00-00")}|{JrRecord.Suname}|{JrRecord.Sex}
    &Presc={JrRecord.jinchalName}|{JrRecord.Auto}|{Format(Val(JrRecord.Ymd), "0000-00-00")}||{Mid(ItRecord.Bscode, 1, 3)}|{Mid(ItRecord.Bscode, 4, 4)}|{Mid(ItRecord.Bscode, 6, 2)}|{pelnodexModCommon.modCommon.doctorNameSeek(JrRecord.Jinchal, ItRecord.Startymd)}||8
    {medInfo}
    &cUse=1
    &HospitalName={pelnodexModCommon.modCommon.WSREC.HosName} "
            Case "2"
                Dim guideStringUrl As String = "?Type=PATIENTGUIDEDETAIL"

                Dim yoyangno As String = "&key=" & WKSREC(JrRecord.Saup).Yoyangno
                Dim ckey As String = "&ckey=YOUR_CKEY"
                Dim strName As String = "&strname=" & JrRecord.Suname
                Dim Sex As String = "&sex=" & JrRecord.Sex
                Dim Age As String = "&age=" & JrRecord.Age
                ' number, diseaseidx, filldate and pname are sent with empty values.
                Dim Regist As String = "&number="
                Dim diseaseIdx As String = "&diseaseidx="
                Dim hname As String = "&hname=" & WKSREC(JrRecord.Saup).SangHo
                ' The doctor name is looked up by the visit date here, but by ItRecord.Startymd in
                ' the other layout.
                Dim Doctor As String = "&doctor=" & pelnodexModCommon.modCommon.doctorNameSeek(JrRecord.Jinchal, JrRecord.Ymd)
                Dim ward As String = "&ward=" & Mid(ItRecord.Bscode, 1, 3)
                Dim wardnum As String = "&wardnum=" & Mid(ItRecord.Bscode, 4, 4)
                Dim department As String = "&department=" & modDataSeek.ktNameSeek("16", JrRecord.Kwamok, HANBANG)
                Dim recipedate As String = "&recipedate=" & JrRecord.Ymd
                Dim filldate As String = "&filldate="
                Dim enterdate As String = "&enterdate=" & ItRecord.Ibymd
                ' The discharge date is looked up from the chart and the admission date.
                Dim outdate As String = "&outdate=" & modDataSeek.tewonDateSeek(JrRecord.Chart, ItRecord.Ibymd)
                Dim pname As String = "&pname="
                Dim count As String = "&count=" & medCout
                Dim preskey As String = "&preskey=" & JrRecord.Chart

                result = guideStringUrl & yoyangno & ckey & strName & Sex & Age & Regist &
                                diseaseIdx & hname & Doctor & ward & wardnum & department _
                                & recipedate & filldate & enterdate & outdate _
                                & pname & count & preskey

            Case Else

        End Select

        patientInfoSeek = result
    End Function

    Private Sub SungMinNetWorksLoad(chart As String)
        Dim ymd As String = Schedule.ToString("yyyyMMdd")
        ' Reads the jd rows for this chart on the scheduled day whose jd_check is below '4'.
        Dim jds As List(Of JdModel) = JdData.GetList("jd_yuhyung", Nothing, chart, ymd, Nothing, Nothing, "AND jd_check < '4' ")
        Dim Yuhyung As String = Nothing
        If Weibgu = "2" Then
            ' The jd row's type is used only when Weibgu is "2", and only from the first row.
            Yuhyung = CType(If(0 < jds.Count, jds.Item(0).Yuhyung, Nothing), String)
        End If

        ' A Nothing string compares equal to "" in VB, so a missing type also falls back to the bh
        ' record.
        If Yuhyung = "" Then
            Yuhyung = BhData.GetModel_LastYmd(chart, ymd, "bh_yuhyung").Yuhyung
        End If

        ' Passes isSmNetLoad True so that the loader can tell this path apart.
        ChartCheck(chart, Yuhyung, "", "", True)

    End Sub


    ''' <summary>
    ''' Forwards to the private overload with empty jinchal and chojae.
    ''' </summary>
    Public Sub ChartCheck(Chart As String, Optional Yuhyung As String = "", Optional ymd As String = "", Optional weibgu As String = "", Optional isSmNetLoad As Boolean = False)
        ChartCheck(Chart, Yuhyung, "", ymd, weibgu, "", isSmNetLoad)
    End Sub

    Private Sub ChartCheck(chart As String, yuhyung As String, jinchal As String, ymd As String, weibgu As String, chojae As String, Optional isSmNetLoad As Boolean = False)
        ' Without view permission ("1"), a message is shown and the form is left untouched.
        If Trim(UserRecord.aSelect) <> "1" Then
            modCommon.Msg(UserRecord.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, MessageBoxIcon.Stop, "")
            Exit Sub
        End If
        Call Clear_IB()
        Call Clear_Sub()

        txt_Chart.Text = chart
        ' An empty date defaults to the calendar's Schedule.
        If ymd = "" Then
            ymd = Format(Schedule, "yyyyMMdd")
        End If
        jMod.SetWeibgu(weibgu)

        ' A set PJINCHAL overrides the jinchal passed in.
        If Trim(PJINCHAL) <> "" Then
            jinchal = PJINCHAL
        End If

        ' JrSet runs even for a blank chart; in that case the method then only refocuses the chart
        ' box and returns before auto-loading.
        JrSet(chart, yuhyung, jinchal, ymd, chojae, "", "", "", "", "", "", 0, "", "00", 0, 0, isSmNetLoad, False)
        If Trim(chart) = "" Then
            txt_Chart.Focus()
            Exit Sub
        Else
            modCommon.PopUp_WjBunryu(chart, ymd)
            frmPrescription.sprCb.Focus()
            frmPrescription.LastFocus(frmPrescription.sprCb.Sheets("진료내역"), False)
        End If

        Call Methods.FirstChartAutoLoad(Me, UserRecord, JrRecord, ItRecord, PGNAME, EMRSignAuto)
    End Sub

    Private Sub PORead(ByVal Ymd As String)
        Dim psR As DataTable = New DataTable
        Dim sqlText As String
        Dim susulDate As String = ""
        Dim podacheje As Integer

        sqlText = ""
        ' Values are escaped with MySqlHelper.EscapeString, and Nothing is treated as "".
        sqlText += vbLf & "SELECT * FROM po "
        sqlText += vbLf & "WHERE po_chart = '" & MySqlHelper.EscapeString(If(JrRecord.Chart, "")) & "' "
        sqlText += vbLf & "  AND po_ibymd = '" & MySqlHelper.EscapeString(If(ItRecord.Ibymd, "")) & "' "
        ' Newest po_ymd comes first, so row 0 holds the latest record for this admission.
        sqlText += vbLf & "ORDER BY po_ymd DESC "

        psR = My_SELECT(myCon, sqlText, WSREC.DBDir)

        If psR.Rows.Count > 0 Then
            susulDate = Trim(psR.Rows(0)!po_susulymd & "")

            If IsDate(Dtrim(susulDate)) Then
                ' Counts days from surgery to Ymd, so surgery three days before Ymd gives 3. It is
                ' computed only if the surgery date parses.
                podacheje = DateDiff("d", Dtrim(susulDate), Dtrim(Ymd))
            End If

            txt_Opymd.Text = Dtrim(susulDate)
            ' A result of 0 (same day or unparsable date) leaves txt_Pod unchanged.
            If podacheje <> 0 Then
                txt_Pod.Text = podacheje
            End If
            txt_Diagnosis.Text = Trim(psR.Rows(0)!po_remark & "")
            txt_Operation.Text = Trim(psR.Rows(0)!po_operation & "")
        End If

        psR = Nothing
    End Sub

    Public Sub Read_IB(ByVal jdR As JdIbRecord) Implements IPublicMainJin.Read_IB
        Dim cwork As String

        Dim mJaeJin As String = ""
        Dim mER As String = ""
        Dim mTime As String = ""

        cwork = Format(Schedule, "yyyyMMdd")

        Clear_IB()  '기본정보
        Clear_Sub() '하부항목
        Clear_Data() '내역

        If SettingsBool.진료실_약수가검색초기화 Then
            frmYscode.YsInit()
        End If

        txt_Chart.Text = jdR.Chart
        lab_SexAge.Text = jdR.Sex & "/" & jdR.Nai


        If jdR.Kwase = "1" Then
            chk_Duty.Checked = True

            ' The Integer 1 is stored implicitly as the string "1".
            mJaeJin = 1
        End If

        ' Time, first-visit, exam and ER values are taken only when the calendar is not in Ib
        ' mode.
        If frmCalendar.opt_Ib.Checked = False Then
            txt_tdbTime.Text = jdR.Time

            ' An empty Chojae also equals Nothing, so only the exam index is set, and only when it
            ' is not blank.
            If jdR.Chojae <> Nothing Then
                com_Chojae.SelectedValue = jdR.Chojae
                com_ExamIndex.SelectedValue = jdR.GumJin
            Else
                If Not String.IsNullOrWhiteSpace(jdR.GumJin) Then
                    com_ExamIndex.SelectedValue = jdR.GumJin
                End If
            End If

            mTime = jdR.Time


            mER = jdR.ER
            If mER = "Y" Then
                chk_Stat.Checked = True
            End If

        End If

        ' For jdEtc16 "1" with ddnonftf 2 or 3, Jr1 and the Ddoc properties are set before mSearch
        ' runs.
        If jdR.jdEtc16 = "1" Then
            If jdR.ddnonftf = "2" OrElse
                jdR.ddnonftf = "3" Then
                JrRecord.Jr1 = "1"
                prop.Ddoc_ID = jdR.jdEtc15
                prop.Ddoc_NonFTF = jdR.ddnonftf
            End If
        End If

        Call mSearch(jdR.Chart, jdR.Yuhyung, jdR.Jinchal, cwork, jdR.Chojae, jdR.Gongsang, jdR.Ibymd, mTime, "", mJaeJin, jdR.itEtc21, 0, mER, "00", jdR.itAuto, jdR.ichAuto, jdR.Suname, jdR.ddTextReset)

        If Weibgu = "2" Then
            If modCommon.BaseListR.검진실.검진사용 Then
                ' The exam check runs only when the loaded JrRecord has Auto 0.
                If JrRecord.Auto = 0 Then
                    ExamCheck(jdR.jdEtc23)
                End If
            End If
        End If

    End Sub

    Public Sub Read_CalDB() Implements IPublicMainJin.Read_CalDB
        '오늘진료환자 링크시 호출
        Dim sChart As String
        Dim sYuhyung As String
        Dim sJinchal As String
        Dim sYmd As String
        Dim sChojae As String
        Dim sGongsang As String
        Dim sJaein As String
        Dim mTime As String
        Dim sYewe As String
        Dim sExamInd As String
        Dim sTewon As String
        Dim mER As String

        ' Reads the current form selections, but only chart, type, jinchal and date reach mSearch.
        sChart = txt_Chart.Text
        sYuhyung = com_Yuhyung.SelectedValue
        sJinchal = com_Jinchal.SelectedValue
        sYmd = Format(Schedule, "yyyyMMdd")
        sChojae = com_Chojae.SelectedValue
        sGongsang = com_Gongsang.SelectedValue
        sJaein = "" '재원투약시 미사용
        mTime = Replace(Replace(txt_tdbTime.Text, ":", ""), " ", "")
        sYewe = txt_Yewe.Text
        sExamInd = com_ExamIndex.SelectedValue
        sTewon = com_Gongsang.SelectedValue
        mER = ""

        ' Clear_IB is not called here, so the header fields keep their values.
        Call Clear_Sub()  '하부항목
        Call Clear_Data() '내역

        Call mSearch(sChart, sYuhyung, sJinchal, sYmd, "", "", "", "", "", "", "", 0, mER, "00", 0, 0, "", False)

        frmPrescription.sprCb.Focus()
        frmPrescription.LastFocus(Nothing, False)


    End Sub


    Public Sub Read_JinryoGaesan(Optional SdCheck As Boolean = False, Optional preCheckStart As Boolean = False, Optional ByRef preCheckMessage As String = "") Implements ComPublic.IPublicMain.Read_JinryoGaesan
        ' Fee calculation is skipped for Weibgu "1" unless Setup110 is "Y".
        If WSREC.Setup110 <> "Y" And Weibgu = "1" Then
            Exit Sub
        End If

        ' Passes the form's shared records to the fee calculation.
        frmsprSunap.JinryoGaesan(JrRecord, JyRecords, JsRecords, careR, ItRecord, WjtRecord, SdCheck, preCheckStart, preCheckMessage)
    End Sub

    Public Sub Entry(Saup As String, Weibgu As String, Chart As String, Yuhyung As String, Ymd As String)
        Dim schYmd As String
        Dim mJinchal As String = ""

        Dim sqlText As String
        Dim getData As DataTable

        Clear_IB()
        Clear_Data()
        Clear_Sub_UC()
        ' An eight-digit yyyyMMdd value becomes yyyy-MM-dd. If it is not a valid date, both schYmd
        ' and Ymd fall back to today.
        schYmd = Format(Val(Ymd), "0000-00-00")
        If Not IsDate(schYmd) Then
            schYmd = Format(DateTime.Now, "yyyy-MM-dd")
            Ymd = DateTime.Now.ToString("yyyyMMdd")
        End If

        Schedule = CDate(schYmd)
        frmCalendar.dt_Ymd.Value = Schedule
        frmCalendar.Makecal(True)
        If Weibgu = "1" Then
            frmCalendar.opt_Ib.Checked = True
        Else
            frmCalendar.opt_We.Checked = True
            JdIbForm.Tab_Main.SelectedTabIndex = 6
        End If

        ' The table name is JRTABLE plus the first six characters of Ymd, and the database is
        ' DbName joined with Saup.
        sqlText = "SELECT jr_jinchal FROM " & JRTABLE & Mid(Ymd, 1, 6) & ""
        sqlText += vbLf & "WHERE jr_saup = '" & MySqlHelper.EscapeString(If(Saup, "")) & "'"
        sqlText += vbLf & "  AND jr_weibgu = '" & MySqlHelper.EscapeString(If(Weibgu, "")) & "'"
        sqlText += vbLf & "  AND jr_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "'"
        sqlText += vbLf & "  AND jr_yuhyung = '" & MySqlHelper.EscapeString(If(Yuhyung, "")) & "'"
        sqlText += vbLf & "  AND jr_ymd  = '" & MySqlHelper.EscapeString(If(Ymd, "")) & "'"

        getData = My_SELECT(myCon, sqlText, DbName & Saup)
        If getData.Rows.Count > 0 Then
            ' If no row matches, mJinchal stays blank.
            mJinchal = getData.Rows(0)!jr_jinchal
        End If

        Call JrSet(Chart, Yuhyung, mJinchal, Ymd, "", "", "", "", "", "", "", 0, "", "00", 0, 0, False, False)

        ' The calendar is set from JrRecord after JrSet has filled it.
        frmCalendar.CalSet(JrRecord.Saup, Weibgu, JrRecord.Chart, JrRecord.Yuhyung, JrRecord.Jinchal, "")

        getData = Nothing
    End Sub

    Private Sub frmEMRJinchal_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        LoginLogInsert_Out(LogAuto, UserRecord, PGNAME)

        CsForm.CloseByName("frmFirstChart")

        ' If JINSU is set and a certificate exists, the pending batch is processed and the method
        ' returns early, so the DUR session is not closed and the signature file is not deleted.
        If JINSU AndAlso clsCert.certExistSeek(UserRecord, "01", PJINCHAL) Then
            batchCertList(False)
            Exit Sub
        End If

        ' The DUR session is closed unless Setup64 is "Y", in any letter case.
        If UCase(WSREC.Setup64) <> "Y" Then
            HIRADURClose(durClient, durPres, durRltSet)
        End If
        ' Under EMRSIGN 2, the signature file is deleted only when its name is set and the file
        ' exists.
        If EMRSIGN = 2 Then
            If Trim(EMRSignFile) <> "" Then
                If Dir(EMRSignFile) <> "" Then
                    Kill(EMRSignFile)
                End If
            End If
        End If
    End Sub

    Private Sub LoadChartFromTablet()
        jMod.Tablet.LoadChartFromTablet(
            Sub(result)
                ' Tuple items 1–4 map to chart, type, jinchal and isSmNetLoad; the date and weibgu
                ' are left empty, so the date defaults to Schedule.
                ChartCheck(result.Item1, result.Item2, result.Item3, "", "", result.Item4)
            End Sub)
    End Sub

End Class
