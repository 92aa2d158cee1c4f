' Stand-in for DevExpress.Utils (appearances, image options, Layout.StackPanel, Behaviors, Svg),
' DevExpress.LookAndFeel and DevExpress.Data.Mask.SimpleMaskManager, built on Windows Forms.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly _owner As AppearanceObject
        Private _h As HorzAlignment, _v As VertAlignment, _wrap As WordWrap
        Friend Sub New(owner As AppearanceObject)
            _owner = owner
        End Sub
        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value : _owner.Apply()
            End Set
        End Property
        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value : _owner.Apply()
            End Set
        End Property
        Public Property WordWrap As WordWrap
            Get
                Return _wrap
            End Get
            Set(value As WordWrap)
                _wrap = value : _owner.Apply()
            End Set
        End Property
    End Class

    ' Font and colours of a control (or of a bar item's menu entry); set values are applied to the owning control.
    Public Class AppearanceObject
        Friend Owner As Control
        Private _font As Font, _fore As Color, _back As Color

        Public Sub New()
            TextOptions = New TextOptions(Me)
        End Sub
        Friend Sub New(owner As Control)
            Me.New()
            Me.Owner = owner
        End Sub
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Apply()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Apply()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Apply()
            End Set
        End Property

        ''' <summary>
        ''' Every assigned font and non-empty colour is pushed to the owner whatever the Options
        ''' flags say, and BackColor2 and BorderColor are never applied. In DevExpress, assigning
        ''' Font, ForeColor or BackColor switches the matching Use option on, but in this stub those
        ''' flags keep their values.
        ''' </summary>
        Friend Sub Apply()
            If Owner Is Nothing Then Return
            If _font IsNot Nothing Then Owner.Font = _font
            If Not _fore.IsEmpty Then Owner.ForeColor = _fore
            If Not _back.IsEmpty Then Owner.BackColor = _back
            Dim h = TextOptions.HAlignment, v = TextOptions.VAlignment
            If h = HorzAlignment.Default AndAlso v = VertAlignment.Default AndAlso TextOptions.WordWrap = WordWrap.Default Then Return
            If TypeOf Owner Is Label Then
                Dim col = If(h = HorzAlignment.Far, 2, If(h = HorzAlignment.Center, 1, 0))
                Dim row = If(v = VertAlignment.Top, 0, If(v = VertAlignment.Bottom, 2, 1))
                CType(Owner, Label).TextAlign = CType(1 << (row * 4 + col), ContentAlignment)
            ElseIf TypeOf Owner Is TextBox Then
                Dim tb = CType(Owner, TextBox)
                tb.TextAlign = If(h = HorzAlignment.Far, HorizontalAlignment.Right, If(h = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
                If tb.Multiline Then tb.WordWrap = TextOptions.WordWrap <> WordWrap.NoWrap
            End If
        End Sub
    End Class

    ' Images of a button, label, group caption or bar item; an image set on a button or label shows on it.
    Public Class ImageOptions
        Friend Owner As Control
        Private _image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property Location As XtraEditors.ImageLocation
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                ' Location is stored but never read. In this stub a button always shows the image
                ' before its text, and a label shows it middle-left, whereas DevExpress places the
                ' image by ImageOptions.Location.
                _image = value
                If TypeOf Owner Is ButtonBase Then
                    CType(Owner, ButtonBase).Image = value
                    CType(Owner, ButtonBase).TextImageRelation = TextImageRelation.ImageBeforeText
                ElseIf TypeOf Owner Is Label Then
                    CType(Owner, Label).Image = value
                    CType(Owner, Label).ImageAlign = ContentAlignment.MiddleLeft
                End If
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.Utils.Svg
    Public Class SvgImage
    End Class
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
    End Class
End Namespace

Namespace DevExpress.Utils.Layout

    Public Enum StackPanelLayoutDirection
        LeftToRight
        RightToLeft
    End Enum

    ' Lays its children out in one row, without wrapping.
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private _dir As StackPanelLayoutDirection
        Public Sub New()
            WrapContents = False
        End Sub
        Public Property LayoutDirection As StackPanelLayoutDirection
            Get
                Return _dir
            End Get
            Set(value As StackPanelLayoutDirection)
                _dir = value
                FlowDirection = If(value = StackPanelLayoutDirection.RightToLeft, FlowDirection.RightToLeft, FlowDirection.LeftToRight)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace

Namespace DevExpress.Data.Mask

    ' A simple mask: '0' takes a digit, '9' an optional digit, any other character is a literal
    ' placed between the digits ("90:00" shows "0930" as "09:30").
    Public Class SimpleMaskManager
        Private ReadOnly _mask As String
        Public Sub New(mask As String)
            _mask = mask
        End Sub
        Public Function Format(text As String) As String
            Dim digits = New String((If(text, "")).Where(Function(c) Char.IsDigit(c)).ToArray())
            Dim sb As New Text.StringBuilder, i = 0, pending As String = ""
            For Each m In _mask
                If i >= digits.Length Then Exit For
                If m = "0"c OrElse m = "9"c Then
                    sb.Append(pending).Append(digits(i)) : pending = "" : i += 1
                Else
                    pending &= m
                End If
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace
