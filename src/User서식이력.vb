' The 서식 tab of 진료수정이력조회 (IRecord): the forms written, changed or cancelled for the patient (table formhis).
Public Class User서식이력
    Inherits UserHistoryList
    Implements IRecord

    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
        Fill(Mf, "SELECT DATE_FORMAT(fh_ymd, '%Y-%m-%d') AS 작성일자, fh_code AS 서식코드, fh_myung AS 서식명, fh_memo AS 내용, fh_action AS 작업, IFNULL(user_name, fh_user) AS 작업자, DATE_FORMAT(fh_uptime, '%Y-%m-%d %H:%i:%s') AS 작업일시 FROM formhis LEFT JOIN member ON user_id = fh_user WHERE fh_chart = @chart AND fh_ymd BETWEEN @symd AND @eymd ORDER BY fh_ymd, fh_uptime")
    End Sub

    Public Sub Print() Implements IRecord.Print
        PrintList(Mf, "서식 수정이력")
    End Sub
End Class
