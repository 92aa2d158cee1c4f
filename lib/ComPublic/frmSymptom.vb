' The symptom list (증상 tab) of the consultation screens: the symptom phrases of table symptom; a double-click adds the
' phrase to the host screen's chief complaint (txt_FirstCC).
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmSymptom
        Inherits Form

        Public Public_Main As Object
        ReadOnly lst As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

        Sub New()
            Text = "증상"
            Controls.Add(lst)
            AddHandler lst.DoubleClick, AddressOf AddToCC
        End Sub

        Public Sub ccLoad()
            lst.Items.Clear()
            For Each r As DataRow In My_SELECT(myCon, "SELECT sy_myung FROM symptom ORDER BY sy_seq, sy_code", WSREC.DBDir).Rows
                lst.Items.Add(r(0) & "")
            Next
        End Sub

        Private Sub AddToCC(sender As Object, e As EventArgs)
            Dim host = TryCast(Public_Main, Control)
            If lst.SelectedItem Is Nothing OrElse host Is Nothing Then Exit Sub
            Dim found = host.Controls.Find("txt_FirstCC", True)
            If found.Length = 0 Then Exit Sub
            Dim t = TryCast(found(0), TextBoxBase)
            If t Is Nothing Then Exit Sub
            t.AppendText(If(t.Text = "", "", vbCrLf) & lst.SelectedItem)
        End Sub
    End Class
End Namespace
