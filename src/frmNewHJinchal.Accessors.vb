Imports ComPublic
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexVarSetup.clsVarSetup

' The members frmNewHJinchal calls but no part of it holds.
Partial Public Class frmNewHJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Function GetMUsrR() As userRecord Implements INewJinchal.GetMUsrR
        Return _currentUser
    End Function
    Public Function GetHanBang() As Boolean Implements INewJinchal.GetHanBang
        Return HANBANG
    End Function
    Public Function GetJR() As jrRecord Implements INewJinchal.GetJR
        Return _mainRecord
    End Function
    Public Function GetFrmSkCodes() As frmSkCodes Implements INewJinchal.GetFrmSkCodes
        Return frmSkcodes
    End Function

    ' After a save, the result windows this screen opened close (unless 진료실_저장시지원실결과미종료 is set).
    Private Sub CloseFormsBySave()
        For Each f In OwnedForms
            f.Close()
        Next
    End Sub
End Class
