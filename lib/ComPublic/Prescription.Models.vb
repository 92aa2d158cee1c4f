' Stands in for the in-house ComPublic.Prescription.Models: what the screens hand the prescription sub-form
' (frmPrescriptions.SprInput, JrSave), and ComPublic.GhCal, a record the oriental screen only declares.
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic.Prescription.Models
    ' One order code to put in the order grid: row -1 appends, another row inserts there.
    Public Class SprInputDto
        Public Property ysCode As String = ""
        Public Property row As Integer = -1
        Public Property orderChk As String = ""
    End Class

    ' What the visit's save (JrSave) takes beside the visit record.
    Public Class JrSaveDto
        Public Property Js As jsRecord()
        Public Property Ymd As String = ""
        Public Property Jinchal As String = ""
        Public Property SaveGubun As Integer
        Public Property DaegiYn As Boolean
        Public Property WjChamgoIndex As Integer
        Public Property WereToIbwon As Boolean
    End Class
End Namespace

Namespace ComPublic
    Public Class GhCal
    End Class
End Namespace
