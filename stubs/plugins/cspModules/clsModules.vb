' Stands in for the product's other modules that no file here holds and no other plug-in covers (receipt ledger,
' duty log, statistics, certificates …): Show opens a window titled with the screen's name that shows the user and
' the patient it was given.
Public Class clsModules
    Public Sub Show(screen As String, user As Object, patient As Object)
        Dim f As New Form With {.Text = screen, .Size = New Size(420, 160), .StartPosition = FormStartPosition.CenterScreen}
        Dim id As String = ""
        Try
            id = CStr(user.ID)
        Catch
            id = CStr(If(user, ""))
        End Try
        f.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                       .Text = $"{screen}{vbCrLf}사용자: {id}{vbCrLf}환자: {patient}"})
        f.Show()
    End Sub
End Class
