' Stands in for the in-house library pelnodexModCommon: the lookups and checks of modCommon and modDataSeek that the
' consultation screens and JinModule call unqualified (doctor room -> site/department, veteran codes, consult codes,
' first/revisit list, the visit's table checks, the reception progress status).
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace pelnodexModCommon
    Partial Public Module modCommon
        Private Function DoctorRow(jinchal As String, ymd As String) As DataRow
            Dim dt As DataTable = My_SELECT(myCon, "SELECT doctor_saup, doctor_kwamok, doctor_myung, doctor_meonheo FROM doctor WHERE doctor_code = @j" &
                                            " AND doctor_ymd <= @y AND (doctor_jungji = '' OR doctor_jungji >= @y) ORDER BY doctor_ymd DESC LIMIT 1", WSREC.DBDir,
                                            New MySqlParameter("@j", Trim(jinchal & "")), New MySqlParameter("@y", ymd & ""))
            Return If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        End Function

        ' "Y" & site (2 characters, a one-character site code padded with a space) & department(2) of doctor room jinchal
        ' on ymd ("N" when the room is unknown); jr5/jr6 get the doctor's licence number and name.
        Public Function JinchalCheck2(jinchal As String, ymd As String, ByRef jr5 As String, ByRef jr6 As String, Optional a As String = "", Optional b As String = "") As String
            If Trim(jinchal & "") = "" Then Return "N"
            Dim d As DataRow = DoctorRow(jinchal, ymd)
            If d Is Nothing OrElse Trim(d("doctor_saup") & "") = "" Then Return "N"
            jr5 = d("doctor_meonheo") & "" : jr6 = d("doctor_myung") & ""
            Return "Y" & Trim(d("doctor_saup") & "").PadRight(2) & Strings.Left(Trim(d("doctor_kwamok") & "") & "  ", 2)
        End Function

        ' The same lookup giving the site in saup.
        Public Function JinchalCheck3(jinchal As String, ymd As String, ByRef saup As String, Optional a As String = "", Optional b As String = "") As String
            Dim r As String = JinchalCheck2(jinchal, ymd, "", "")
            If r <> "N" Then saup = Trim(Mid(r, 2, 2))
            Return r
        End Function

        ' The department (kwamok) of doctor room jinchal on ymd.
        Public Function JinchalKwamokSeek(jinchal As String, ymd As String) As String
            Return KwamokSeek(myCon, jinchal, ymd)
        End Function

        ' The site of doctor room jinchal on ymd.
        Public Function DoctorSaupSeek3(jinchal As String, ymd As String) As String
            Return Trim(DoctorData.GetSaup(jinchal, ymd) & "")
        End Function

        ' "Y" & site when doctor room jinchal works on ymd, else "N" & the message to show.
        Public Function SaupRead(jinchal As String, ymd As String) As String
            Dim s As String = DoctorSaupSeek3(jinchal, ymd)
            If s = "" Then Return "N진찰실(" & jinchal & ")이 " & Dtrim(ymd) & "에 등록되어 있지 않습니다.!!"
            Return "Y" & s
        End Function

        ' "Y" when ymd is a holiday (table holiday) or a Sunday, else "N".
        Public Function GonghyuCheck(ymd As String) As String
            Return If(clsCommon.GonghyuCheck(ymd) = "1", "Y", "N")
        End Function

        ' The reduction kind (공상) kept for a visit: only insured and medical-aid visits (04, 05) keep one.
        Public Function gongsangValidate(gongsang As Object, yuhyung As String) As String
            Dim g As String = Trim(gongsang & "")
            If g = "" OrElse Not (Trim(yuhyung) = "04" OrElse Trim(yuhyung) = "05") Then Return "0"
            Return g
        End Function

        ' The veteran index (jr Etc8): the consult entry 5/6 (보훈일반질환/보훈감면X) when picked, "1" for the veteran
        ' reductions (4, 7), "6" for a registered veteran (wj12 1-9) of 75 or more since 20090701, else "0".
        Public Function bohunIndexCheck(yuhyung As String, ymd As String, gongsang As Object, consult As Object, wj12 As String, age As Integer) As String
            If Not (Trim(yuhyung) = "04" OrElse Trim(yuhyung) = "05") Then Return "0"
            Dim c As String = Trim(consult & ""), g As String = Trim(gongsang & "")
            If c = "5" OrElse c = "6" Then Return c
            If g = "4" OrElse g = "7" Then Return "1"
            If Trim(ymd) >= "20090701" AndAlso age >= 75 AndAlso Trim(wj12) >= "1" AndAlso Trim(wj12) <= "9" Then Return "6"
            Return "0"
        End Function

        ' The veteran kind (jr bohunGubun): an admission's own kind (it18) for inpatients, else the reduction and the
        ' index ("00" when the visit has none).
        Public Function bohunGubunSeek(weibgu As String, yuhyung As String, ymd As String, gongsang As Object, etc8 As String, wj12 As String, age As Integer,
                                       it18 As String, jaboyn As String) As String
            If Trim(weibgu) = "1" AndAlso Trim(it18 & "") <> "" Then Return Trim(it18)
            Dim g As String = gongsangValidate(gongsang, yuhyung), e As String = Trim(etc8 & "")
            If g <> "4" AndAlso g <> "7" AndAlso (e = "" OrElse e = "0") Then Return "00"
            Return Strings.Left(If(g = "0", "0", g) & If(e = "", "0", e), 2)
        End Function

        ' Whether an oral drug of the same ingredient (sungbun characters 1-4 and 7) prescribed on an earlier visit of
        ' the chart is still being taken on ymd (its days, jy_chongto, reach past ymd); this and the previous month.
        Public Function medDuplicateCheck(jr As jrRecord, ymd As String, yCode As String, myung As String, sung4 As String, sung7 As String, Optional dummy As String = "") As Boolean
            If Trim(sung4) = "" Then Return False
            Dim db As String = WSREC.JinryoDir & Trim(jr.Saup)
            Dim d As Date = getDate(ymd, Date.MinValue)
            If d = Date.MinValue Then Return False
            For Each ym In {Format(d, "yyyyMM"), Format(d.AddMonths(-1), "yyyyMM")}
                If Not TableExist(myCon, "", db, "jy" & ym) Then Continue For
                If My_SELECT(myCon, "SELECT 1 FROM jy" & ym & " WHERE jy_chart = @c AND jy_ymd < @y AND jy_dc <> '1' AND jy_hcode = '03' AND jy_mcode = '10'" &
                             " AND LEFT(jy_sungbun, 4) = @s4 AND SUBSTRING(jy_sungbun, 7, 1) = @s7" &
                             " AND DATE_FORMAT(DATE_ADD(STR_TO_DATE(jy_ymd, '%Y%m%d'), INTERVAL jy_chongto DAY), '%Y%m%d') > @y LIMIT 1", db,
                             New MySqlParameter("@c", jr.Chart), New MySqlParameter("@y", ymd), New MySqlParameter("@s4", sung4),
                             New MySqlParameter("@s7", sung7)).Rows.Count > 0 Then Return True
            Next
            Return False
        End Function

        ' The inpatient consult kind (jr Jr2) of doctor room jinchal against the admission's department (table ich):
        ' "0" same department, "1" other insurance type, "2" psychiatry, "4" oriental medicine, "9" other department.
        Public Function ConsultCheck(saup As String, weibgu As String, chart As String, yuhyung As String, jinchal As String, ymd As String, ibymd As String) As String
            If Trim(weibgu) <> "1" Then Return "0"
            Dim dt As DataTable = My_SELECT(myCon, "SELECT ch_kwamok, ch_yuhyung FROM ich WHERE ch_chart = @c AND ch_ibymd = @i AND ch_startymd <= @y" &
                                            " AND (ch_endymd = '' OR ch_endymd >= @y) ORDER BY ch_startymd DESC LIMIT 1", WSREC.DBDir,
                                            New MySqlParameter("@c", chart), New MySqlParameter("@i", ibymd), New MySqlParameter("@y", ymd))
            If dt.Rows.Count = 0 Then Return "0"
            Dim ibKwamok As String = Trim(dt.Rows(0)("ch_kwamok") & ""), kw As String = Trim(JinchalKwamokSeek(jinchal, ymd))
            If Trim(dt.Rows(0)("ch_yuhyung") & "") <> "" AndAlso Trim(dt.Rows(0)("ch_yuhyung") & "") <> Trim(yuhyung) Then Return "1"
            If kw = "" OrElse kw = ibKwamok Then Return "0"
            If kw >= "80" AndAlso ibKwamok < "80" Then Return "4"
            If kw = "03" Then Return "2"
            Return "9"
        End Function

        ' False when an inpatient visit of doctor room jinchal falls in another department than the admission's, that is a
        ' consult (협의진찰) not marked as one.
        Public Function ConsultJinchalCheck(ymd As String, saup As String, chart As String, yuhyung As String, weibgu As String, jinchal As String, jaboyn As String, hanbang As Boolean) As Boolean
            If Trim(weibgu) <> "1" Then Return True
            Dim ibymd As String = "", gubun As String = ""
            If Not clsIt.IbwonExists(chart, ymd, ibymd, gubun) Then Return True
            Return ConsultCheck(saup, weibgu, chart, yuhyung, jinchal, ymd, ibymd) = "0"
        End Function

        ' The doctor room an inpatient was received at on ymd for a consult (a reception row of another room than the
        ' admission's), "" when none.
        Public Function ConsultJinchalSeek(chart As String, ibymd As String, ymd As String, jaboyn As String) As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT jd_jinchal FROM jd WHERE jd_chart = @c AND jd_ymd = @y AND jd_jinchal <> " &
                                            "(SELECT IFNULL(MAX(it_jinchal), '') FROM it WHERE it_chart = @c AND it_ibymd = @i) ORDER BY jd_time DESC LIMIT 1",
                                            WSREC.DBDir, New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd), New MySqlParameter("@i", ibymd))
            Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
        End Function

        ' Whether the chart has a visit (not cancelled) on ymd in the visit table of the month.
        Public Function JrExist(chart As String, ymd As String, saup As String, hanbang As Boolean, jrTable As String) As Boolean
            Dim db As String = If(hanbang, WSREC.MisDir, WSREC.JinryoDir) & Trim(saup)
            Dim t As String = jrTable & Strings.Left(ymd, 6)
            If Not TableExist(myCon, "", db, t) Then Return False
            Return My_SELECT(myCon, "SELECT 1 FROM " & t & " WHERE jr_chart = @c AND jr_ymd = @y AND jr_dc <> '1' LIMIT 1", db,
                             New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd)).Rows.Count > 0
        End Function

        ' The per-chart history table (copied from the template hhistory): one table for every 10000 charts.
        Public Function DDTABLESeek(chart As String, Optional hanbang As Boolean = False) As String
            Return If(hanbang, "hhistory", "history") & Strings.Left(Format(Val(chart), "00000000"), 4)
        End Function

        ' Whether site n is an oriental-medicine site: it has doctors and all of them work in the oriental departments
        ' (kwamok 80 and up).
        Public Function GetHanbangBySaup(n As Integer) As Boolean
            Dim r As DataRow = My_SELECT(myCon, "SELECT COUNT(*), IFNULL(SUM(doctor_kwamok < '80'), 0) FROM doctor WHERE doctor_saup = @s", WSREC.DBDir,
                                         New MySqlParameter("@s", CStr(n))).Rows(0)
            Return Val(r(0) & "") > 0 AndAlso Val(r(1) & "") = 0
        End Function

        ' The name of a visit's in/out kind (jr Jr1) as the combo shows it (C-H are the health-insurance kinds added since
        ' 2022, I the car-insurance one).
        Public Function GetInOutGubun(key As String) As String
            Dim names As New Dictionary(Of String, String) From {
                {"0", "없음"}, {"1", "외래통합관리"}, {"2", "식대부식재료비 있음"}, {"3", "식대부식재료비 없음"}, {"4", "간병소견서"},
                {"5", "방문검진"}, {"6", "결핵접촉자"}, {"7", "소견서"}, {"8", "질병유"}, {"9", "질병무"}, {"A", "EMR전자의료전달체계의뢰서"},
                {"B", "회송의뢰서"}, {"C", "건강보험"}, {"D", "건강보험"}, {"E", "건강보험"}, {"F", "건강보험"}, {"G", "건강보험"}, {"H", "건강보험"},
                {"I", "자동차보험"}}
            Return key & " " & If(names.ContainsKey(key), names(key), "")
        End Function

        ' The folder of the site's chart images for the year of ymd (WSREC.ChartImgDir\<saup><yyyy>\).
        Public Sub MakeDir_ChartImage(saup As String, ymd As String)
            If Trim(WSREC.ChartImgDir & "") = "" Then Exit Sub
            Try
                IO.Directory.CreateDirectory(IO.Path.Combine(WSREC.ChartImgDir, Trim(saup) & Strings.Left(ymd, 4)))
            Catch ex As Exception
            End Try
        End Sub

        ' Sets the reception status (jd_check) of the day at doctor room jinchal: with a chart that patient's row (e.g. "3"
        ' in the consultation), without one the row still marked in the consultation (e.g. back to "0" when the screen
        ' is cleared or the next patient is called); finished rows ("4" and up) are left alone.
        Public Sub jinryoIngUpdate(jinchal As String, ymd As String, status As String, chart As String, yuhyung As String, clsGoodoc As Object, called As Boolean)
            Dim sql As String = "UPDATE jd SET jd_check = @s WHERE jd_ymd = @y AND jd_jinchal = @j AND jd_check < '4'"
            If Trim(chart & "") <> "" Then
                sql &= " AND jd_chart = @c" & If(Trim(yuhyung & "") = "", "", " AND jd_yuhyung = @h")
            Else
                sql &= " AND jd_check = '3'"
            End If
            Execute(myCon, sql, WSREC.DBDir, New MySqlParameter("@s", status), New MySqlParameter("@y", ymd), New MySqlParameter("@j", jinchal & ""),
                    New MySqlParameter("@c", chart & ""), New MySqlParameter("@h", yuhyung & ""))
        End Sub

        ' The modCommon name of modDataSeek.GetDic_Chojae.
        Public Function GetDic_Chojae(hanbang As Boolean, ymd As String, weibgu As String, chart As String, it5 As String, it6 As String) As Dictionary(Of String, String)
            Return modDataSeek.GetDic_Chojae(hanbang, ymd, weibgu, chart, it5, it6)
        End Function

        ' The signed-in user's name.
        Public ReadOnly Property USERNAME As String
            Get
                Return mUsrR.Name
            End Get
        End Property

        ' The claim pre-check (청구사전점검) of the national-insurance review service, which cannot be had here: a plain
        ' stand-in that records what it was asked (table precheck) and finds nothing (False: the save goes on).
        Public Function BeforeCheck(usr As pelnodexVarSetup.clsVarSetup.userRecord, ByRef message As String, handle As IntPtr, jr As jrRecord, it As ittRecord,
                                    afterDoctorSign As Boolean) As Boolean
            Execute(myCon, "INSERT INTO precheck (pc_time, pc_user, pc_saup, pc_weibgu, pc_chart, pc_yuhyung, pc_jinchal, pc_ymd, pc_ibymd, pc_aftersign, pc_msg)" &
                    " VALUES (DATE_FORMAT(NOW(),'%Y%m%d%H%i%s'), @u, @s, @w, @c, @h, @j, @y, @i, @a, @m)", WSREC.DBDir,
                    New MySqlParameter("@u", usr.ID & ""), New MySqlParameter("@s", jr.Saup & ""), New MySqlParameter("@w", jr.Weibgu & ""),
                    New MySqlParameter("@c", jr.Chart & ""), New MySqlParameter("@h", jr.Yuhyung & ""), New MySqlParameter("@j", jr.Jinchal & ""),
                    New MySqlParameter("@y", jr.Ymd & ""), New MySqlParameter("@i", it.Ibymd & ""), New MySqlParameter("@a", If(afterDoctorSign, "1", "0")),
                    New MySqlParameter("@m", message & ""))
            Return False
        End Function
    End Module

    ' The right-click menu of the screens' text boxes: cut, copy, paste and select all (…2: copy and select all).
    Public Class ControlEvent
        Public Shared Sub TextBoxMouseRightClick_BaseEvent(boxes As Object())
            SetMenu(boxes, True)
        End Sub

        Public Shared Sub TextBoxMouseRightClick_BaseEvent2(boxes As Object())
            SetMenu(boxes, False)
        End Sub

        Private Shared Sub SetMenu(boxes As Object(), editable As Boolean)
            For Each o In boxes
                Dim tb As TextBoxBase = TryCast(o, TextBoxBase)
                If tb Is Nothing Then Continue For
                Dim m As New ContextMenuStrip
                If editable Then m.Items.Add("잘라내기", Nothing, Sub() tb.Cut())
                m.Items.Add("복사", Nothing, Sub() tb.Copy())
                If editable Then m.Items.Add("붙여넣기", Nothing, Sub() tb.Paste())
                m.Items.Add("전체선택", Nothing, Sub() tb.SelectAll())
                tb.ContextMenuStrip = m
            Next
        End Sub
    End Class

    Partial Public Module modDataSeek
        ' The first/revisit (초재진) kinds offered for an outpatient (weibgu 2) or an inpatient visit.
        Public Function GetDic_Chojae(hanbang As Boolean, ymd As String, weibgu As String, chart As String, it5 As String, it6 As String) As Dictionary(Of String, String)
            If Trim(weibgu) = "1" Then
                Return New Dictionary(Of String, String) From {{"1", "1 입원"}, {"9", "9 협의진찰"}, {"E", "E 임종실"}}
            End If
            Return New Dictionary(Of String, String) From {{"1", "1 초진"}, {"2", "2 재진"}, {"3", "3 초진(심야)"}, {"4", "4 재진(심야)"}, {"5", "5 초진(가산)"},
                {"6", "6 재진(가산)"}, {"7", "7 검진-비청구"}, {"8", "8 만성질환관리제"}}
        End Function
    End Module
End Namespace
