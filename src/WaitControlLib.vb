' The "working" overlay of the screens (JinModule.DeleteLib, JrSet): Show(message) puts the AlertBox with the
' message in the middle of the host form, over everything, and paints it at once; Hide takes it away.
Public Class WaitControlLib
    ReadOnly host As Control
    ReadOnly box As New AlertBox With {.Visible = False}

    Public Sub New(host As Control)
        Me.host = host
    End Sub

    Public Sub Show(message As String)
        If box.Parent Is Nothing Then host.Controls.Add(box)
        box.pnl.Text = message
        box.Location = New Point((host.ClientSize.Width - box.Width) \ 2, (host.ClientSize.Height - box.Height) \ 2)
        box.Visible = True
        box.BringToFront()
        box.Refresh()
    End Sub

    Public Sub Hide()
        box.Visible = False
    End Sub
End Class
