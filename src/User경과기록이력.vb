Imports MySql.Data.MySqlClient

' The 경과기록 and 의사지시기록 tabs of 진료수정이력조회 (IRecord); kind says which (ph_gubun 'A' 경과기록, 'B' 의사지시기록,
' as the consultation screens name them): the notes entered, changed or cancelled (table proghis).
Public Class User경과기록이력
    Inherits UserHistoryList
    Implements IRecord

    Public Enum ProgressNoteKind
        경과기록
        의사지시기록
    End Enum

    Public Property kind As ProgressNoteKind
    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
        Fill(Mf, "SELECT DATE_FORMAT(ph_ymd, '%Y-%m-%d') AS 기록일자, ph_memo AS 내용, ph_action AS 작업, IFNULL(user_name, ph_user) AS 작업자, DATE_FORMAT(ph_uptime, '%Y-%m-%d %H:%i:%s') AS 작업일시 FROM proghis LEFT JOIN member ON user_id = ph_user WHERE ph_chart = @chart AND ph_ymd BETWEEN @symd AND @eymd AND ph_gubun = @gubun ORDER BY ph_ymd, ph_uptime",
             New MySqlParameter("@gubun", If(kind = ProgressNoteKind.경과기록, "A", "B")))
    End Sub

    Public Sub Print() Implements IRecord.Print
        PrintList(Mf, If(kind = ProgressNoteKind.경과기록, "경과기록 수정이력", "의사지시기록 수정이력"))
    End Sub
End Class
