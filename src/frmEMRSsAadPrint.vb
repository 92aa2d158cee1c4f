''' <summary>
''' Declares a public class with no members, so it adds no behavior.
''' </summary>
Public Class frmEMRSsAadPrint

End Class
