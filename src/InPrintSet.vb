' Holds one print setting as four settable properties: an on/off flag, a kind, a page number and a
' printer name.
Imports pelnodexCalculateStructure
Imports cspCalculateStructure.BwTable

Public Class InPrintSet
    Public Property Use As Boolean
    Public Property Kind As InPrintKind
    Public Property Page As Integer
    Public Property PrinterName As String
End Class
