' The clinical-observation panel (임상관찰기록지, TPR) of the consultation screens: temperature, pulse, respiration and
' blood pressure of the host's patient (table vs) since the admission (or the visit's date), by date and time.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class frmTPR
        Inherits RecordPanel

        Dim chart As String = "", fromYmd As String = ""

        Public Sub Environment_Setting()
            Dim jr As jrRecord = HostJR(), it As ittRecord = HostField(Of ittRecord)()
            chart = jr.Chart & ""
            fromYmd = If(jr.Weibgu & "" = "1" AndAlso it.Ibymd & "" <> "", it.Ibymd, jr.Ymd & "")
            spr.Sheets(0).RowCount = 0
        End Sub

        Public Sub mSearch()
            If chart = "" Then Exit Sub
            Fill("SELECT vs_auto, vs_ymd AS 일자, vs_time AS 시간, vs_cheon AS T, vs_maekbak AS P, vs_hohup AS R, CONCAT(vs_hulap2, '/', vs_hulap1) AS BP, vs_nurse AS 담당자 " &
                 "FROM vs WHERE vs_chart = @chart AND vs_dc <> '1' AND vs_ymd >= @ymd AND CONCAT(vs_cheon, vs_maekbak, vs_hohup) <> '' ORDER BY vs_ymd, vs_time, vs_auto",
                 WSREC.DBDir, New MySqlParameter("@chart", chart), New MySqlParameter("@ymd", fromYmd))
        End Sub
    End Class
End Namespace
