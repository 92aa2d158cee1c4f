' Stand-in for DevExpress.XtraEditors (and its Controls and Repository namespaces): the editors, buttons,
' labels and panels, each built on the Windows Forms control it is named after. An editor's Properties
' object passes its settings (read-only, length, border, font, mask, combo items, radio items) to the editor.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
    End Enum

    Public Enum ImageAlignToText
        None
        LeftCenter
    End Enum

    Public Enum ImageLocation
        [Default]
        MiddleCenter
    End Enum

    Public Enum DropDownArrowStyle
        [Default]
        Show
        Hide
    End Enum

    Public Class XtraForm
        Inherits Form
        ''' <summary>
        ''' These look-and-feel settings are never applied here, so the form keeps the plain Windows
        ''' Forms look. DevExpress paints the form with the chosen skin.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property IconOptions As New FormIconOptions
        Public Class FormIconOptions
            Public Property Icon As Icon
        End Class
    End Class

    Public Class BaseButton
        Inherits Button
        Private _paint As PaintStyles
        Public Sub New()
            Appearance = New AppearanceObject(Me)
            ImageOptions = New ImageOptions With {.Owner = Me}
        End Sub
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As ImageOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ' Light paints the button flat, without a frame.
        Public Property PaintStyle As PaintStyles
            Get
                Return _paint
            End Get
            Set(value As PaintStyles)
                _paint = value
                FlatStyle = If(value = PaintStyles.Light, FlatStyle.Flat, FlatStyle.Standard)
                If value = PaintStyles.Light Then FlatAppearance.BorderSize = 0
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits BaseButton
    End Class

    ' A button with a drop-down part: a click on the arrow (or anywhere, when the arrow is hidden)
    ' opens its DropDownControl popup menu below it.
    Public Class DropDownButton
        Inherits SimpleButton
        Private _onArrow As Boolean
        Public Property DropDownControl As XtraBars.PopupMenuBase
        Public Property DropDownArrowStyle As DropDownArrowStyle
        Public Property MenuManager As Object

        Private ReadOnly Property ArrowWidth As Integer
            Get
                Return If(DropDownControl Is Nothing OrElse DropDownArrowStyle = DropDownArrowStyle.Hide, 0, 16)
            End Get
        End Property
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _onArrow = ArrowWidth > 0 AndAlso e.X >= Width - ArrowWidth
            MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim onArrow = _onArrow
            _onArrow = False
            If DropDownControl IsNot Nothing AndAlso (onArrow OrElse DropDownArrowStyle = DropDownArrowStyle.Hide) Then
                DropDownControl.ShowUnder(Me)
                If onArrow Then Return
            End If
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim w = ArrowWidth
            If w = 0 Then Return
            Dim x = Width - w, y = Height \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 5)
            e.Graphics.FillPolygon(Brushes.Black, {New Point(x + 4, y - 2), New Point(x + 12, y - 2), New Point(x + 8, y + 2)})
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Private _sizeMode As LabelAutoSizeMode
        Public Sub New()
            AutoSize = True
            Appearance = New AppearanceObject(Me)
            ImageOptions = New ImageOptions With {.Owner = Me}
        End Sub
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As ImageOptions
        Public Property ImageAlignToText As ImageAlignToText
        ' None keeps the size the form gives; otherwise the label sizes itself to its text.
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _sizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _sizeMode = value
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _border As BorderStyles
        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Appearance = New AppearanceObject(Me)
        End Sub
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ' A panel with a caption (its Text) over its contents.
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New ImageOptions
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ' A text box; with a mask in Properties.MaskSettings it takes digits only and lays them into the mask.
    Public Class TextEdit
        Inherits TextBox
        Private _masking As Boolean
        Public Sub New()
            Properties = New RepositoryItemTextEdit(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemTextEdit
        Public Property MenuManager As Object
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", CStr(value))
            End Set
        End Property
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            ' With any mask set, only digits can be typed here, whatever the mask says. DevExpress
            ' simple masks also take letters and other characters at their placeholders.
            If Properties.MaskManager IsNot Nothing AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Dim mask = Properties.MaskManager
            If mask IsNot Nothing AndAlso Not _masking Then
                Dim shown = mask.Format(Text)
                If shown <> Text Then
                    _masking = True
                    Text = shown
                    SelectionStart = shown.Length
                    _masking = False
                End If
            End If
            If Not _masking Then MyBase.OnTextChanged(e)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    ' A date picker that can also be empty (EditValue Nothing); DateTime is then Date.MinValue.
    Public Class DateEdit
        Inherits DateTimePicker
        Private _empty As Boolean, _setting As Boolean
        Public Sub New()
            Properties = New RepositoryItemDateEdit(Me)
            Format = DateTimePickerFormat.Custom
            EditValue = Nothing
        End Sub
        Public ReadOnly Property Properties As RepositoryItemDateEdit
        Public Property EditValue As Object
            Get
                Return If(_empty, Nothing, CObj(Value))
            End Get
            Set(v As Object)
                ' Dates the picker can't show (Date.MinValue …) leave it empty.
                _empty = v Is Nothing OrElse IsDBNull(v) OrElse Not IsDate(v) OrElse CDate(v) < MinDate OrElse CDate(v) > MaxDate
                If Not _empty Then
                    _setting = True
                    Value = CDate(v)
                    _setting = False
                End If
                ' The shown format is fixed to year-month-day here. DevExpress shows the date in
                ' the current culture's short date pattern unless a display format is set.
                CustomFormat = If(_empty, " ", "yyyy-MM-dd")
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return If(_empty, Date.MinValue, Value)
            End Get
            Set(v As Date)
                EditValue = v
            End Set
        End Property
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If Not _setting AndAlso _empty Then EditValue = Value
            MyBase.OnValueChanged(e)
        End Sub
        Protected Overrides Sub OnCloseUp(e As EventArgs)
            If _empty Then EditValue = Value
            MyBase.OnCloseUp(e)
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox
        Public Sub New()
            Properties = New RepositoryItemComboBox(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemComboBox
    End Class

    ' A check box; check edits in one container that share a RadioGroupIndex act as radio buttons.
    Public Class CheckEdit
        Inherits CheckBox
        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
        Protected Overrides Sub OnClick(e As EventArgs)
            If Properties.RadioGroupIndex >= 0 AndAlso Checked Then
                AutoCheck = False
                MyBase.OnClick(e)
                AutoCheck = True
            Else
                MyBase.OnClick(e)
            End If
        End Sub
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso Properties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls.OfType(Of CheckEdit)()
                    If c IsNot Me AndAlso c.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then c.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ' Radio buttons, one per item of Properties.Items, side by side; SelectedIndex is the checked one.
    Public Class RadioGroup
        Inherits Panel
        Private _index As Integer = -1
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            Properties = New RepositoryItemRadioGroup(Me)
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub
        Public ReadOnly Property Properties As RepositoryItemRadioGroup
        Public Property SelectedIndex As Integer
            Get
                Return _index
            End Get
            Set(value As Integer)
                If value = _index Then Return
                _index = value
                For i = 0 To Controls.Count - 1
                    CType(Controls(i), RadioButton).Checked = (i = value)
                Next
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Friend Sub RebuildItems()
            Controls.Clear()
            For Each item In Properties.Items
                Dim rb As New RadioButton With {.Text = item.Description, .Checked = (Controls.Count = _index)}
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  If CType(s, RadioButton).Checked Then SelectedIndex = Controls.IndexOf(CType(s, Control))
                                              End Sub
                Controls.Add(rb)
            Next
            PerformLayout()
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim n = Controls.Count
            If n = 0 Then Return
            Dim w = ClientSize.Width \ n
            For i = 0 To n - 1
                Controls(i).SetBounds(i * w + 2, 0, w - 2, ClientSize.Height)
            Next
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As New RepositoryItem
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
    End Enum

    Public Enum PaintStyles
        [Default]
        Light
    End Enum

    Public Enum CheckBoxStyle
        [Default]
        Radio
    End Enum

    Public Enum ButtonPredefines
        Ellipsis
        Combo
    End Enum

    Public Class EditorButton
        Public Sub New() : End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class

    Public Class RadioGroupItem
        Public Sub New() : End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ' The settings object behind an editor (its Properties); a standalone one belongs to a bar manager.
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Friend ReadOnly OwnerEdit As Control
        Private _autoHeight As Boolean = True

        Public Sub New()
            Me.New(Nothing)
        End Sub
        Friend Sub New(owner As Control)
            OwnerEdit = owner
            Appearance = New AppearanceObject(owner)
        End Sub
        Public Property Name As String
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property AutoHeight As Boolean
            Get
                Return _autoHeight
            End Get
            Set(value As Boolean)
                _autoHeight = value
                If TypeOf OwnerEdit Is TextBox Then CType(OwnerEdit, TextBox).AutoSize = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _border As BorderStyles
        Friend MaskManager As Data.Mask.SimpleMaskManager

        Public Sub New()
            MaskSettings = New MaskSettings(Me)
        End Sub
        Friend Sub New(owner As Control)
            MyBase.New(owner)
            MaskSettings = New MaskSettings(Me)
        End Sub
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property MaskSettings As MaskSettings
        Public Property UseMaskAsDisplayFormat As Boolean
        ''' <summary>
        ''' Read-only reaches only editors built on TextBox. On a DateEdit or ComboBoxEdit, setting
        ''' it does nothing and reading it gives False, while DevExpress makes any of its editors
        ''' read-only.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return TypeOf OwnerEdit Is TextBox AndAlso CType(OwnerEdit, TextBox).ReadOnly
            End Get
            Set(value As Boolean)
                If TypeOf OwnerEdit Is TextBox Then CType(OwnerEdit, TextBox).ReadOnly = value
            End Set
        End Property
        Public Property MaxLength As Integer
            Get
                Return If(TypeOf OwnerEdit Is TextBox, CType(OwnerEdit, TextBox).MaxLength, 0)
            End Get
            Set(value As Integer)
                ' A zero or negative length caps the text at 32767 characters here, whereas in
                ' DevExpress zero means no limit.
                If TypeOf OwnerEdit Is TextBox Then CType(OwnerEdit, TextBox).MaxLength = If(value <= 0, 32767, value)
            End Set
        End Property
        Public Property BorderStyle As BorderStyles
            Get
                Return _border
            End Get
            Set(value As BorderStyles)
                _border = value
                If TypeOf OwnerEdit Is TextBox Then CType(OwnerEdit, TextBox).BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, If(value = BorderStyles.Simple, System.Windows.Forms.BorderStyle.FixedSingle, System.Windows.Forms.BorderStyle.Fixed3D))
            End Set
        End Property

        ' Called when a mask setting changes: a simple mask takes effect and the text is laid into it.
        Friend Sub MaskChanged()
            Dim kind = MaskSettings.Value("MaskManagerType"), mask = TryCast(MaskSettings.Value("mask"), String)
            ' Only the simple mask type with a non-empty mask takes effect here, and any other
            ' mask type leaves the editor unmasked. DevExpress also applies its numeric, date-time
            ' and regular-expression masks.
            MaskManager = If(Equals(kind, GetType(Data.Mask.SimpleMaskManager)) AndAlso Not String.IsNullOrEmpty(mask), New Data.Mask.SimpleMaskManager(mask), Nothing)
            If MaskManager IsNot Nothing AndAlso TypeOf OwnerEdit Is TextBox Then OwnerEdit.Text = MaskManager.Format(OwnerEdit.Text)
        End Sub
    End Class

    Public Class MaskSettings
        Private ReadOnly _owner As RepositoryItemTextEdit
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Sub New(owner As RepositoryItemTextEdit)
            _owner = owner
        End Sub
        Public Sub [Set](name As String, value As Object)
            _values(name) = value
            _owner.MaskChanged()
        End Sub
        Friend Function Value(name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public Sub New() : End Sub
        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub
        ''' <summary>
        ''' These buttons are never drawn or clickable in this stub. DevExpress shows each one as a
        ''' button inside the editor.
        ''' </summary>
        Public ReadOnly Property Buttons As New List(Of EditorButton)
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
        Friend Sub New(owner As Control)
            MyBase.New(owner)
        End Sub
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    ' Its Items are the combo box's own items.
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Friend Sub New(owner As ComboBox)
            MyBase.New(owner)
        End Sub
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return CType(OwnerEdit, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Friend Sub New(owner As CheckBox)
            MyBase.New(owner)
        End Sub
        Public Property RadioGroupIndex As Integer = -1
        ''' <summary>
        ''' The style is ignored here, and the box always draws as a check box. DevExpress draws a
        ''' radio glyph for the Radio style.
        ''' </summary>
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public Property Caption As String
            Get
                Return OwnerEdit.Text
            End Get
            Set(value As String)
                OwnerEdit.Text = value
            End Set
        End Property
    End Class

    Public Class RadioGroupItemCollection
        Inherits ObjectModel.Collection(Of RadioGroupItem)
        Private ReadOnly _owner As RadioGroup
        Friend Sub New(owner As RadioGroup)
            _owner = owner
        End Sub
        ''' <summary>
        ''' Only AddRange rebuilds the radio buttons, so items added with Add or Insert get no
        ''' button until the next AddRange. DevExpress shows changes to its items at once.
        ''' </summary>
        Public Sub AddRange(newItems As RadioGroupItem())
            For Each newItem In newItems
                Add(newItem)
            Next
            _owner.RebuildItems()
        End Sub
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Friend Sub New(owner As RadioGroup)
            MyBase.New(owner)
            Items = New RadioGroupItemCollection(owner)
        End Sub
        Public ReadOnly Property Items As RadioGroupItemCollection
    End Class

End Namespace
