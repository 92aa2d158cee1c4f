' The 초진차트 tab of 진료수정이력조회 (IRecord): the first-visit chart items entered, changed or cancelled (table fchis).
Public Class User초진차트이력
    Inherits UserHistoryList
    Implements IRecord

    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
        Fill(Mf, "SELECT DATE_FORMAT(fc_ymd, '%Y-%m-%d') AS 작성일자, fc_item AS 항목, fc_memo AS 내용, fc_action AS 작업, IFNULL(user_name, fc_user) AS 작업자, DATE_FORMAT(fc_uptime, '%Y-%m-%d %H:%i:%s') AS 작업일시 FROM fchis LEFT JOIN member ON user_id = fc_user WHERE fc_chart = @chart AND fc_ymd BETWEEN @symd AND @eymd ORDER BY fc_ymd, fc_uptime")
    End Sub

    Public Sub Print() Implements IRecord.Print
        PrintList(Mf, "초진차트 수정이력")
    End Sub
End Class
