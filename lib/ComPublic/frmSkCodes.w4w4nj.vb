' frmSkCodes: a diagnosis handed in by the host screen (a hotkey button's diagnoses), added when the list lacks it.
Namespace ComPublic
    Partial Public Class frmSkCodes
        Public Sub AddSkCode(code As String, myung As String)
            AddRow(code, myung, "", "")
        End Sub
    End Class
End Namespace
