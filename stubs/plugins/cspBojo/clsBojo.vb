' Stands in for cspBojo.dll, the in-house messages (쪽지) module, a whole module of its own: it shows what it was asked.
Imports pelnodexModCommon

Public Class clsBojo
    Public Sub clickmessageShow(show As Boolean, userId As String)
        ShowAsked("쪽지", userId, show)
    End Sub
End Class
