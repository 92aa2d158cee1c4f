' Stands in for the in-house ComPublic repositories behind MedinDataDialog: the outpatient's earlier visit dates
' whose medicine is still being taken on the visit's date (an order's days, jy_chongto, counted from its jy_ymd reach
' that date), and those dates' orders, from the monthly order tables jy<yyyyMM> of the site's visit database.
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class MedinDateModel
        Public Property Ymd As String
    End Class

    Public Class MedinDateRepository
        ' Orders run at most this many months back.
        Const MonthsBack As Integer = 3

        Public Shared Function GetUnfinishedList(saup As String, chart As String, ymd As String, yuhyung As String, jinchal As String) As List(Of MedinDateModel)
            Dim list As New List(Of MedinDateModel)
            Dim day As Date = getDate(ymd, Now)
            For m As Integer = 0 To MonthsBack
                Dim table As String = "jy" & Format(day.AddMonths(-m), "yyyyMM")
                If Not TableExist(myCon, "", WSREC.JinryoDir & saup, table) Then Continue For
                Dim dt = My_SELECT(myCon, "SELECT DISTINCT jy_ymd FROM " & table & " WHERE jy_saup = @s AND jy_weibgu = '2' AND jy_chart = @c AND jy_yuhyung = @u AND jy_jinchal = @j" &
                                   " AND jy_dc <> '1' AND jy_ymd < @y AND DATE_FORMAT(DATE_ADD(jy_ymd, INTERVAL jy_chongto - 1 DAY), '%Y%m%d') >= @y", WSREC.JinryoDir & saup,
                                   New MySqlParameter("@s", saup), New MySqlParameter("@c", chart), New MySqlParameter("@u", yuhyung), New MySqlParameter("@j", jinchal), New MySqlParameter("@y", ymd))
                For Each r As DataRow In dt.Rows
                    list.Add(New MedinDateModel With {.Ymd = r(0) & ""})
                Next
            Next
            Return list
        End Function
    End Class

    Public Class JyRepository
        ' The orders of those of mids that lie in month yyyyMM.
        Public Shared Function GetJysFromMedinDates(saup As String, chart As String, yuhyung As String, jinchal As String, yyyyMM As String, mids As List(Of MedinDateModel)) As List(Of jyRecord)
            Dim ymds = mids.Where(Function(x) Left(x.Ymd, 6) = yyyyMM).Select(Function(x) "'" & SqlText(x.Ymd) & "'").ToList()
            Dim list As New List(Of jyRecord)
            If ymds.Count = 0 Then Return list
            Dim dt = My_SELECT(myCon, "SELECT * FROM jy" & yyyyMM & " WHERE jy_saup = @s AND jy_weibgu = '2' AND jy_chart = @c AND jy_yuhyung = @u AND jy_jinchal = @j AND jy_dc <> '1'" &
                               " AND jy_ymd IN (" & String.Join(",", ymds) & ") ORDER BY jy_ymd, jy_dup", WSREC.JinryoDir & saup,
                               New MySqlParameter("@s", saup), New MySqlParameter("@c", chart), New MySqlParameter("@u", yuhyung), New MySqlParameter("@j", jinchal))
            For Each r As DataRow In dt.Rows
                Dim jy As New jyRecord
                jy.Initialize()
                jy.Saup = r("jy_saup") & "" : jy.Weibgu = r("jy_weibgu") & "" : jy.Chart = r("jy_chart") & "" : jy.Yuhyung = r("jy_yuhyung") & ""
                jy.Jinchal = r("jy_jinchal") & "" : jy.Ymd = r("jy_ymd") & "" : jy.Dup = myVal(r("jy_dup")) : jy.hCode = r("jy_hcode") & ""
                jy.mCode = r("jy_mcode") & "" : jy.ysCode = r("jy_yscode") & "" : jy.Myung = r("jy_myung") & "" : jy.Wecode = r("jy_wecode") & ""
                jy.Ilto = myVal(r("jy_ilto")) : jy.Haesu = myVal(r("jy_haesu")) : jy.Chongto = myVal(r("jy_chongto")) : jy.Yongbup = r("jy_yongbup") & ""
                list.Add(jy)
            Next
            Return list
        End Function
    End Class
End Namespace
