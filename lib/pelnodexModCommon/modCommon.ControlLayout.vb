Imports System.Collections.Specialized

Namespace pelnodexModCommon
    Partial Public Module modCommon
        ' Restores a screen's saved layout: one "name|left|top|width|height" entry per control (the form under its own name).
        Public Sub ControlsSize_Load(frm As Form, sizes As StringCollection)
            For Each s As String In sizes
                Dim p = Split(s, "|")
                If p.Length < 5 Then Continue For
                Dim c As Control = If(p(0) = frm.Name, frm, frm.Controls.Find(p(0), True).FirstOrDefault())
                If c IsNot Nothing Then c.SetBounds(Val(p(1)), Val(p(2)), Val(p(3)), Val(p(4)))
            Next
        End Sub
    End Module
End Namespace
