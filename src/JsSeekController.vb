Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

' The patient's diagnoses for frmJsSeek: the codes recorded in the visit tables js<yyyyMM> of the site
' (WSREC.JinryoDir & saup) from the admission date to the visit date, with their names from sk.
Public Class JsSeekController
    Implements IJsSeek

    ' One line per code, the latest date first.
    Public Function Search(Info As InfoDto) As List(Of SkSearchModel) Implements IJsSeek.Search
        Return GetFromJs(Info).OrderByDescending(Function(x) x.Ymd).GroupBy(Function(x) x.Code).Select(Function(g) g.First()).ToList()
    End Function

    ' Every diagnosis row (js_dc <> '1') of the chart from IbYmd (or Ymd when empty) to Ymd, in date order.
    Public Function GetFromJs(Info As InfoDto) As List(Of SkSearchModel) Implements IJsSeek.GetFromJs
        Dim list As New List(Of SkSearchModel)
        Dim eYmd As String = Replace(Info.Ymd & "", "-", "")
        Dim sYmd As String = Replace(Info.IbYmd & "", "-", "")
        If sYmd = "" Then sYmd = eYmd
        Dim db As String = WSREC.JinryoDir & CInt(Val(Info.Saup))
        Dim month As Date = DateSerial(Val(Left(sYmd, 4)), Val(Mid(sYmd, 5, 2)), 1)
        Do While month.ToString("yyyyMM") <= Left(eYmd, 6)
            Dim table As String = "js" & month.ToString("yyyyMM")
            If TableExist(myCon, "", db, table) Then
                Dim dt As DataTable = My_SELECT(myCon, "SELECT js_ymd, js_skcode, (SELECT sk_kormyung FROM `" & WSREC.DBDir & "`.sk WHERE sk_code = js_skcode ORDER BY sk_ymd DESC LIMIT 1) AS myung" &
                    " FROM " & table & " WHERE js_chart = @chart AND js_weibgu = @weibgu AND js_dc <> '1' AND js_skcode <> '' AND js_ymd BETWEEN @s AND @e ORDER BY js_ymd, js_dup", db,
                    New MySqlParameter("@chart", Info.Chart & ""), New MySqlParameter("@weibgu", Info.Weibgu & ""), New MySqlParameter("@s", sYmd), New MySqlParameter("@e", eYmd))
                For Each row As DataRow In dt.Rows
                    list.Add(New SkSearchModel With {.Code = row("js_skcode") & "", .KorMyung = row("myung") & "", .Ymd = row("js_ymd") & ""})
                Next
            End If
            month = month.AddMonths(1)
        Loop
        Return list
    End Function
End Class
