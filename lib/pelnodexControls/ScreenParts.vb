' Stands in for the in-house pelnodexControls parts the consultation screens place (the files also name them
' cspControls): TClickCaller, RichTextBoxFontControler, UserFlyOutPanel.
Imports System.ComponentModel

Namespace pelnodexControls
    ' The screens' link to the T-Click module: what kind of caller the screen is, and the screen.
    Public Class TClickCaller
        Inherits Component

        Public Enum TClickKind
            App
            Form
            TouchClick
        End Enum

        Public Property Kind As TClickKind
        Public Property ParentForm As Form

        Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class

    ' The font bar over the rich text boxes (주요증상, 특이사항 …): size, bold, italic, underline and colour of the
    ' selection in the box that has the focus on the form (the last one, when the bar is reached by the mouse).
    Public Class RichTextBoxFontControler
        Inherits UserControl

        ReadOnly bar As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
        ' The box worked on when none has the focus: the one the screen entered last, or the mouse came to the bar from.
        Public Property TargetControl As RichTextBox

        Sub New()
            Dim size As New ToolStripDropDownButton("크기")
            For Each n In {8, 9, 10, 11, 12, 14, 16, 18, 20}
                size.DropDownItems.Add(CStr(n), Nothing, Sub() Apply(Function(f) New Font(f.FontFamily, n, f.Style)))
            Next
            bar.Items.Add(size)
            bar.Items.Add("B", Nothing, Sub() Apply(Function(f) New Font(f, f.Style Xor FontStyle.Bold)))
            bar.Items.Add("I", Nothing, Sub() Apply(Function(f) New Font(f, f.Style Xor FontStyle.Italic)))
            bar.Items.Add("U", Nothing, Sub() Apply(Function(f) New Font(f, f.Style Xor FontStyle.Underline)))
            bar.Items.Add("색", Nothing, AddressOf PickColor)
            AddHandler bar.MouseEnter, Sub() TargetControl = If(FocusedBox(), TargetControl)
            Controls.Add(bar)
        End Sub

        ' The rich text box holding the focus on the form, or Nothing.
        Private Function FocusedBox() As RichTextBox
            Dim c As Control = FindForm()
            While TypeOf c Is ContainerControl AndAlso DirectCast(c, ContainerControl).ActiveControl IsNot Nothing
                c = DirectCast(c, ContainerControl).ActiveControl
            End While
            Return TryCast(c, RichTextBox)
        End Function

        Private Sub Apply(change As Func(Of Font, Font))
            Dim box = If(FocusedBox(), TargetControl)
            If box Is Nothing Then Return
            box.SelectionFont = change(If(box.SelectionFont, box.Font))
            box.Focus()
        End Sub

        Private Sub PickColor(sender As Object, e As EventArgs)
            Dim box = If(FocusedBox(), TargetControl)
            If box Is Nothing Then Return
            Using dlg As New ColorDialog With {.Color = box.SelectionColor}
                If dlg.ShowDialog() = DialogResult.OK Then box.SelectionColor = dlg.Color
            End Using
            box.Focus()
        End Sub
    End Class

    ' A panel that flies out over the screen when its TargetControl is clicked, and goes back on the next click.
    Public Class UserFlyOutPanel
        Inherits Panel

        Private _target As Control

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then RemoveHandler _target.Click, AddressOf Toggle
                _target = value
                If _target IsNot Nothing Then AddHandler _target.Click, AddressOf Toggle
            End Set
        End Property

        Private Sub Toggle(sender As Object, e As EventArgs)
            Visible = Not Visible
            If Visible Then BringToFront()
        End Sub
    End Class
End Namespace
