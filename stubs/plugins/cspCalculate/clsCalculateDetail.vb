' Stands in for the review calculation module cspCalculate.dll (class clsCalculateDetail), a whole module of its own:
' it calculates nothing and records each patient it is given in the review tables, inpatients in review.rvinlist and
' outpatients in review.rvlist (a patient sent again for the same period replaces the earlier row).
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Public Class clsCalculateDetail
    Public Function jinryoCalculateStart(rv As rvSubjectListStructure) As Boolean
        Dim tbl As String = If(Trim(rv.Weibgu) = "1", "rvinlist", "rvlist")
        Dim p = New With {rv.Saup, rv.Weibgu, rv.Chart, rv.Yuhyung, rv.Jinchal, rv.Suname, rv.Ibymd, rv.Teymd, rv.Ymd, rv.Symd, rv.Eymd,
                          .Hanbang = If(rv.Hanbang, "1", "0"), .Time = Format(Now, "yyyyMMddHHmmss")}
        DpExecute(myCon, "DELETE FROM " & tbl & " WHERE rv_saup = @Saup AND rv_chart = @Chart AND rv_yuhyung = @Yuhyung AND rv_ymd = @Ymd AND rv_symd = @Symd", p, "review")
        DpExecute(myCon, "INSERT INTO " & tbl & " (rv_saup, rv_weibgu, rv_chart, rv_yuhyung, rv_jinchal, rv_suname, rv_ibymd, rv_teymd, rv_ymd, rv_symd, rv_eymd, rv_hanbang, rv_time) " &
                         "VALUES (@Saup, @Weibgu, @Chart, @Yuhyung, @Jinchal, @Suname, @Ibymd, @Teymd, @Ymd, @Symd, @Eymd, @Hanbang, @Time)", p, "review")
        Return True
    End Function
End Class
