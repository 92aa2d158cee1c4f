' Stands in for the DevComponents DotNetBar editors (namespaces DevComponents.Editors and
' DevComponents.Editors.DateTimeAdv): ComboItem, IntegerInput, DateTimeInput. Built on plain Windows Forms.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors
    Public Enum eHorizontalAlignment : Left : Center : End Enum

    ' An entry of a ComboBoxEx; the combo shows its Text.
    Public Class ComboItem
        Inherits Component
        Public Property Text As String = ""
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class IntegerInput
        Inherits NumericUpDown
    End Class
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    ' Settings of the drop-down button and of the pop-up calendar (styling only).
    Public Class InputButtonSettings
        Public Property Shortcut As eShortcut
        Public Property Visible As Boolean
    End Class

    Public Class MonthCalendarItem
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size = New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ' A date picker (short date format). Date.MinValue is its empty value: it reads back as
    ' Date.MinValue and the picker keeps showing its last date.
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Private _empty As Boolean
        Public Sub New()
            Format = DateTimePickerFormat.Short
        End Sub
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Public Property Style As eDotNetBarStyle
        Public Property AllowEmptyState As Boolean = True
        Public Property AutoOverwrite As Boolean = True
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        Public Property IsPopupCalendarOpen As Boolean
        Public Shadows Property Value As Date
            Get
                Return If(_empty, Date.MinValue, MyBase.Value)
            End Get
            Set(value As Date)
                _empty = value < MinDate OrElse value > MaxDate
                If Not _empty Then MyBase.Value = value
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
