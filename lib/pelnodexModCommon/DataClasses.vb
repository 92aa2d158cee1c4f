' Stands in for the in-house library pelnodexModCommon: the data classes the screens query through, and their models.
' A model's fields carry the column names without their table prefix (wj_birthday -> birthday).
Imports System.Reflection
Imports MySql.Data.MySqlClient

Namespace pelnodexModCommon
    ''' <summary>
    ''' Rows sets hasData to True for every model built from a row; the empty model First returns in
    ''' place of Nothing keeps it False, which is how callers tell "no row".
    ''' </summary>
    Public Class DataModel
        Public hasData As Boolean
    End Class

    ''' <summary>
    ''' Fields are matched to columns by the name after the first underscore, ignoring case, so
    ''' wj_logauto fills logAuto; only Double fields are converted through myVal, every other field
    ''' receives a string.
    ''' </summary>
    Public Class WjModel : Inherits DataModel
        Public chart As String, suname As String, sex As String, birthday As String, jumin As String, chamgo As String, rtf As String, logAuto As Double
    End Class
    Public Class DoctorModel : Inherits DataModel
        Public code As String, myung As String, name As String, saup As String, kwamok As String, ymd As String
    End Class
    Public Class JdModel : Inherits DataModel
        Public saup As String, chart As String, ymd As String, time As String, yuhyung As String, jinchal As String, chojae As String, chojae1 As String, check As String
    End Class
    Public Class ItModel : Inherits DataModel
        Public auto As Double, chart As String, ibymd As String, ibtime As String, ibload As String, doload As String, teymd As String
    End Class
    Public Class SnModel : Inherits DataModel
        Public saup As String, chart As String, jymd As String, sunapgu As String
    End Class
    Public Class TtsOrderModel : Inherits DataModel
        Public time As String, chart As String, suname As String, ymd As String, jinchal As String
    End Class
    Public Class PoModel : Inherits DataModel
        Public susulymd As String, remark As String, operation As String
    End Class
    Public Class BhModel : Inherits DataModel
        Public chart As String, chymd As String, yuhyung As String
    End Class
    Public Class FoodStaffModel : Inherits DataModel
        Public etc5 As String
    End Class
    Public Class SjcModel : Inherits DataModel
        Public index As String, chart As String, jc As String, rtf As String
    End Class

    ' The kinds of change WjData.SaveLog records.
    Public Enum SaveLogKind
        ''' <summary>
        ''' The value 1 is what SaveLog writes to wl_kind through CInt.
        ''' </summary>
        WJTUpdate = 1
    End Enum

    ' SELECT fields FROM table WHERE 1=1 <where> into models (where starts with AND, and may end with ORDER BY/LIMIT).
    Friend Module DataAccess
        ''' <summary>
        ''' where is pasted into the SQL text as it is, after WHERE 1=1 so it may be empty; the
        ''' shown callers quote their values through SqlText.
        ''' </summary>
        Friend Function Rows(Of T As {DataModel, New})(table As String, fields As String, where As String) As List(Of T)
            Dim dt As DataTable = My_SELECT(myCon, "SELECT " & fields & " FROM " & table & " WHERE 1=1 " & where, WSREC.DBDir)
            Dim list As New List(Of T)
            For Each r As DataRow In dt.Rows
                Dim m As New T With {.hasData = True}
                For Each c As DataColumn In dt.Columns
                    ' InStr gives the first underscore's position, so "wj_birthday" (position 3)
                    ' yields "birthday"; a name without an underscore gives 0 and the whole name
                    ' is used.
                    Dim f As FieldInfo = GetType(T).GetField(Mid(c.ColumnName, InStr(c.ColumnName, "_") + 1), BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                    ' Unmatched columns and NULL values are skipped, leaving the field at its
                    ' default: Nothing for strings, 0 for Double.
                    If f Is Nothing OrElse IsDBNull(r(c)) Then Continue For
                    f.SetValue(m, If(f.FieldType Is GetType(Double), CObj(myVal(r(c))), CObj(CStr(r(c)))))
                Next
                list.Add(m)
            Next
            Return list
        End Function

        ''' <summary>
        ''' Never returns Nothing, so member access on the result is always possible; with no row
        ''' the fields are at their defaults.
        ''' </summary>
        Friend Function First(Of T As {DataModel, New})(table As String, fields As String, where As String) As T
            Dim l As List(Of T) = Rows(Of T)(table, fields, where)
            Return If(l.Count > 0, l(0), New T)
        End Function
    End Module

    Public Class WjData
        ' The patient (wj) row of chart.
        Public Shared Function GetModel(chart As String, fields As String, Optional where As String = Nothing, Optional hanbang As Boolean = False) As WjModel
            Return First(Of WjModel)("wj", fields, " AND wj_chart = '" & SqlText(chart) & "' " & where)
        End Function

        ' Records the change of the wj rows chosen by where in wjlog and returns the new log number, which they now carry in wj_logauto.
        Public Shared Function SaveLog(kind As SaveLogKind, id As String, pgName As String, where As String) As Double
            ' INSERT … SELECT writes one wjlog row per wj row that where matches, copying the note
            ' as it stands at that moment.
            Execute(myCon, "INSERT INTO wjlog (wl_kind, wl_id, wl_pgname, wl_time, wl_chart, wl_chamgo) SELECT @k, @id, @pg, DATE_FORMAT(NOW(),'%Y%m%d%H%i%s'), wj_chart, wj_chamgo FROM wj WHERE 1=1 " & where,
                      WSREC.DBDir, New MySqlParameter("@k", CInt(kind)), New MySqlParameter("@id", id), New MySqlParameter("@pg", pgName))
            ' After a multi-row INSERT, MySQL's LAST_INSERT_ID gives the id of the first row
            ' inserted, and that one number is stamped on every matched wj row.
            Dim n As Double = myVal(My_SELECT(myCon, "SELECT LAST_INSERT_ID()", WSREC.DBDir).Rows(0)(0))
            ' This stamp is what CheckChamgoChanged compares with the number a screen loaded, so a
            ' save here makes other open screens see a change.
            Execute(myCon, "UPDATE wj SET wj_logauto = @n WHERE 1=1 " & where, WSREC.DBDir, New MySqlParameter("@n", n))
            Return n
        End Function
    End Class

    Public Class clsWj
        Public Shared Function GetData_Log(chart As String, fields As String()) As WjModel
            Return WjData.GetModel(chart, Join(fields, ","))
        End Function

        ' Whether the note (wj_chamgo) may be written: 1 write it, 2 leave it (unchanged, or the user keeps the one saved
        ' elsewhere since loading), 0 cancel. logAuto is the wj_logauto the screen loaded.
        Public Shared Function CheckChamgoChanged(chart As String, logAuto As Decimal, text As String) As Integer
            Dim wm As WjModel = WjData.GetModel(chart, "wj_chamgo, wj_logauto")
            ' No row, or texts equal after trimming, means nothing to write. Example: a screen
            ' loaded logAuto 17, another station saved and logged 18; 18 differs from 17, so the
            ' user is asked.
            If Not wm.hasData OrElse Trim(wm.chamgo) = Trim(text) Then Return 2
            If wm.logAuto = logAuto Then Return 1
            ' Yes overwrites (1), No keeps the other note (2), any other answer cancels (0).
            Select Case Msg("다른 곳에서 특이사항이 변경되었습니다.!!" & vbCrLf & "지금 내용으로 덮어쓰시겠습니까?" & vbCrLf & vbCrLf & "(아니오: 변경된 특이사항 유지)", MessageBoxButtons.YesNoCancel, 2, "")
                Case DialogResult.Yes : Return 1
                Case DialogResult.No : Return 2
                Case Else : Return 0
            End Select
        End Function
    End Class

    Public Class DoctorData
        ' The doctors working on ymd (and, when given, the one with code jinchal), as an AND clause.
        Public Shared Function GetWhereSql_InDoctor(ymd As String, jinchal As String) As String
            ' Active on y means started on or before y and either without a stop date or stopped
            ' on or after y; the comparisons are on text, so ymd must use the same fixed-width
            ' digit form as the columns.
            Dim y As String = SqlText(ymd)
            Return " AND ((doctor_jungji = '' AND doctor_ymd <= '" & y & "') OR (doctor_jungji <> '' AND doctor_ymd <= '" & y & "' AND doctor_jungji >= '" & y & "'))" &
                If(String.IsNullOrEmpty(jinchal), "", " AND doctor_code = '" & SqlText(jinchal) & "'") & " "
        End Function

        Public Shared Function GetList(fields As String, where As String) As List(Of DoctorModel)
            Return Rows(Of DoctorModel)("doctor", fields, where)
        End Function

        Public Shared Function GetModel(fields As String, where As String) As DoctorModel
            ' ORDER BY and LIMIT are appended here, so where must not carry its own; with several
            ' matches the latest doctor_ymd wins.
            Return First(Of DoctorModel)("doctor", fields, where & " ORDER BY doctor_ymd DESC LIMIT 1")
        End Function

        ' The site (saup) of doctor jinchal on ymd.
        Public Shared Function GetSaup(jinchal As String, ymd As String) As String
            ' & "" turns the Nothing saup of an empty model (no doctor found) into "".
            Return GetModel("doctor_saup", GetWhereSql_InDoctor(ymd, jinchal)).saup & ""
        End Function
    End Class

    Public Class JdData
        ' Reception (jd) rows; the filters left Nothing are not applied.
        Public Shared Function GetList(fields As String, saup As String, chart As String, ymd As String, yuhyung As String, jinchal As String, where As String) As List(Of JdModel)
            Dim w As String = ""
            For Each p In {("jd_saup", saup), ("jd_chart", chart), ("jd_ymd", ymd), ("jd_yuhyung", yuhyung), ("jd_jinchal", jinchal)}
                ' Only Nothing skips a filter; "" still filters on an empty column value.
                If p.Item2 IsNot Nothing Then w &= " AND " & p.Item1 & " = '" & SqlText(p.Item2) & "'"
            Next
            ' where goes in front of ORDER BY jd_time, so it must not order the rows itself.
            Return Rows(Of JdModel)("jd", fields, w & " " & where & " ORDER BY jd_time")
        End Function

        ' The patient's waiting (not yet finished) reception row for the day.
        Public Shared Function GetDaegiModel(saup As String, chart As String, ymd As String, jinchal As String) As JdModel
            ' jd_check is compared as text. The row with the matching jinchal comes first, then
            ' the day's earliest waiting row, then an empty model with hasData False.
            Dim l As List(Of JdModel) = GetList("*", saup, chart, ymd, Nothing, Nothing, " AND jd_check < '4' ")
            Return If(l.FirstOrDefault(Function(x) x.jinchal = jinchal), If(l.FirstOrDefault(), New JdModel))
        End Function
    End Class

    Public Class ItData
        Public Shared Function GetModel(fields As String, where As String) As ItModel
            ' it_auto is always selected in front of fields so auto is filled; the row with the
            ' latest it_ibymd wins.
            Return First(Of ItModel)("it", "it_auto, " & fields, where & " ORDER BY it_ibymd DESC LIMIT 1")
        End Function
    End Class

    Public Class SnData
        Public Shared Function GetList(table As String, fields As String, where As String) As List(Of SnModel)
            ' A table that does not exist gives an empty list without querying it.
            If Not TableExist(myCon, "", WSREC.DBDir, table, False) Then Return New List(Of SnModel)
            Return Rows(Of SnModel)(table, fields, where)
        End Function
    End Class

    Public Class TtsOrderData
        ' The voice-call queue (tts).
        Public Shared Function GetList(fields As String, where As String) As List(Of TtsOrderModel)
            Return Rows(Of TtsOrderModel)("tts", fields, where & " ORDER BY tts_time")
        End Function

        Public Shared Function Insert(Optional time As String = "", Optional chart As String = "", Optional suname As String = "", Optional ymd As String = "", Optional jinchal As String = "") As Integer
            ' The default time has 17 digits down to milliseconds, so rows inserted later sort
            ' after earlier ones in GetList's ORDER BY tts_time.
            If time = "" Then time = Format(Now, "yyyyMMddHHmmssfff")
            Return Execute(myCon, "INSERT INTO tts (tts_time, tts_chart, tts_suname, tts_ymd, tts_jinchal) VALUES (@t, @c, @s, @y, @j)", WSREC.DBDir,
                             New MySqlParameter("@t", time), New MySqlParameter("@c", chart), New MySqlParameter("@s", suname), New MySqlParameter("@y", ymd), New MySqlParameter("@j", jinchal))
        End Function

        Public Shared Function Delete(where As String) As Integer
            ' With an empty where the statement is WHERE 1=1 and removes every row of tts.
            Return My_EXECUTE(myCon, "DELETE FROM tts WHERE 1=1 " & where, WSREC.DBDir)
        End Function
    End Class

    Public Class PoData
        Public Shared Function GetModel(fields As String, where As String) As PoModel
            Return First(Of PoModel)("po", fields, where & " ORDER BY po_ymd DESC LIMIT 1")
        End Function
    End Class

    Public Class BhData
        ' The patient's latest insurance (bh) row on or before ymd.
        Public Shared Function GetModel_LastYmd(chart As String, ymd As String, fields As String) As BhModel
            ' bh_chymd is compared as text, so this is the latest row dated on or before ymd.
            Return First(Of BhModel)("bh", fields, " AND bh_chart = '" & SqlText(chart) & "' AND bh_chymd <= '" & SqlText(ymd) & "' ORDER BY bh_chymd DESC LIMIT 1")
        End Function
    End Class

    Public Class FoodStaffData
        Public Shared Function GetModel(fields As String, where As String) As FoodStaffModel
            ' No ORDER BY is added, so with several matches which row comes first is left to the
            ' database.
            Return First(Of FoodStaffModel)("foodstaff", fields, where)
        End Function
    End Class

    Public Class SjcData
        ' Saves the chart's text (index "0" chief complaint, "1" ward memo) in sjc, or hsjc for the oriental side.
        Public Shared Function Insert(model As SjcModel, hanbang As Boolean) As Boolean
            ' MySQL's REPLACE deletes a row that collides on a unique key before inserting, so the
            ' etc columns are always reset to ''; the call returns True whatever Execute reports.
            Execute(myCon, "REPLACE INTO " & If(hanbang, "hsjc", "sjc") & " (sjc_index, sjc_chart, sjc_jc, sjc_rtf, sjc_etc1, sjc_etc2, sjc_etc3) VALUES (@i, @c, @j, @r, '', '', '')",
                      WSREC.DBDir, New MySqlParameter("@i", model.index), New MySqlParameter("@c", model.chart), New MySqlParameter("@j", model.jc & ""), New MySqlParameter("@r", model.rtf & ""))
            Return True
        End Function
    End Class

    Public Class PStatusData
        ' The patient's status notice for the visit: "" or "<kind> <message>", kind N blocks the visit, U warns.
        Public Shared Function GetCheckMsg(user As pelnodexVarSetup.clsVarSetup.userRecord, saup As String, chart As String, weibgu As String, ymd As String, ibymd As String) As String
            ' A '' in ps_saup or ps_weibgu makes the notice apply to every site or type, and an
            ' empty ps_eymd leaves it open-ended; ordering by ps_kind puts N before U, so a
            ' blocking notice wins when both apply.
            Dim dt As DataTable = My_SELECT(myCon, "SELECT ps_kind, ps_msg FROM pstatus WHERE ps_chart = @c AND ps_saup IN ('', @s) AND ps_weibgu IN ('', @w) AND ps_symd <= @y AND (ps_eymd = '' OR ps_eymd >= @y) ORDER BY ps_kind",
                                            WSREC.DBDir, New MySqlParameter("@c", chart), New MySqlParameter("@s", saup & ""), New MySqlParameter("@w", weibgu & ""), New MySqlParameter("@y", ymd & ""))
            If dt.Rows.Count = 0 Then Return ""
            ' Only the first row is used, e.g. kind "N" with its message gives "N " followed by
            ' the message.
            Return Trim(dt.Rows(0)("ps_kind") & "") & " " & dt.Rows(0)("ps_msg")
        End Function
    End Class
End Namespace
