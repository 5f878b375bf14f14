' Stand-in for the DevComponents Editors date and time input (a commercial control that no
' registry serves), on the WinForms DateTimePicker. Style-only members just hold their value.
Namespace DevComponents.Editors
    Public Enum eDateTimePickerFormat
        [Long]
        [Short]
        Time
        Custom
    End Enum
End Namespace

Namespace DevComponents.Editors.DateTimeAdv
    Public Enum eTimeSelectorFormat
        System
        Time24H
        Time12H
    End Enum

    Public Class InputButtonSettings
        Public Property Shortcut As DotNetBar.eShortcut
        Public Property Visible As Boolean
    End Class

    Public Class MonthCalendarSettings
        Public Property BackgroundStyle As New DotNetBar.BackgroundStyle
        Public Property CommandsBackgroundStyle As New DotNetBar.BackgroundStyle
        Public Property NavigationBackgroundStyle As New DotNetBar.BackgroundStyle
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ''' <summary>
    ''' A date input when its drop-down button is visible, otherwise a time input with up-down
    ''' arrows. Text set to a date or time ("14:30") is parsed into Value; a time with no date
    ''' keeps today's date, since the picker cannot hold the year 1.
    ''' </summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Public Property BackgroundStyle As New DotNetBar.BackgroundStyle
        Public Property ButtonDropDown As New InputButtonSettings
        Public Property MonthCalendar As New MonthCalendarSettings
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As DotNetBar.eDotNetBarStyle
        Public Property TimeSelectorTimeFormat As eTimeSelectorFormat

        Private Shared ReadOnly Formats() As DateTimePickerFormat = {DateTimePickerFormat.Long, DateTimePickerFormat.Short, DateTimePickerFormat.Time, DateTimePickerFormat.Custom}

        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return CType(Array.IndexOf(Formats, MyBase.Format), eDateTimePickerFormat)
            End Get
            Set(ByVal value As eDateTimePickerFormat)
                MyBase.Format = Formats(value)
            End Set
        End Property

        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Date)
                If value < MinDate Then value = Today.Add(value.TimeOfDay)
                MyBase.Value = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                If IsDate(value) Then Me.Value = CDate(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowUpDown = Not ButtonDropDown.Visible
        End Sub
    End Class
End Namespace
