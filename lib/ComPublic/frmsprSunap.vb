' Stands in for the in-house ComPublic.frmsprSunap, the payment pane of the consultation screens, and its fee
' calculation (a whole engine of its own): JinryoGaesan adds up the visit's order lines (amount = price × dose ×
' times × days, the prices of ys/hys/mc), puts the total in the visit (Chong) and shows the count and the total;
' it applies no insurance rules.
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class frmsprSunap
        Inherits UserControl

        Public Public_Main As Object
        ReadOnly lblCount As New Label With {.Dock = DockStyle.Top, .Height = 22}
        ReadOnly lblTotal As New Label With {.Dock = DockStyle.Top, .Height = 22, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold)}

        Sub New()
            Controls.Add(lblTotal) : Controls.Add(lblCount)
            mCancel()
        End Sub

        ' The bill of the visit: the lines of the host's order grid (the live ones), else the lines given (jy, index 0 unused).
        Public Sub JinryoGaesan(ByRef jr As jrRecord, jy As jyRecord(), js As jsRecord(), careR As careSupplyRecord, it As ittRecord, wjt As wjtRecord,
                                Optional SdCheck As Boolean = False, Optional preCheckStart As Boolean = False, Optional ByRef preCheckMessage As String = "")
            Dim f = FindPrescription(Public_Main)
            If f IsNot Nothing Then jy = f.GridRecords()
            Dim total As Double, n As Integer
            If jy IsNot Nothing Then
                For i = 1 To UBound(jy)
                    If Trim(jy(i).ysCode & "") = "" Then Continue For
                    n += 1
                    total += jy(i).Kumak
                Next
            End If
            jr.Chong = total
            lblCount.Text = "처방 " & n & "건"
            lblTotal.Text = "총진료비 " & Format(total, "#,##0") & "원"
            preCheckMessage = ""
        End Sub

        Public Sub mCancel()
            lblCount.Text = "처방 0건"
            lblTotal.Text = "총진료비 0원"
        End Sub
    End Class
End Namespace
