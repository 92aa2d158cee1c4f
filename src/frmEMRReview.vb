''' <summary>
''' Clicking the get-data button creates a new review data form and shows it only when its
''' firstSetting call returns True.
''' </summary>
Public Class frmEMRReview
    Private Sub btnGetData_Click(sender As Object, e As EventArgs) Handles btnGetData.Click
        reviewGetDataLoad()
    End Sub
    Private Sub reviewGetDataLoad()
        Dim fReviewGetData As New frmReviewGetData

        If fReviewGetData.firstSetting("1", False) Then
            fReviewGetData.Show()
        End If

        fReviewGetData = Nothing
    End Sub
End Class
