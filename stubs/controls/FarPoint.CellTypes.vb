' Stand-in for FarPoint Spread for Windows Forms (GrapeCity): the cell types (FarPoint.Win.Spread.CellType) that say how a
' cell shows and edits its value, and the plain styling types (skins, renderers, scroll-bar settings) the designers set.
Imports System.Globalization

Namespace FarPoint.Win.Spread.CellType
    Public MustInherit Class BaseCellType
        ' The text a value shows as, and the value a typed text stands for.
        Friend Overridable Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString
        End Function
        Friend Overridable Function Parse(text As String) As Object
            Return text
        End Function
        Friend Overridable ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
        Friend Shared ReadOnly Instance As New GeneralCellType
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property [ReadOnly] As Boolean
        Friend Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return [ReadOnly]
            End Get
        End Property
    End Class

    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property MinimumValue As Double = -99999999999999.0
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property FixedPoint As Boolean = True
        Friend Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString = "" Then Return ""
            Dim d As Double
            If Not Double.TryParse(value.ToString, d) Then Return value.ToString
            Dim f = "0"
            If DecimalPlaces > 0 Then f &= "." & New String(If(FixedPoint, "0"c, "#"c), DecimalPlaces)
            Return d.ToString(f, CultureInfo.CurrentCulture)
        End Function
        Friend Overrides Function Parse(text As String) As Object
            Dim d As Double
            If text Is Nothing OrElse Not Double.TryParse(text.Replace(",", ""), d) Then Return Nothing
            Return Math.Min(MaximumValue, Math.Max(MinimumValue, Math.Round(d, DecimalPlaces)))
        End Function
    End Class

    Public Enum DateTimeFormat
        ShortDate
        LongDate
        TimeOnly
        ShortDateWithTime
        UserDefined
    End Enum
    Public Enum DateTimeEditorValue
        [DateTime]
        [String]
    End Enum

    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property DateTimeFormat As DateTimeFormat
        Public Property UserDefinedFormat As String
        Public Property EditorValue As DateTimeEditorValue
        Public Property TimeDefault As Date
        Public Property MaximumTime As TimeSpan
        Public Property CalendarSurroundingDaysColor As Color
        Public Property Calendar As Calendar
        Private Function Pattern() As String
            Select Case DateTimeFormat
                Case DateTimeFormat.UserDefined : Return If(UserDefinedFormat, "yyyy-MM-dd")
                Case DateTimeFormat.LongDate : Return "D"
                Case DateTimeFormat.TimeOnly : Return "T"
                Case DateTimeFormat.ShortDateWithTime : Return "g"
                Case Else : Return "d"
            End Select
        End Function
        Friend Overrides Function Format(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString(Pattern)
            Return MyBase.Format(value)
        End Function
        Friend Overrides Function Parse(text As String) As Object
            Dim d As Date
            If Date.TryParseExact(text, Pattern, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse Date.TryParse(text, d) Then
                If EditorValue = DateTimeEditorValue.String Then Return d.ToString(Pattern)
                Return d
            End If
            Return Nothing
        End Function
    End Class

    ' Shows a box that a click toggles; the value is a Boolean.
    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property Picture As New CheckBoxPicture
        Public Property Caption As String
        Friend Overrides Function Format(value As Object) As String
            Return If(IsChecked(value), "True", "False")
        End Function
        Friend Overrides Function Parse(text As String) As Object
            Return IsChecked(text)
        End Function
        Friend Shared Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s = value.ToString.Trim
            Return s = "1" OrElse s.Equals("True", StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class CheckBoxPicture
        Public Property [True] As Image
        Public Property [False] As Image
        Public Property TruePressed As Image
        Public Property FalsePressed As Image
        Public Property TrueDisabled As Image
        Public Property FalseDisabled As Image
    End Class

    ' Shows a button; a click raises FpSpread.ButtonClicked.
    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String
        Public Property ButtonColor As Color = SystemColors.Control
        Public Property ButtonColor2 As Color
        Public Property TextColor As Color = SystemColors.ControlText
        Public Property DarkColor As Color
        Public Property UseVisualStyleBackColor As Boolean
        Friend Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ' Shows its value; editing drops a list of Items (free text too when Editable).
    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String()
        Public Property Editable As Boolean
        Public Property ListWidth As Integer
    End Class

    ' Shows the Image in its value, scaled to the cell.
    Public Class ImageCellType
        Inherits BaseCellType
        Friend Overrides Function Format(value As Object) As String
            Return ""
        End Function
        Friend Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class FilterBarCellType
        Inherits BaseCellType
        Public Property FormatString As String
    End Class

    ' Header renderers: styling only.
    Public Class ColumnHeaderRenderer
        Public Property Name As String
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property RightToLeft As RightToLeft
        Public Property ZoomFactor As Single = 1
        Public Property TextRotationAngle As Double
        Public Property PictureZoomEffect As Boolean
    End Class
    Public Class BaseHeaderFlatStyleRenderer
        Inherits ColumnHeaderRenderer
        Public Property ActiveFontStyle As FontStyle
    End Class
    Public Class FlatColumnHeaderRenderer
        Inherits BaseHeaderFlatStyleRenderer
    End Class
    Public Class FlatColumnFooterRenderer
        Inherits BaseHeaderFlatStyleRenderer
    End Class
    Public Class FlatRowHeaderRenderer
        Inherits BaseHeaderFlatStyleRenderer
    End Class
    Public Class FlatFilterBarHeaderRenderer
        Inherits BaseHeaderFlatStyleRenderer
    End Class
    Public Class FlatCornerHeaderRenderer
        Inherits BaseHeaderFlatStyleRenderer
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    ' Styling of the spread and its scroll bars: plain properties.
    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum TabStripPolicy
        AsNeeded
        Always
        Never
    End Enum
    Public Enum ButtonDrawModes
        Always
        CurrentCell
        CurrentRow
        CurrentColumn
    End Enum
    Public Enum LegacyBehaviors
        None
    End Enum

    Public Class FlatScrollBarRenderer
        Public Property BackColor As Color
        Public Property TrackBarBackColor As Color
        Public Property BorderActiveColor As Color
        Public Property ArrowColor As Color
    End Class
    Public Class FlatInterfaceRenderer
        Public Property SplitBarBackgroundColor As Color
        Public Property ArrowColorEnabled As Color
        Public Property ArrowColorDisabled As Color
    End Class
    Public Class FlatFocusIndicatorRenderer
        ''' <summary>
        ''' The second colour is not kept by this stub, so the focus frame here has only a thickness
        ''' and one colour.
        ''' </summary>
        Public Sub New(thickness As Integer, color As Color, Optional secondColor As Color = Nothing)
            Me.Thickness = thickness : Me.Color = color
        End Sub
        Public Property Thickness As Integer
        Public Property Color As Color
    End Class
    Public Class FlatSelectionRenderer
    End Class
    Public Class FpScrollBarButtonCollection
        ''' <summary>
        ''' The button list stays the raw string it was given and nothing parses it into buttons,
        ''' whereas Spread builds the scroll-bar buttons from that string.
        ''' </summary>
        Public Sub New(buttons As String)
            Me.Buttons = buttons
        End Sub
        Public ReadOnly Property Buttons As String
    End Class
    Public Class StatusBarSkin
        Public Property Name As String
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property ZoomSliderTrackColor As Color
        Public Property ZoomSliderHoverColor As Color
        Public Property ZoomSliderColor As Color
        Public Property ZoomButtonHoverColor As Color
    End Class
    Public Class SpreadSkin
        Public Property Name As String
        Public Property StatusBarSkin As StatusBarSkin
        Public Property SelectionRenderer As Object
        Public Property ScrollBarRenderer As Object
        Public Property InterfaceRenderer As Object
        Public Property FocusRenderer As Object
        Public Property DefaultStyle As NamedStyle
        Public Property RowHeaderDefaultStyle As NamedStyle
        Public Property ColumnHeaderDefaultStyle As NamedStyle
        Public Property ColumnFooterDefaultStyle As NamedStyle
        Public Property FilterBarDefaultStyle As NamedStyle
        Public Property FilterBarHeaderDefaultStyle As NamedStyle
        Public Property CornerDefaultStyle As NamedStyle
    End Class
    Public Class DefaultSpreadSkins
        ''' <summary>
        ''' This skin carries only its name, so applying it sets no colours, renderers or styles,
        ''' unlike the Spread skin of the same name, which styles the whole sheet.
        ''' </summary>
        Public Shared ReadOnly Property Office2016White As New SpreadSkin With {.Name = "Office2016White"}
    End Class
    Public Class DefaultSkins
        ''' <summary>
        ''' Like Office2016White here, this skin holds only its name and no styles or renderers,
        ''' unlike the Spread default skin.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As New SpreadSkin With {.Name = "Default"}
    End Class

    ''' <summary>
    ''' Renderer and Buttons are only stored, so the bar draws as a plain Windows Forms scroll bar,
    ''' unlike the Spread scroll bar, which draws through its renderer.
    ''' </summary>
    Public Class FpVScrollBar
        Inherits VScrollBar
        Public Property Renderer As Object
        Public Property Buttons As FpScrollBarButtonCollection
    End Class
    ''' <summary>
    ''' As with FpVScrollBar, Renderer and Buttons here do not change how the bar draws, unlike in
    ''' Spread.
    ''' </summary>
    Public Class FpHScrollBar
        Inherits HScrollBar
        Public Property Renderer As Object
        Public Property Buttons As FpScrollBarButtonCollection
    End Class
End Namespace
