' frmNewHJinchal's links to the outside services: the saved order of the main tabs and the batch e-signature.
Imports pelnodexModCommon

Partial Public Class frmNewHJinchal
    Private Sub tabMoving_TabOrderChanged(sender As Object, e As EventArgs) Handles tabMoving.TabOrderChanged
        SettingSave_TabMoving()
    End Sub

    Private Sub tabMoving_TabOrderCleared(sender As Object, e As EventArgs) Handles tabMoving.TabOrderCleared
        SettingClear_TabMoving()
    End Sub

    Private Sub batchCertList(fromMenu As Boolean)
        clsCert.batchCertList(_currentUser, PJINCHAL, fromMenu)
    End Sub
End Class
