Imports System.Globalization
Imports MySql.Data.MySqlClient

' The SQL pieces of the hotkey editor (frmHotKey): hkListQuerys gives one hotkeylist row as a VALUES tuple in the column
' order of the editor's REPLACE (hotl_id, hotl_tab, hotl_button, hotl_hanbang first, from the button it was made for).
Public Class modSql
    Private ReadOnly Key As String

    Public Sub New(id As String, tab As String, button As String, hanbang As Boolean)
        Key = Join({Q(id), Q(tab), Q(button), Q(If(hanbang, "1", "0"))}, ", ")
    End Sub

    Private Shared Function Q(v As Object) As String
        Return "'" & MySqlHelper.EscapeString(Convert.ToString(v, CultureInfo.InvariantCulture)) & "'"
    End Function

    Public Function hkListQuerys(itemType As String, seq As Integer, code As String, myung As String, engMyung As String, gu As String, wecode As String, ilto As Double, haesu As Integer, chongto As Integer, yongbup As String, chamgo As String, chim As String, hyul1 As String, hyul2 As String, hyul3 As String, oneDose As String, interval As String, maxHaesu As Integer, junyong As String, jGubun As String, chongtoFix As String) As String
        Dim values As Object() = {itemType, seq, code, myung, engMyung, gu, wecode, ilto, haesu, chongto, yongbup, chamgo, chim, hyul1, hyul2, hyul3, oneDose, interval, maxHaesu, junyong, jGubun, chongtoFix}
        Return "(" & Key & ", " & Join(values.Select(Function(v) Q(v)).ToArray(), ", ") & ")"
    End Function
End Class
