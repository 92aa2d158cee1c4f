' Stands in for the government drug-review (DUR) client HiraDur, whose server can't be had: a session opens for a site
' (its care-institution number), a doctor and a day; every request is answered empty and kept in Requests.
Namespace HiraDur
    Public Interface IHIRAClient
        Function Open(yoyangno As String, doctor As String, ymd As String) As Boolean
        Function CreatePrescription() As IHIRAPrescription
        Function CreateResultSet() As IHIRAResultSet
        ' The patient's DUR notices (pregnancy, special diseases ...) as text, "" when there are none.
        Function PatientInfo(suname As String, jumin As String, ymd As String) As String
        Sub Close()
    End Interface

    Public Interface IHIRAPrescription
        Sub Clear()
    End Interface

    Public Interface IHIRAResultSet
        Sub Clear()
    End Interface

    Public Class HIRAClient
        Implements IHIRAClient, IHIRAPrescription, IHIRAResultSet
        Public ReadOnly Property Requests As New List(Of String)

        Public Function Open(yoyangno As String, doctor As String, ymd As String) As Boolean Implements IHIRAClient.Open
            Requests.Add("Open " & yoyangno & " " & doctor & " " & ymd)
            Return True
        End Function
        Public Function CreatePrescription() As IHIRAPrescription Implements IHIRAClient.CreatePrescription
            Return Me
        End Function
        Public Function CreateResultSet() As IHIRAResultSet Implements IHIRAClient.CreateResultSet
            Return Me
        End Function
        Public Function PatientInfo(suname As String, jumin As String, ymd As String) As String Implements IHIRAClient.PatientInfo
            Requests.Add("PatientInfo " & suname & " " & ymd)
            Return ""
        End Function
        Public Sub Clear() Implements IHIRAPrescription.Clear, IHIRAResultSet.Clear
        End Sub
        Public Sub Close() Implements IHIRAClient.Close
            Requests.Add("Close")
        End Sub
    End Class
End Namespace
