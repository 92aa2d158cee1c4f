' The small tool strips frmEMRJinchal lays over its note boxes: it shows while its RichTextBox has the focus.
' LegacyFontContext (주요증상 txt_FirstCC, 특이사항 txt_Special) gives the box the font LegacyFontManager keeps for
' its kind, 글꼴 changes and keeps that font, and 저장 raises OnSave with the kind for the screen to save the
' note. Its kind comes from its name (LegacyFontContextCc, LegacyFontContextSpecial). LegacyFontContext2
' (당일증상) only changes the box's font.
Public Class LegacyFontContext2
    Inherits ToolStrip

    Private _box As RichTextBox
    Protected ReadOnly btnFont As New ToolStripButton("글꼴")

    Public Sub New()
        MyBase.New(New ToolStripItem() {})
        Dock = DockStyle.None
        GripStyle = ToolStripGripStyle.Hidden
        Items.Add(btnFont)
        AddHandler btnFont.Click, Sub()
                                      Using dlg As New FontDialog With {.Font = _box.Font}
                                          If dlg.ShowDialog() = DialogResult.OK Then ApplyFont(dlg.Font)
                                      End Using
                                  End Sub
    End Sub

    Public Property RichTextBox As RichTextBox
        Get
            Return _box
        End Get
        Set(value As RichTextBox)
            _box = value
            If _box Is Nothing Then Return
            Attached()
            AddHandler _box.Enter, Sub()
                                       Visible = True
                                       BringToFront()
                                   End Sub
            AddHandler _box.Leave, Sub() Visible = False
        End Set
    End Property

    Protected Overridable Sub Attached()
    End Sub

    Protected Overridable Sub ApplyFont(font As Font)
        _box.Font = font
    End Sub
End Class

Public Class LegacyFontContext
    Inherits LegacyFontContext2

    Public Event OnSave(textBoxType As LegacyFontTextBoxType)
    ReadOnly btnSave As New ToolStripButton("저장")

    Public Sub New()
        Items.Add(btnSave)
        AddHandler btnSave.Click, Sub() RaiseEvent OnSave(TextBoxType)
    End Sub

    Public ReadOnly Property TextBoxType As LegacyFontTextBoxType
        Get
            Return If(Name.EndsWith("Special"), LegacyFontTextBoxType.Special, LegacyFontTextBoxType.Cc)
        End Get
    End Property

    Protected Overrides Sub Attached()
        RichTextBox.Font = New LegacyFontManager(TextBoxType).GetSettingFont()
    End Sub

    Protected Overrides Sub ApplyFont(font As Font)
        MyBase.ApplyFont(font)
        Call New LegacyFontManager(TextBoxType).SaveFont(font)
    End Sub
End Class
