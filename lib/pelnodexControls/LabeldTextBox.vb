' Stands in for the in-house pelnodexControls.LabeldTextBox (the files also name it cspControls): a text box
' with its caption label on the left.
Namespace pelnodexControls
    ''' <summary>
    ''' Wraps a Label and a TextBox inside one UserControl. Each property below just forwards to one
    ''' of the two inner controls and keeps no state of its own.
    ''' </summary>
    Public Class LabeldTextBox
        Inherits UserControl
        ReadOnly lbl As New Label With {.Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleCenter}
        ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill}

        ''' <summary>
        ''' The order of the two Add calls matters. WinForms docks the control with the highest
        ''' index first, so lbl, added last, takes its left strip before txt fills what remains.
        ''' Swapping the calls lets the Fill box take the whole area first.
        ''' </summary>
        Sub New()
            Controls.Add(txt)
            Controls.Add(lbl)
        End Sub

        ''' <summary>
        ''' UserControl hides Text from the designer. Browsable(True) shows it again, and the
        ''' override routes it to the inner text box instead of the control's own caption.
        ''' </summary>
        <System.ComponentModel.Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return txt.Text
            End Get
            Set(value As String)
                txt.Text = value
            End Set
        End Property
        Public Property LabelText As String
            Get
                Return lbl.Text
            End Get
            Set(value As String)
                lbl.Text = value
            End Set
        End Property
        ''' <summary>
        ''' Only the width can be set, because docking to the left makes the label's height follow
        ''' the control.
        ''' </summary>
        Public Property LabelWidth As Integer
            Get
                Return lbl.Width
            End Get
            Set(value As Integer)
                lbl.Width = value
            End Set
        End Property
        ''' <summary>
        ''' Changes only the caption's font. The text box keeps its own font, which TextFont sets.
        ''' </summary>
        Public Property LabelFont As Font
            Get
                Return lbl.Font
            End Get
            Set(value As Font)
                lbl.Font = value
            End Set
        End Property
        Public Property LabelBackColor As Color
            Get
                Return lbl.BackColor
            End Get
            Set(value As Color)
                lbl.BackColor = value
            End Set
        End Property
        Public Property LabelForeColor As Color
            Get
                Return lbl.ForeColor
            End Get
            Set(value As Color)
                lbl.ForeColor = value
            End Set
        End Property
        Public Property TextFont As Font
            Get
                Return txt.Font
            End Get
            Set(value As Font)
                txt.Font = value
            End Set
        End Property
        Public Property TextBackColor As Color
            Get
                Return txt.BackColor
            End Get
            Set(value As Color)
                txt.BackColor = value
            End Set
        End Property
        Public Property TextForeColor As Color
            Get
                Return txt.ForeColor
            End Get
            Set(value As Color)
                txt.ForeColor = value
            End Set
        End Property
        ''' <summary>
        ''' The brackets are needed because ReadOnly is a keyword. Only the inner text box becomes
        ''' read-only, and the label is unaffected.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return txt.ReadOnly
            End Get
            Set(value As Boolean)
                txt.ReadOnly = value
            End Set
        End Property
    End Class
End Namespace
