' Stands in for pelnodexPsyTheraphy.dll, the psychiatric therapy module (a whole module of its own): it shows what it
' was asked.
Imports pelnodexModCommon

Public Class clsPsyTheraphy
    Public Sub AllConfClick(kind As Integer)
        ShowAsked("격리·강박 리스트", kind, mUsrR)
    End Sub
End Class
