''' <summary>
''' Holds one record's values as public read-write auto-properties with no validation or logic, so
''' callers fill it in and read it back directly.
''' </summary>
Public Class EMRSsAadModel
    ''' <summary>
    ''' Defaults to 0 when never assigned, because nothing in the class sets or checks it.
    ''' </summary>
    Public Property Auto As Integer
    ''' <summary>
    ''' Defaults to False when never assigned.
    ''' </summary>
    Public Property Hanbang As Boolean   '한방 or 양방
    ''' <summary>
    ''' This date and the other date-like values below are plain Strings, so no format or range is
    ''' enforced; an unassigned one is Nothing.
    ''' </summary>
    Public Property NowYmd As String
    Public Property pChart As String
    Public Property PatientType As String
    Public Property pJinchal As String
    Public Property pName As String
    Public Property pGender As String
    Public Property pAge As String
    Public Property PatientPhone As String
    Public Property pJuso As String
    Public Property AdmissionDate As String
    Public Property ReadmissionFlag As String
    Public Property DischargeDate As String
    Public Property pJaeWonilsu As String
    Public Property TransferDate1 As String
    Public Property TransferDate2 As String
    Public Property TransferExam1 As String
    Public Property TransferExam2 As String
    Public Property BirthDate As String
    Public Property BoName As String
    Public Property BoJuso As String
    Public Property GuardianPhone As String
    ''' <summary>
    ''' Fixed slots numbered 1 to 6, matching the six SkMyung slots below; holding more than six
    ''' needs new properties, since there is no collection.
    ''' </summary>
    Public Property SkCode1 As String
    Public Property SkCode2 As String
    Public Property SkCode3 As String
    Public Property SkCode4 As String
    Public Property SkCode5 As String
    Public Property SkCode6 As String
    Public Property SkMyung1 As String
    Public Property SkMyung2 As String
    Public Property SkMyung3 As String
    Public Property SkMyung4 As String
    Public Property SkMyung5 As String
    Public Property SkMyung6 As String
    ''' <summary>
    ''' Only two numbered slots exist here, matching SuMyung1 and SuMyung2.
    ''' </summary>
    Public Property SuCode1 As String
    Public Property SuCode2 As String
    Public Property SuMyung1 As String
    Public Property SuMyung2 As String
    Public Property Recov As String
    Public Property Impro As String
    Public Property Notimpro As String
    Public Property Nottrea As String
    Public Property Disagain As String
    Public Property Dismori As String
    Public Property Infehos As String
    Public Property Post As String
    Public Property Infeadmi As String
    Public Property Under48 As String
    Public Property Over48 As String
    Public Property Neon As String
    Public Property Mater As String
    Public Property Within As String
    Public Property Anest As String
    Public Property Autopsy As String
    Public Property After As String
    Public Property YesNoAnswer As String
    Public Property Folymd As String
    Public Property Recymd As String
    Public Property Staff As String
    Public Property ResultRecord As String
    Public Property UserName As String

    ''' <summary>
    ''' Leaves every property at its type default, so callers must set each value they need after
    ''' construction.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
