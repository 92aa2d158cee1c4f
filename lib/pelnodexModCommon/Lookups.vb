' Stands in for the in-house library pelnodexModCommon: the small lookups and helpers beside modCommon
' (clsCalcModule, csCombo, cls열람, clsCommon, clsIt, clsSk, CalculateUtils, loginAcclogData).
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup
Imports pelnodexCalculateStructure

Namespace pelnodexModCommon
    Public Module clsCalcModule
        ' The name of doctor (room) jinchal on ymd.
        Public Function jinchalMyungSeek(jinchal As String, ymd As String, Optional dummy As String = "") As String
            Return doctorNameSeek(jinchal, ymd)
        End Function

        ' The name of code in the code group gubun (table codemyung); with withCode "code name".
        Public Function CodeMyungSeek(gubun As String, code As String, Optional withCode As Boolean = False, Optional dummy As String = "", Optional hanbang As Boolean = False) As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT cm_myung FROM codemyung WHERE cm_gubun = @g AND cm_code = @c", WSREC.DBDir, New MySqlParameter("@g", gubun), New MySqlParameter("@c", Trim(code & "")))
            Dim nm As String = If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "")
            Return If(withCode, Trim(code & "") & " " & nm, nm)
        End Function

        Public Function drgIndexNameSeek(code As String) As String
            Return CodeMyungSeek("정액구분", code)
        End Function

        Public Function spGubunNameSeek(code As String) As String
            Return CodeMyungSeek("특정구분", code)
        End Function

        ' The part of month yyyyMM that lies within symd..eymd, as fymd..lymd.
        Public Sub monthTermSeek(yyyyMM As String, symd As String, eymd As String, ByRef fymd As String, ByRef lymd As String)
            Dim first As New Date(CInt(Strings.Left(yyyyMM, 4)), CInt(Mid(yyyyMM, 5, 2)), 1)
            fymd = Format(first, "yyyyMMdd") : lymd = Format(first.AddMonths(1).AddDays(-1), "yyyyMMdd")
            If Trim(symd) > fymd Then fymd = Trim(symd)
            If Trim(eymd) < lymd Then lymd = Trim(eymd)
        End Sub
    End Module

    ' Combo helpers: items carry a value beside their text.
    Public Class csCombo
        Public Class Item
            Public Text As String, Value As String
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Shared Sub ItemsAdd(cmb As ComboBox, text As String, value As String)
            cmb.Items.Add(New Item With {.Text = text, .Value = value})
        End Sub

        ' The selected item's value (col 0) or text (col 1); setting it selects the item with that value.
        Public Shared Property SelectedValue(cmb As ComboBox, col As Integer) As String
            Get
                Dim it As Item = TryCast(cmb.SelectedItem, Item)
                If it Is Nothing Then Return ""
                Return If(col = 0, it.Value, it.Text)
            End Get
            Set(v As String)
                For i As Integer = 0 To cmb.Items.Count - 1
                    Dim it As Item = TryCast(cmb.Items(i), Item)
                    If it IsNot Nothing AndAlso If(col = 0, it.Value, it.Text) = v Then cmb.SelectedIndex = i : Exit Property
                Next
                cmb.SelectedIndex = -1
            End Set
        End Property
    End Class

    ' The reading (열람) rights: with WSREC.UseReading on, a user without ReadingAuth "9" reads a chart's past records only
    ' within the periods granted to him in table reading (rd_id, rd_chart, rd_symd, rd_eymd); today is always readable.
    Public Class cls열람
        Private Shared Function Free(usr As clsVarSetup.userRecord) As Boolean
            Return Not WSREC.UseReading OrElse Trim(usr.ReadingAuth) = "9"
        End Function

        Public Shared Function CanReading(usr As clsVarSetup.userRecord, chart As String, weibgu As String, ymd As String) As Boolean
            If Free(usr) OrElse Trim(ymd) = Format(Now, "yyyyMMdd") Then Return True
            If My_SELECT(myCon, "SELECT 1 FROM reading WHERE rd_id = @u AND rd_chart = @c AND rd_symd <= @y AND rd_eymd >= @y", WSREC.DBDir,
                         New MySqlParameter("@u", usr.ID), New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd)).Rows.Count > 0 Then Return True
            Msg(usr.Name & "님은 " & Dtrim(ymd) & " 진료기록의 열람권한이 없습니다.!!" & vbCrLf & vbCrLf & "열람신청 후 조회하세요.!!", MessageBoxButtons.OK, 2, "")
            Return False
        End Function

        ' An AND clause limiting the date column field to what the user may read of chart ("" when he reads everything).
        Public Shared Function MakeQuery(field As String, usr As clsVarSetup.userRecord, chart As String, Optional kind As String = "1") As String
            If Free(usr) Then Return ""
            Return " AND (" & field & " = '" & Format(Now, "yyyyMMdd") & "' OR EXISTS (SELECT 1 FROM " & WSREC.DBDir & ".reading WHERE rd_id = '" & SqlText(usr.ID) &
                   "' AND rd_chart = '" & SqlText(chart) & "' AND " & field & " BETWEEN rd_symd AND rd_eymd)) "
        End Function
    End Class

    Public Class clsCommon
        Public Structure BohojaListStructure
            Public Name As String, Kwange As String, Tel As String
        End Structure

        ' The patient's guardians (table bohoja).
        Public Shared Function GetBohojaList(chart As String) As List(Of BohojaListStructure)
            Return My_SELECT(myCon, "SELECT bo_name, bo_kwange, bo_tel FROM bohoja WHERE bo_chart = @c ORDER BY bo_seq", WSREC.DBDir, New MySqlParameter("@c", chart)).Rows.Cast(Of DataRow) _
                .Select(Function(r) New BohojaListStructure With {.Name = r(0) & "", .Kwange = r(1) & "", .Tel = r(2) & ""}).ToList()
        End Function

        ' "1" when ymd is a Sunday or a holiday (table holiday), else "0".
        Public Shared Function GonghyuCheck(ymd As String) As String
            Dim d As Date = getDate(ymd, Date.MinValue)
            If d <> Date.MinValue AndAlso d.DayOfWeek = DayOfWeek.Sunday Then Return "1"
            Return If(My_SELECT(myCon, "SELECT 1 FROM holiday WHERE hd_ymd = @y", WSREC.DBDir, New MySqlParameter("@y", ymd)).Rows.Count > 0, "1", "0")
        End Function

        ' The patient summary shown as the chart label's tooltip.
        Public Shared Function GetChartInfoString(wj As clsCalculateStructure.wjtRecord, jr As clsCalculateStructure.jrRecord, schedule As Object, juso As String) As String
            Return "차트번호 : " & jr.Chart & vbCrLf & "수진자명 : " & If(jr.Suname, wj.Suname) & vbCrLf & "생년월일 : " & Dtrim(jr.birthDay) & " (" & jr.Sex & "/" & jr.Age & "세)" & vbCrLf &
                   "진료일자 : " & Format(getDate(schedule, Now), "yyyy-MM-dd") & vbCrLf & "휴대전화 : " & wj.hpTel & vbCrLf & "주소 : " & juso
        End Function
    End Class

    Public Class clsIt
        ' Whether the patient is in hospital on ymd; gives the admission date and kind (it_gubun).
        Public Shared Function IbwonExists(chart As String, ymd As String, ByRef ibymd As String, ByRef gubun As String) As Boolean
            Dim dt As DataTable = My_SELECT(myCon, "SELECT it_ibymd, it_gubun FROM it WHERE it_chart = @c AND it_ibymd <= @y AND (it_teymd = '' OR it_teymd >= @y) ORDER BY it_ibymd DESC LIMIT 1",
                                            WSREC.DBDir, New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd))
            If dt.Rows.Count = 0 Then Return False
            ibymd = dt.Rows(0)(0) & "" : gubun = dt.Rows(0)(1) & ""
            Return True
        End Function

        ' The discharge date of the admission of ibymd ("" while in hospital).
        Public Shared Function TeymdSeek(chart As String, ibymd As String) As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT it_teymd FROM it WHERE it_chart = @c AND it_ibymd = @i", WSREC.DBDir, New MySqlParameter("@c", chart), New MySqlParameter("@i", ibymd))
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "")
        End Function
    End Class

    Public Class clsSk
        ' Whether the diagnosis code may not be the main one (sk_jusangbul = '1'); says so when it may not.
        Public Shared Function 주상병사용불가(skCode As String) As Boolean
            If My_SELECT(myCon, "SELECT 1 FROM sk WHERE sk_code = @c AND sk_jusangbul = '1'", WSREC.DBDir, New MySqlParameter("@c", Replace(skCode & "", ".", ""))).Rows.Count = 0 Then Return False
            Msg("`" & skCode & "` 상병은 주상병으로 사용할 수 없습니다.!!", MessageBoxButtons.OK, 2, "")
            Return True
        End Function
    End Class

    Public Class CalculateUtils
        ' BMI (kg/m²) from weight in kg and height in cm, to one decimal; "" when either is missing.
        Public Shared Function CalculateBMI(weight As String, height As String) As String
            Dim w As Double = myVal(weight), h As Double = myVal(height) / 100
            If w <= 0 OrElse h <= 0 Then Return ""
            Return Format(w / (h * h), "0.0")
        End Function
    End Class

    ' The access log of patient records (table loginacclog).
    Public Class loginAcclogModel
    End Class

    Public Class loginAcclogData
        Public Sub lalRecordSetting(id As String, name As String, logAuto As Integer, screen As String, kind As String, action As String,
                                    chart As String, suname As String, gender As String, birthday As String)
            Execute(myCon, "INSERT INTO loginacclog (lal_time, lal_id, lal_name, lal_logauto, lal_screen, lal_kind, lal_action, lal_chart, lal_suname, lal_gender, lal_birthday) " &
                    "VALUES (DATE_FORMAT(NOW(),'%Y%m%d%H%i%s'), @i, @n, @l, @s, @k, @a, @c, @u, @g, @b)", WSREC.DBDir,
                    New MySqlParameter("@i", id), New MySqlParameter("@n", name), New MySqlParameter("@l", logAuto), New MySqlParameter("@s", screen), New MySqlParameter("@k", kind),
                    New MySqlParameter("@a", action), New MySqlParameter("@c", chart), New MySqlParameter("@u", suname), New MySqlParameter("@g", gender), New MySqlParameter("@b", birthday))
        End Sub
    End Class
End Namespace
