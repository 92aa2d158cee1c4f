''' <summary>
''' A RichTextBox that tracks IME composition start and end messages to report whether a composition
''' is in progress.
''' </summary>
Public Class RichTextBoxEx
    Inherits RichTextBox
    Public Sub New()
        _imeActive = False
    End Sub
    Private _imeActive As Boolean
    Public ReadOnly Property IsImeActive As Boolean
        Get
            Return _imeActive
        End Get
    End Property
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case &H10D
                ' WM_IME_STARTCOMPOSITION
                _imeActive = True
            Case &H10E
                ' WM_IME_ENDCOMPOSITION
                _imeActive = False
        End Select
        ' The flag is updated first, and every message still reaches the base control, so normal
        ' input handling continues.
        MyBase.WndProc(m)
    End Sub

End Class
