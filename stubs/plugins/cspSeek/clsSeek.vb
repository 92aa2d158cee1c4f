' Stands in for the plug-in cspSeek.dll (class clsSeek): hyulAdd, the acupoint picker the hotkey editor opens for an order
' row. It lists the acupoints (table hyul) to tick and gives the ticked codes back tab-separated.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Partial Public Class clsSeek
    Public Function hyulAdd(ws As Object, con As MySqlConnection, ysCode As String, ByRef hyulSelected As String) As Boolean
        Dim dt = My_SELECT(con, "SELECT hy_code, hy_myung FROM hyul ORDER BY hy_code", WSREC.DBDir)
        Using f As New Form With {.Text = "경혈선택 (" & ysCode & ")", .Size = New Size(300, 400), .StartPosition = FormStartPosition.CenterParent}
            Dim lst As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            Dim ok As New Button With {.Text = "입력", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
            For Each r As DataRow In dt.Rows : lst.Items.Add(r("hy_code") & " " & r("hy_myung")) : Next
            f.Controls.Add(lst) : f.Controls.Add(ok)
            If f.ShowDialog() <> DialogResult.OK Then Return False
            hyulSelected = Join(lst.CheckedItems.Cast(Of String).Select(Function(s) Split(s, " ")(0)).ToArray(), vbTab)
            Return True
        End Using
    End Function
End Class
