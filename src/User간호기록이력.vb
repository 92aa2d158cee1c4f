' The 간호기록 tab of 진료수정이력조회 (IRecord): the nursing records (간호기록장) entered, changed or cancelled (table ganhohis).
Public Class User간호기록이력
    Inherits UserHistoryList
    Implements IRecord

    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
        Fill(Mf, "SELECT DATE_FORMAT(gh_ymd, '%Y-%m-%d') AS 기록일자, gh_time AS 기록시간, gh_memo AS 내용, gh_action AS 작업, IFNULL(user_name, gh_user) AS 작업자, DATE_FORMAT(gh_uptime, '%Y-%m-%d %H:%i:%s') AS 작업일시 FROM ganhohis LEFT JOIN member ON user_id = gh_user WHERE gh_chart = @chart AND gh_ymd BETWEEN @symd AND @eymd ORDER BY gh_ymd, gh_time, gh_uptime")
    End Sub

    Public Sub Print() Implements IRecord.Print
        PrintList(Mf, "간호기록 수정이력")
    End Sub
End Class
