' Stands in for the in-house pelnodexControls.UserCalendar (the files also name it cspControls): a month calendar
' whose selected period is StartDate..EndDate.
Namespace pelnodexControls
    Public Class UserCalendar
        Inherits UserControl
        ReadOnly cal As New MonthCalendar With {.MaxSelectionCount = 366}

        Sub New()
            Controls.Add(cal)
        End Sub

        ' A date outside the calendar's range (the designer's New Date(0)) leaves the selection as it is.
        Public Property StartDate As Date
            Get
                Return cal.SelectionStart
            End Get
            Set(value As Date)
                If value >= cal.MinDate AndAlso value <= cal.MaxDate Then cal.SelectionStart = value
            End Set
        End Property
        Public Property EndDate As Date
            Get
                Return cal.SelectionEnd
            End Get
            Set(value As Date)
                If value >= cal.MinDate AndAlso value <= cal.MaxDate Then cal.SelectionEnd = value
            End Set
        End Property
    End Class
End Namespace
