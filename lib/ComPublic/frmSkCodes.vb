' Stands in for the in-house ComPublic.frmSkCodes, the diagnosis-code sub-form the consultation screens host.
' INewJinchal names the type; its members come with the screens that call them.
Namespace ComPublic
    Public Class frmSkCodes
        Inherits Form
    End Class
End Namespace
