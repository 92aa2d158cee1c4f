' Stands in for the in-house model library (pelnodexModels, also called cspModels): what the T-note window is opened with.
Namespace pelnodexModels
    Public Class CreateTnoteFormArgs
        Public Property ParentForm As Form
        Public Property Chart As String
        Public Property Ymd As String
        Public Property Kind As String
    End Class
End Namespace
