' Stands in for the third-party calendar control C1.Win.C1Schedule.C1Calendar (and its namespaces C1.Win.C1Schedule,
' C1.Win.C1Schedule.UI and C1.C1Schedule), which can't be had here: a month view whose dates the user picks.
Namespace C1.Win.C1Schedule

    ''' <summary>Months shown side by side; SelectedDates stays empty until the user picks a date.</summary>
    Public Class C1Calendar
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly _month As New MonthCalendar()
        Private ReadOnly _calendarInfo As New CalendarInfo()
        Private ReadOnly _theme As New CalendarTheme()
        Private _selectedDates() As Date = New Date() {}

        Public Sub New()
            _month.MaxSelectionCount = 1
            AddHandler _month.DateSelected, AddressOf MonthDateSelected
            Controls.Add(_month)
        End Sub

        Private Sub MonthDateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs)
            _selectedDates = New Date() {e.Start.Date}
        End Sub

        Public Property SelectedDates() As Date()
            Get
                Return _selectedDates
            End Get
            Set(ByVal value As Date())
                _selectedDates = value
            End Set
        End Property

        Public WriteOnly Property BoldedDates() As Date()
            Set(ByVal value As Date())
                _month.BoldedDates = value
            End Set
        End Property

        ''' <summary>The number of months shown in a row.</summary>
        Public WriteOnly Property CalendarDimensions() As Integer
            Set(ByVal value As Integer)
                _month.CalendarDimensions = New Size(value, 1)
            End Set
        End Property

        Public WriteOnly Property ShowWeekNumbers() As Boolean
            Set(ByVal value As Boolean)
                _month.ShowWeekNumbers = value
            End Set
        End Property

        Public ReadOnly Property CalendarInfo() As CalendarInfo
            Get
                Return _calendarInfo
            End Get
        End Property

        Public ReadOnly Property Theme() As CalendarTheme
            Get
                Return _theme
            End Get
        End Property

        ''' <summary>Held only: the month view keeps the system look.</summary>
        Public Property VisualStyle As UI.VisualStyle

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ''' <summary>The week starts on CalendarInfo.WeekStart (MonthCalendar counts Monday as 0).</summary>
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            _month.FirstDayOfWeek = CType((CInt(_calendarInfo.WeekStart) + 6) Mod 7, Day)
        End Sub
    End Class

    ''' <summary>Calendar settings; only WeekStart changes what is shown.</summary>
    Public Class CalendarInfo
        Public Property CultureInfo As Globalization.CultureInfo
        Public Property DateFormatString As String
        Public Property StartDayTime As TimeSpan
        Public Property EndDayTime As TimeSpan
        Public Property TimeScale As TimeSpan
        Public Property WeekStart As DayOfWeek
        Public ReadOnly Property WorkDays As New List(Of DayOfWeek)
    End Class

    ''' <summary>Held only: the theme's XML is not drawn from.</summary>
    Public Class CalendarTheme
        Public Property XmlDefinition As String
    End Class

End Namespace

Namespace C1.Win.C1Schedule.UI

    Public Enum VisualStyle
        Custom
    End Enum

End Namespace

Namespace C1.C1Schedule

    ''' <summary>Nothing in the program uses this namespace beyond importing it; this type keeps it from being empty.</summary>
    Public NotInheritable Class ScheduleNamespace
        Private Sub New()
        End Sub
    End Class

End Namespace
