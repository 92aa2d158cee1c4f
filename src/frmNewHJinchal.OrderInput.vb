Imports ComPublic.Prescription.Models

Partial Public Class frmNewHJinchal
    ' Puts the code in the order grid unless it is there already (a reloaded visit keeps its saved surcharge line).
    Private Sub SprInputX(dto As SprInputDto)
        If Not frmPrescription.IRYsDupChk(dto.ysCode, "") Then frmPrescription.SprInput(dto)
    End Sub
End Class
