''' <summary>
''' Declares the class frmScreenSet, which defines no members here.
''' </summary>
Public Class frmScreenSet

End Class
