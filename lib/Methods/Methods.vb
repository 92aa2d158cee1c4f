' Stands in for the in-house library Methods (root namespace): the visit read/check helpers the consultation
' screens share. A standard module, so the screens call its members as Methods.X or, where they import it, bare.
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

Public Module Methods
    ' The nursing context of the open visit.
    Public Class GanhoRec
        Public Saup, Chart, Suname, Ibymd, bsCode, Ymd, Yuhyung, Jinchal, Jumin, Sex, Nai, nShift, Teymd, Kwamok, Fymd As String
    End Class

    ' One drug line of the medicine-information sheet.
    Public Structure durgInfoMedicineRecord
        Public yCode, Yongbup As String
        Public Haesu, Ilto, hToyak, Chongto As Double
    End Structure

    Private Function MRows(db As String, sql As String, ParamArray prms As MySqlParameter()) As DataTable
        Return My_SELECT(myCon, sql, db, prms)
    End Function

    Private Function MP(name As String, value As Object) As MySqlParameter
        Return New MySqlParameter(name, If(value, ""))
    End Function

    ' The first-visit chart of the patient: the product's chart module, opened through cspModules.
    Public Sub FirstChartLoad(frm As Object, usr As userRecord, jr As jrRecord, pgName As String, emrSignAuto As String)
        If Trim(jr.Chart) = "" Then
            Msg("환자를 선택하세요.!!")
            Return
        End If
        Dim m As Object = DllReflection("cspModules.dll", "clsModules")
        If m IsNot Nothing Then m.Show("초진차트", usr, jr.Chart)
    End Sub

    ' Opens the first-visit chart by itself for a first visit (초진) of a patient who has none yet.
    Public Sub FirstChartAutoLoad(frm As Object, usr As userRecord, jr As jrRecord, it As ittRecord, pgName As String, emrSignAuto As String)
        If Trim(jr.Chart) = "" Or Trim(jr.Chojae) <> "1" Then Return
        If MRows(WSREC.DBDir, "SELECT 1 FROM fchis WHERE fc_chart = @c LIMIT 1", MP("@c", Trim(jr.Chart))).Rows.Count > 0 Then Return
        FirstChartLoad(frm, usr, jr, pgName, emrSignAuto)
    End Sub

    ' The doctors working on ymd into the combo (value = code); pJinchal, when set, is selected.
    Public Sub ComboSet_Jinchal(cmb As Object, pJinchal As String, ymd As String, usr As userRecord)
        Dim dt As DataTable = MRows(WSREC.DBDir, "SELECT doctor_code, MAX(doctor_myung) AS doctor_myung FROM doctor WHERE doctor_ymd <= @y AND (doctor_jungji = '' OR doctor_jungji >= @y) GROUP BY doctor_code ORDER BY doctor_code", MP("@y", ymd))
        cmb.DataSource = Nothing
        cmb.DisplayMember = "doctor_myung"
        cmb.ValueMember = "doctor_code"
        cmb.DataSource = dt
        If Trim(pJinchal) <> "" Then cmb.SelectedValue = Trim(pJinchal)
    End Sub

    ' The admission (it) and its insurance period (ich) of the inpatient; wj.Jinchal takes the admitting doctor.
    Public Sub ItRead(ByRef it As ittRecord, ByRef wj As wjtRecord, itauto As Double, chauto As Double, ibymd As String, chart As String, yuhyung As String, ymd As String, hanbang As Boolean)
        it.Initialize()
        Dim dt As DataTable = If(itauto > 0, MRows(WSREC.DBDir, "SELECT * FROM it WHERE it_auto = @a", MP("@a", itauto)),
            MRows(WSREC.DBDir, "SELECT * FROM it WHERE it_chart = @c AND it_ibymd <= @y AND (it_ibymd = @i OR @i = '') AND (it_teymd = '' OR it_teymd >= @y) ORDER BY it_ibymd DESC LIMIT 1",
                 MP("@c", chart), MP("@y", ymd), MP("@i", Trim(ibymd))))
        If dt.Rows.Count = 0 Then Return
        Dim r As DataRow = dt.Rows(0)
        it.Ibymd = r("it_ibymd") & "" : it.Teymd = r("it_teymd") & "" : it.Gubun = r("it_gubun") & ""
        If Trim(r("it_jinchal") & "") <> "" Then wj.Jinchal = r("it_jinchal") & ""
        Dim ch As DataTable = If(chauto > 0, MRows(WSREC.DBDir, "SELECT * FROM ich WHERE ch_auto = @a", MP("@a", chauto)),
            MRows(WSREC.DBDir, "SELECT * FROM ich WHERE ch_itauto = @a AND ch_startymd <= @y AND (ch_endymd = '' OR ch_endymd >= @y) ORDER BY ch_startymd DESC LIMIT 1", MP("@a", r("it_auto")), MP("@y", ymd)))
        If ch.Rows.Count > 0 Then
            it.Jaboyn = ch.Rows(0)("ch_jabo") & "" : it.Startymd = ch.Rows(0)("ch_startymd") & ""
        End If
    End Sub

    ' The doctor of the visit: the one already on the patient's visit that day, else the patient's own, else the combo's.
    Public Function GetJinchal(jrTable As String, ByRef it As ittRecord, wjJinchal As String, jinchal As String, comboJinchal As String, chart As String, weibgu As String, yuhyung As String, ymd As String, db As String, hanbang As Boolean) As String
        If modCommon.TableExist(myCon, "jr", db, jrTable) Then
            Dim dt As DataTable = MRows(db, "SELECT jr_jinchal FROM `" & jrTable & "` WHERE jr_chart = @c AND jr_ymd = @y AND jr_weibgu = @w AND jr_dc <> '1' ORDER BY jr_auto DESC LIMIT 1",
                                       MP("@c", chart), MP("@y", ymd), MP("@w", weibgu))
            If dt.Rows.Count > 0 AndAlso Trim(dt.Rows(0)(0) & "") <> "" Then Return dt.Rows(0)(0) & ""
        End If
        If Trim(wjJinchal) <> "" Then Return Trim(wjJinchal)
        Return Trim(comboJinchal & "")
    End Function

    ' The subject (kwamok) of the doctor on ymd; a message when there is no such doctor.
    Public Function SaupKwamokCheck(saup As String, ByRef kwamok As String, jinchal As String, ymd As String, comboJinchal As String) As String
        If Trim(jinchal) = "" Then jinchal = Trim(comboJinchal & "")
        Dim d As DoctorModel = DoctorData.GetModel("doctor_kwamok, doctor_saup", DoctorData.GetWhereSql_InDoctor(ymd, jinchal))
        If Not d.hasData Then Return "N 진료의(" & jinchal & ")가 " & ymd & " 에 등록되어 있지 않습니다.!!"
        kwamok = d.kwamok & ""
        Return ""
    End Function

    ' The chart must belong to a registered patient.
    Public Function ChartUsingCheck(saup As String, chart As String, suname As String, weibgu As String, yuhyung As String, jinchal As String, ymd As String, userId As String) As String
        If Not WjData.GetModel(chart, "wj_chart").hasData Then Return "N 등록되지 않은 챠트번호(" & chart & ") 입니다.!!"
        Return ""
    End Function

    ' The basic fee record of the site.
    Public Function KibonRead(saup As String, ymd As String, yuhyung As String, hanbang As Boolean) As kibonRecord
        Dim k As New kibonRecord
        k.Initialize()
        k.Saup = saup
        Return k
    End Function

    ' The care-supply record of the visit (의료급여 types 02/03 mark it); "" as no further message is kept here.
    Public Function Message4Check(ByRef careR As careSupplyRecord, wj As wjtRecord, yuhyung As String, weibgu As String, ymd As String, saup As String, chart As String, jinchal As String) As String
        careR.Initialize()
        If Trim(yuhyung) = "02" Or Trim(yuhyung) = "03" Then careR.Gubun = Trim(yuhyung)
        Return ""
    End Function

    ' The visit row of jr<yyyyMM>: True with jr filled when it exists, else False with jr set up for a new visit.
    Public Function JRStructRead(ByRef jr As jrRecord, ByRef jn As jnRecord, ByRef wj As wjtRecord, ByRef it As ittRecord, jrTablePrefix As String, dbName As String, saup As String, weibgu As String,
                                 chart As String, yuhyung As String, jinchal As String, ymd As String, bohunGubun As String, kwamok As String, chojae As String, jTime As String, gongsang As String,
                                 yewe As String, nDuty As String, ykAuto As Double, userId As String, examIndex As String, jdER As String, tdbTime As String,
                                 ByRef dayTime As String, ByRef ddd As String, ByRef nGunmu As String, hanbang As Boolean) As Boolean
        Dim db As String = dbName & saup, table As String = jrTablePrefix & Mid(ymd, 1, 6)
        jr.Initialize()
        jn.Initialize()
        modCommon.TableExist(myCon, "jr", db, table, True)
        Dim dt As DataTable = MRows(db, "SELECT * FROM `" & table & "` WHERE jr_saup = @s AND jr_weibgu = @w AND jr_chart = @c AND jr_yuhyung = @u AND jr_jinchal = @j AND jr_ymd = @y AND jr_dc <> '1' ORDER BY jr_auto DESC LIMIT 1",
                                   MP("@s", saup), MP("@w", weibgu), MP("@c", chart), MP("@u", yuhyung), MP("@j", jinchal), MP("@y", ymd))
        Dim found As Boolean = dt.Rows.Count > 0
        If found Then
            Dim r As DataRow = dt.Rows(0)
            jr.Auto = Val(r("jr_auto") & "") : jr.Kwamok = r("jr_kwamok") & "" : jr.Gongsang = r("jr_gongsang") & "" : jr.Jongbl = r("jr_jongbl") & ""
            jr.Etc12 = r("jr_etc12") & "" : jr.Chojae = r("jr_chojae") & "" : jr.Time = r("jr_time") & "" : jr.Yewe = r("jr_yewe") & ""
            jr.bohunGubun = r("jr_bohungubun") & "" : jr.examIndex = r("jr_examindex") & ""
            jr.Toyak = Val(r("jr_toyak") & "") : jr.Gongje = r("jr_gongje") & "" : jr.Etc13 = r("jr_etc13") & "" : jr.disNumber = r("jr_disnumber") & ""
            jr.jojeNotCalculate = r("jr_jojenotcalculate") & "" : jr.Jr1 = r("jr_jr1") & "" : jr.Stat = r("jr_stat") & "" : jr.Gongdong = r("jr_gongdong") & ""
            jr.sjHuhyu = r("jr_sjhuhyu") & "" : jr.sjGubun = r("jr_sjgubun") & "" : jr.Etc8 = r("jr_etc8") & "" : jr.Etc15 = r("jr_etc15") & ""
            jr.Jr2 = r("jr_jr2") & "" : jr.Pulv = r("jr_pulv") & "" : jr.Etc7 = jr.examIndex
        Else
            jr.Kwamok = kwamok : jr.Gongsang = gongsang : jr.Chojae = chojae : jr.Time = If(Trim(jTime) <> "", jTime, Trim(tdbTime)) : jr.Yewe = yewe
            jr.bohunGubun = bohunGubun : jr.examIndex = examIndex
        End If
        jr.Saup = saup : jr.Weibgu = weibgu : jr.Chart = chart : jr.Yuhyung = yuhyung : jr.Jinchal = jinchal : jr.Ymd = ymd
        jr.Username = userId : jr.Gigan = Val(WSREC.Gigan & "")
        Dim w As WjModel = WjData.GetModel(chart, "wj_suname, wj_sex, wj_birthday")
        jr.Suname = w.suname & "" : jr.Sex = w.sex & "" : jr.birthDay = w.birthday & ""
        If Len(Trim(jr.birthDay)) = 8 Then jr.Age = DateDiff(DateInterval.Year, DateSerial(Val(Mid(jr.birthDay, 1, 4)), Val(Mid(jr.birthDay, 5, 2)), Val(Mid(jr.birthDay, 7, 2))),
                                                            DateSerial(Val(Mid(ymd, 1, 4)), Val(Mid(ymd, 5, 2)), Val(Mid(ymd, 7, 2))))
        jr.Piboname = wj.Piboname : jr.Jumin = wj.Jumin
        Return found
    End Function

    ' The prescription numbers (kb<yyyyMM>) of the visit into the combo, the last selected.
    Public Sub GyobuQuery(ByRef jr As jrRecord, dbName As String, table As String, txtGigan As Object, cmbGyobu As Object)
        Dim db As String = dbName & jr.Saup
        cmbGyobu.Items.Clear()
        If modCommon.TableExist(myCon, "kb", db, table) Then
            For Each r As DataRow In MRows(db, "SELECT kb_gyobu FROM `" & table & "` WHERE kb_saup = @s AND kb_chart = @c AND kb_ymd = @y AND kb_jinchal = @j AND kb_dc <> '1' ORDER BY kb_auto",
                                          MP("@s", jr.Saup), MP("@c", jr.Chart), MP("@y", jr.Ymd), MP("@j", jr.Jinchal)).Rows
                cmbGyobu.Items.Add(r(0) & "")
            Next
        End If
        If cmbGyobu.Items.Count > 0 Then
            cmbGyobu.Text = cmbGyobu.Items(cmbGyobu.Items.Count - 1)
            jr.Gyobu = Val(Split(cmbGyobu.Text & ":", ":")(0))
        End If
        txtGigan.Text = CStr(If(jr.Gigan > 0, jr.Gigan, Val(WSREC.Gigan & "")))
    End Sub

    ' The insurance note (jn<yyyyMM>) of the visit.
    Public Sub JnStructRead(ByRef jn As jnRecord, jr As jrRecord, wj As wjtRecord, dbName As String, table As String)
        Dim db As String = dbName & jr.Saup
        jn.Initialize()
        jn.Saup = jr.Saup : jn.Weibgu = jr.Weibgu : jn.Chart = jr.Chart : jn.Yuhyung = jr.Yuhyung : jn.Jinchal = jr.Jinchal
        jn.Suname = jr.Suname : jn.Jumin = wj.Jumin : jn.Piboname = wj.Piboname
        If Not modCommon.TableExist(myCon, "jn", db, table) Then Return
        Dim dt As DataTable = MRows(db, "SELECT * FROM `" & table & "` WHERE jn_saup = @s AND jn_chart = @c AND jn_ymd = @y AND jn_jinchal = @j AND jn_dc <> '1' LIMIT 1",
                                   MP("@s", jr.Saup), MP("@c", jr.Chart), MP("@y", jr.Ymd), MP("@j", jr.Jinchal))
        If dt.Rows.Count > 0 Then jn.Gongsang = jr.Gongsang : jn.Jongbl = jr.Jongbl
    End Sub

    ' The visit's notes (jc<yyyyMM>): the records; the reference notes (chgubun 1) into frmChamgo's grid, the
    ' preparation (2) and symptom (3) texts into their boxes.
    Public Sub JcStructRead(ByRef jc() As jcRecord, jr As jrRecord, dbName As String, table As String, frmChamgo As Object, frmPrescription As Object, txtJoje As Object, txtJungsang As Object, isSelfLoaded As Boolean)
        Dim db As String = dbName & jr.Saup
        ReDim jc(0)
        If txtJoje IsNot Nothing Then txtJoje.Text = ""
        If txtJungsang IsNot Nothing Then txtJungsang.Text = ""
        If frmChamgo IsNot Nothing Then frmChamgo.sprCham1.Sheets(0).RowCount = 0
        If Not modCommon.TableExist(myCon, "jc", db, table) Then Return
        Dim dt As DataTable = MRows(db, "SELECT * FROM `" & table & "` WHERE jc_saup = @s AND jc_weibgu = @w AND jc_chart = @c AND jc_yuhyung = @u AND jc_ymd = @y AND jc_jinchal = @j AND jc_dc <> '1' ORDER BY jc_dup",
                                   MP("@s", jr.Saup), MP("@w", jr.Weibgu), MP("@c", jr.Chart), MP("@u", jr.Yuhyung), MP("@y", jr.Ymd), MP("@j", jr.Jinchal))
        ReDim jc(dt.Rows.Count)
        For i As Integer = 1 To dt.Rows.Count
            Dim r As DataRow = dt.Rows(i - 1)
            jc(i).Saup = r("jc_saup") & "" : jc(i).Chart = r("jc_chart") & ""
            Select Case Trim(r("jc_chgubun") & "")
                Case "1"
                    If frmChamgo Is Nothing Then Continue For
                    Dim sh As Object = frmChamgo.sprCham1.Sheets(0), n As Integer = sh.RowCount
                    sh.RowCount = n + 1
                    sh.Cells(n, 0).Value = r("jc_spcode") & "" : sh.Cells(n, 1).Value = "" : sh.Cells(n, 2).Value = Val(r("jc_jydup") & "")
                    sh.Cells(n, 3).Value = r("jc_chamgo") & "" : sh.Cells(n, 4).Value = r("jc_spgubun") & ""
                Case "2" : If txtJoje IsNot Nothing Then txtJoje.Text &= r("jc_chamgo") & ""
                Case "3" : If txtJungsang IsNot Nothing Then txtJungsang.Text &= r("jc_chamgo") & ""
            End Select
        Next
    End Sub

    ' Whether the site has a pharmacist on its staff (member bu "05"), so the preparation fee may be left out.
    Public Function YaksaSangn(saup As String, ymd As String) As Boolean
        Return MRows(WSREC.DBDir, "SELECT 1 FROM member WHERE user_bu = '05' LIMIT 1").Rows.Count > 0
    End Function

    ' The doctor's special-subject code (doctor_etc3) on ymd.
    Public Function GetBuBcode(jinchal As String, ymd As String) As String
        Dim dt As DataTable = MRows(WSREC.DBDir, "SELECT doctor_etc3 FROM doctor WHERE doctor_code = @j AND doctor_ymd <= @y ORDER BY doctor_ymd DESC LIMIT 1", MP("@j", jinchal), MP("@y", ymd))
        Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
    End Function

    ' The patient (wj) and the insurance type valid on ymd (bh); False when the chart is unknown.
    Public Function WjRead(ByRef wj As wjtRecord, chart As String, yuhyung As String, ymd As String) As Boolean
        wj.Initialize()
        Dim dt As DataTable = MRows(WSREC.DBDir, "SELECT * FROM wj WHERE wj_chart = @c", MP("@c", chart))
        If dt.Rows.Count = 0 Then Return False
        Dim r As DataRow = dt.Rows(0)
        wj.Suname = r("wj_suname") & "" : wj.Jumin = r("wj_jumin") & "" : wj.juso = r("wj_juso") & "" : wj.Bunji = r("wj_bunji") & ""
        wj.hpTel = r("wj_hptel") & "" : wj.Chamgo = r("wj_chamgo") & "" : wj.Rtf = r("wj_rtf") & "" : wj.Jinchal = r("wj_jinchal") & ""
        Dim bh As DataTable = MRows(WSREC.DBDir, "SELECT bh_yuhyung, bh_piboname FROM bh WHERE bh_chart = @c AND bh_chymd <= @y ORDER BY bh_chymd DESC LIMIT 1", MP("@c", chart), MP("@y", ymd))
        If bh.Rows.Count > 0 Then wj.Yuhyung = bh.Rows(0)(0) & "" : wj.Piboname = bh.Rows(0)(1) & ""
        If Trim(yuhyung) <> "" Then wj.Yuhyung = Trim(yuhyung)
        Return True
    End Function

    ' Whether the previous visit's text is carried into the new visit: a new visit (jr.Auto 0) of a patient seen before.
    Public Function prevJinryoAdd(frmPrescription As Object, jr As jrRecord, showMsg As Boolean) As Boolean
        If jr.Auto > 0 Or Trim(jr.Chart) = "" Then Return False
        Dim db As String = WSREC.JinryoDir & jr.Saup, table As String = "jr" & Mid(jr.Ymd, 1, 6)
        If Not modCommon.TableExist(myCon, "jr", db, table) Then Return False
        Dim had As Boolean = MRows(db, "SELECT 1 FROM `" & table & "` WHERE jr_chart = @c AND jr_ymd < @y AND jr_dc <> '1' LIMIT 1", MP("@c", jr.Chart), MP("@y", jr.Ymd)).Rows.Count > 0
        If had And showMsg Then Msg("이전 진료내역을 가져옵니다.")
        Return had
    End Function

    Public Sub GanhoStructRead(gan As GanhoRec, jr As jrRecord, it As ittRecord)
        If gan Is Nothing Then Return
        gan.Saup = jr.Saup : gan.Chart = jr.Chart : gan.Suname = jr.Suname : gan.Ibymd = it.Ibymd : gan.bsCode = it.Bscode : gan.Ymd = jr.Ymd
        gan.Yuhyung = jr.Yuhyung : gan.Jinchal = jr.Jinchal : gan.Jumin = jr.Jumin : gan.Sex = jr.Sex : gan.Nai = CStr(jr.Age)
        gan.Teymd = it.Teymd : gan.Kwamok = jr.Kwamok : gan.Fymd = If(it.Ibymd <> "", it.Ibymd, jr.Ymd)
    End Sub

    ' The patient's main symptoms (sjc index 0) and ward memo (index 1), from hsjc on the oriental side.
    Public Sub sjcRead(ymd As String, chart As String, txtCC As Object, txtWardMemo As Object, hanbang As Boolean)
        Dim boxes As Object() = {txtCC, txtWardMemo}
        For i As Integer = 0 To 1
            If boxes(i) Is Nothing Then Continue For
            boxes(i).Text = ""
            Dim dt As DataTable = MRows(WSREC.DBDir, "SELECT sjc_jc, sjc_rtf FROM " & If(hanbang, "hsjc", "sjc") & " WHERE sjc_index = @i AND sjc_chart = @c", MP("@i", CStr(i)), MP("@c", chart))
            If dt.Rows.Count = 0 Then Continue For
            boxes(i).Text = dt.Rows(0)(0) & ""
            If Trim(dt.Rows(0)(1) & "") <> "" AndAlso TypeOf boxes(i) Is RichTextBox Then
                boxes(i).Rtf = dt.Rows(0)(1) & ""
                RtfCheck(boxes(i), dt.Rows(0)(0) & "")
            End If
        Next
    End Sub

    ' After a stored RTF was put into box: the saved plain text in its place where the RTF does not give it back (Mono's
    ' RichTextBox writes Hangul into RTF in a form it cannot read).
    Public Sub RtfCheck(box As Object, text As String)
        If GetStr(Trim(box.Text & ""), 0) <> GetStr(Trim(text), 0) Then box.Text = Trim(text)
    End Sub

    ' Warns when the inpatient's planned discharge day (it_teymd) has come.
    Public Sub 퇴원예정환자체크(ymd As String, chart As String, weibgu As String, ibymd As String)
        If Trim(weibgu) <> "1" Or Trim(chart) = "" Then Return
        Dim dt As DataTable = MRows(WSREC.DBDir, "SELECT it_teymd FROM it WHERE it_chart = @c AND it_ibymd = @i AND it_teymd <> '' AND it_teymd <= @y", MP("@c", chart), MP("@i", ibymd), MP("@y", ymd))
        If dt.Rows.Count > 0 Then Msg("퇴원예정 환자입니다. (퇴원예정일 : " & dt.Rows(0)(0) & ")", MessageBoxButtons.OK, 2)
    End Sub
End Module
