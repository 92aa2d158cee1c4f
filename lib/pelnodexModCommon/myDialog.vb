' Stands in for the in-house pick dialog myDialog: ShowList(items, prompt) lists the values of items and gives the key
' of the one chosen ("" when cancelled).
Namespace pelnodexModCommon
    Public Class myDialog
        Public Shared Function ShowList(items As Dictionary(Of String, String), prompt As String) As String
            Using f As New Form With {.Text = prompt, .StartPosition = FormStartPosition.CenterParent, .Size = New Size(280, 360), .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
                Dim lst As New ListBox With {.Dock = DockStyle.Fill}
                For Each kv In items : lst.Items.Add(kv.Value) : Next
                Dim ok As New Button With {.Text = "선택", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                AddHandler lst.DoubleClick, Sub() f.DialogResult = DialogResult.OK
                f.Controls.Add(lst) : f.Controls.Add(New Label With {.Text = prompt, .Dock = DockStyle.Top}) : f.Controls.Add(ok)
                f.AcceptButton = ok
                If f.ShowDialog() <> DialogResult.OK OrElse lst.SelectedIndex < 0 Then Return ""
                Return items.Keys(lst.SelectedIndex)
            End Using
        End Function
    End Class
End Namespace
