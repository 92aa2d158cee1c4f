' Stands in for the in-house library pelnodexModels: the row models of the cs2002 tables the screens query through Dapper.
Namespace pelnodexModels.Cs2002
    ' One row of baselist (bl_code, bl_myung).
    Public Class Baselist
        Public Property Code As String
        Public Property Myung As String
    End Class
End Namespace
