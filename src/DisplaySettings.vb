' Saves a window's place and size per kind of display (Settings.KindOfDisplay) in the user settings,
' restores it when the window opens, and clears it back to the window's own layout.
Public Class DisplaySettings
    Inherits Settings

    Sub New(form As Form)
        parentForm = form
    End Sub

    Public Sub Load(kind As KindOfDisplay)
        Dim entry = Find(kind)
        If entry Is Nothing Then Return
        Dim v = entry.Split("|"c).Skip(1).Select(Function(s) CInt(s)).ToArray()
        parentForm.StartPosition = FormStartPosition.Manual
        parentForm.Bounds = New Rectangle(v(0), v(1), v(2), v(3))
    End Sub

    Public Sub Save(kind As KindOfDisplay)
        Remove(kind)
        Dim b = If(parentForm.WindowState = FormWindowState.Normal, parentForm.Bounds, parentForm.RestoreBounds)
        mySet.DisplayLayouts.Add($"{CInt(kind)}|{b.Left}|{b.Top}|{b.Width}|{b.Height}")
        mySet.Save()
    End Sub

    Public Sub Clear(kind As KindOfDisplay)
        Remove(kind)
        mySet.Save()
    End Sub

    Private Function Find(kind As KindOfDisplay) As String
        If mySet.DisplayLayouts Is Nothing Then Return Nothing
        Return mySet.DisplayLayouts.Cast(Of String)().FirstOrDefault(Function(s) s.StartsWith(CInt(kind) & "|"))
    End Function

    Private Sub Remove(kind As KindOfDisplay)
        If mySet.DisplayLayouts Is Nothing Then mySet.DisplayLayouts = New Specialized.StringCollection
        Dim entry = Find(kind)
        If entry IsNot Nothing Then mySet.DisplayLayouts.Remove(entry)
    End Sub
End Class
