' The 투약주사기록 tab of 진료수정이력조회 (IRecord): the medication and injection records entered, changed or cancelled (table tuyakhis).
Public Class User투약주사기록
    Inherits UserHistoryList
    Implements IRecord

    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
        Fill(Mf, "SELECT DATE_FORMAT(ty_ymd, '%Y-%m-%d') AS 투약일자, ty_time AS 투약시간, ty_code AS 코드, ty_myung AS 약품명, ty_memo AS 내용, ty_action AS 작업, IFNULL(user_name, ty_user) AS 작업자, DATE_FORMAT(ty_uptime, '%Y-%m-%d %H:%i:%s') AS 작업일시 FROM tuyakhis LEFT JOIN member ON user_id = ty_user WHERE ty_chart = @chart AND ty_ymd BETWEEN @symd AND @eymd ORDER BY ty_ymd, ty_time, ty_uptime")
    End Sub

    Public Sub Print() Implements IRecord.Print
        PrintList(Mf, "투약주사기록 수정이력")
    End Sub
End Class
