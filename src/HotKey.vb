Imports pelnodexModCommon

' The hotkey bar the consultation screens host (HotKey1): the user's hotkey tabs and buttons (hotkeyTab) for the screen's
' side, with a search box over the button names. A button's items come out through ButtonClicked for the screen's orders.
Public Class HotKey
    Inherits UserControl
    Public Event ButtonClicked(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord)
    Friend WithEvents HotkeyTab1 As New hotkeyTab With {.Dock = DockStyle.Fill}
    Friend WithEvents txtSearch As New TextBox With {.Dock = DockStyle.Top}
    Private Screen As INewJinchal

    Public Sub New()
        Controls.Add(HotkeyTab1)
        Controls.Add(txtSearch)
    End Sub

    Public Sub DataLoad(screen As INewJinchal)
        Me.Screen = screen
        HotkeyTab1.DataLoad(screen.GetMUsrR().ID, screen.GetHanBang(), False, Trim(txtSearch.Text))
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter AndAlso Screen IsNot Nothing Then DataLoad(Screen)
    End Sub

    Private Sub HotkeyTab1_ButtonClicked(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord) Handles HotkeyTab1.ButtonClicked
        RaiseEvent ButtonClicked(Ys, Sk)
    End Sub
End Class
