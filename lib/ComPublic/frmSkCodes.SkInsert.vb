Namespace ComPublic
    Partial Public Class frmSkCodes
        ' A diagnosis given in full (a hotkey's): added to the list unless it is there.
        Public Sub SkInsert(code As String, myung As String)
            AddRow(code, myung, "", "")
        End Sub
    End Class
End Namespace
