' What a diagnosis search is asked for (the patient's visit) and what it gives back (the diagnoses chosen);
' frmJsSeek and the admission record's diagnosis search pass them through IJsSeek.
Public Class InfoDto
    Public Property Saup As String
    Public Property Chart As String
    Public Property Ymd As String
    Public Property IbYmd As String
    Public Property Jinchal As String
    Public Property Yuhyung As String
    Public Property Weibgu As String
End Class

Public Class SkSearchModel
    Public Property Code As String
    Public Property KorMyung As String
    Public Property Ymd As String
End Class
