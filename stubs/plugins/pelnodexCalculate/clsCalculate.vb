' Stands in for the plug-in pelnodexCalculate.dll (class clsCalculate): here only the order-code read the hotkey editor
' asks for, a lookup on the order tables ys (western) / hys (oriental) that are not stopped on ymd.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexCalculateStructure

Public Class clsCalculate
    Public Function ysReadFromCode(code As String, ymd As String, gubun As String, etc As String, flag As Boolean) As clsCalculateStructure.wysRecord
        Return Read("ys", code, ymd)
    End Function
    Public Function ysReadFromCodeH(code As String, ymd As String, gubun As String, etc As String, flag As Boolean) As clsCalculateStructure.wysRecord
        Return Read("hys", code, ymd)
    End Function
    ' ReadResult is "" when the code was read, else the reason it was not.
    Private Function Read(table As String, code As String, ymd As String) As clsCalculateStructure.wysRecord
        Dim r As New clsCalculateStructure.wysRecord With {.Code = "", .korMyung = "", .Gu = "", .Yewe = "", .Yongbup = "", .Jobang = ""}
        Dim dt = My_SELECT(myCon, $"SELECT * FROM {table} WHERE ys_code = @c AND (ys_jungji = '' OR ys_jungji > @d)", WSREC.DBDir,
                           New MySqlParameter("@c", Trim(code & "")), New MySqlParameter("@d", ymd))
        If dt.Rows.Count = 0 Then
            r.ReadResult = "등록되지 않은 코드입니다."
            Return r
        End If
        Dim dr = dt.Rows(0)
        r.ReadResult = "" : r.Code = dr("ys_code") & "" : r.korMyung = dr("ys_kormyung") & "" : r.Gu = dr("ys_gu") & "" : r.Yewe = dr("ys_yewe") & ""
        r.Ilto = Val(dr("ys_ilto") & "") : r.Haesu = Val(dr("ys_haesu") & "") : r.Chongto = Val(dr("ys_chongto") & "")
        r.Yongbup = dr("ys_yongbup") & "" : r.Jobang = dr("ys_jobang") & ""
        Return r
    End Function
End Class
