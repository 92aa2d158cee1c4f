' The non-face-to-face visit choice (JinModule.FormsLib.ShowNonConfront): the codes A–E, ticked from the visit's
' value ("A/B/D/E"), each named from codemyung (group 비대면); 확인 hands the ticked codes back through the
' NonConfrontController, which closes the window.
Public Class frmEMRNonConfront
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements INonConfront

    ''' <summary>
    ''' Until SetController runs this stays Nothing, and the ?. in the 확인 handler then makes the
    ''' button do nothing.
    ''' </summary>
    Private controller As NonConfrontController
    ReadOnly checks As New List(Of CheckBox)
    ReadOnly btnOk As New Button With {.Text = "확인", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "비대면 진료"
        ClientSize = New Size(320, 190)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        Dim list As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(10)}
        For Each code In {"A", "B", "C", "D", "E"}
            ' Tag keeps the bare code, so reading and setting NonConfront never depends on the
            ' caption text from CodeMyungSeek.
            Dim chk As New CheckBox With {.Tag = code, .AutoSize = True, .Text = Trim(code & " " & pelnodexModCommon.CodeMyungSeek("비대면", code))}
            checks.Add(chk) : list.Controls.Add(chk)
        Next
        Controls.Add(list) : Controls.Add(btnOk)
        AcceptButton = btnOk
        AddHandler btnOk.Click, Sub() controller?.Submit()
    End Sub

    Public Property NonConfront As String Implements INonConfront.NonConfront
        Get
            ' Ticked codes are joined in A–E order, whatever order they were set in; e.g. ticking
            ' D then B gives "B/D", and nothing ticked gives an empty string.
            Return String.Join("/", checks.Where(Function(c) c.Checked).Select(Function(c) CStr(c.Tag)))
        End Get
        Set(value As String)
            ' UCase makes matching case-insensitive, and & "" lets a Nothing value untick every
            ' box; codes outside A–E are ignored, e.g. "a/c/x" ticks A and C.
            Dim codes = Split(UCase(value & ""), "/")
            For Each c In checks
                c.Checked = codes.Contains(CStr(c.Tag))
            Next
        End Set
    End Property

    Public Sub SetController(controller As NonConfrontController) Implements INonConfront.SetController
        Me.controller = controller
    End Sub

    ''' <summary>
    ''' The interface's Close is mapped to this private method because the form already has its own
    ''' Close.
    ''' </summary>
    Private Sub CloseView() Implements INonConfront.Close
        Close()
    End Sub
End Class
