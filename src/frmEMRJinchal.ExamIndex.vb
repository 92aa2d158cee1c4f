Partial Public Class frmEMRJinchal
    ' The health-check kind the reception gave a new outpatient visit (jd etc23) becomes the visit's exam index.
    Private Sub ExamCheck(examIndex As String)
        If Trim(examIndex & "") = "" Then Exit Sub
        com_ExamIndex.SelectedValue = Trim(examIndex)
        JrRecord.examIndex = Trim(examIndex)
    End Sub
End Class
