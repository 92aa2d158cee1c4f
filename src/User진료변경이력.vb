' The 진료정보 tab of 진료수정이력조회 (IRecord): what the visit saves entered, changed or cancelled (table jinryohis).
Public Class User진료변경이력
    Inherits UserHistoryList
    Implements IRecord

    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
        Fill(Mf, "SELECT DATE_FORMAT(jh_ymd, '%Y-%m-%d') AS 진료일자, IF(jh_weibgu = '1', '입원', '외래') AS 외래입원, jh_gubun AS 구분, jh_code AS 코드, jh_myung AS 명칭, jh_memo AS 내용, jh_action AS 작업, IFNULL(user_name, jh_user) AS 작업자, DATE_FORMAT(jh_uptime, '%Y-%m-%d %H:%i:%s') AS 작업일시 FROM jinryohis LEFT JOIN member ON user_id = jh_user WHERE jh_chart = @chart AND jh_ymd BETWEEN @symd AND @eymd ORDER BY jh_ymd, jh_uptime")
    End Sub

    Public Sub Print() Implements IRecord.Print
        PrintList(Mf, "진료정보 수정이력")
    End Sub
End Class
