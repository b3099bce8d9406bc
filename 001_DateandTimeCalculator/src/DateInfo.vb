''' <summary>
''' Holds one date, given at construction, and works out calendar facts about it each time a
''' property is read, with nothing cached. Leap year, day of year and weekday name come straight
''' from Date, while work day and Julian values come from DateLib objects created anew on each read.
''' Week and weekday positions come from four private helpers that walk day by day from the start of
''' the month or year up to the date.
''' </summary>
Public Class DateInfo
    Private _date As Date
    Public Sub New(ByVal aDate As Date)
        _date = aDate
    End Sub

    Public ReadOnly Property WeekDay() As String
        Get
            ' Gives the enum name, such as Tuesday, rather than a localized day name.
            Return _date.DayOfWeek.ToString
        End Get
    End Property
    Public ReadOnly Property IsLeapYear() As Boolean
        Get
            Return Date.IsLeapYear(_date.Year)
        End Get
    End Property
    Public ReadOnly Property IsWorkDay() As Boolean
        Get
            Dim objDateFunctions As DateLib.DLDateFunctions
            objDateFunctions = New DateLib.DLDateFunctions()
            ' Only the weekday is passed, so every date falling on the same weekday gets the same
            ' answer.
            Return objDateFunctions.IsWorkday(_date.DayOfWeek)
        End Get
    End Property
    Public ReadOnly Property JulianDate() As Integer
        Get
            Dim objDateWizard As DateLib.DLDateWizard
            objDateWizard = New DateLib.DLDateWizard(_date)
            Return CInt(objDateWizard.JulianDate)
        End Get
    End Property
    Public ReadOnly Property JulianDay() As String
        Get
            Dim objDateWizard As DateLib.DLDateWizard
            objDateWizard = New DateLib.DLDateWizard(_date)
            Return objDateWizard.JulianDay
        End Get
    End Property
    Public ReadOnly Property WeekDayInMonth() As Integer
        Get
            Return GetWeekDayNumberInMonth(_date)
        End Get
    End Property
    Public ReadOnly Property WeekDayInYear() As Integer
        Get
            Return GetWeekDayNumberInYear(_date)
        End Get
    End Property
    Public ReadOnly Property DayInYear() As Integer
        Get
            Return _date.DayOfYear
        End Get
    End Property
    Public ReadOnly Property WeekInMonth() As Integer
        Get
            Return GetWeekNumberInMonth(_date)
        End Get
    End Property
    Public ReadOnly Property WeekInYear() As Integer
        Get
            Return GetWeekNumberInYear(_date)
        End Get
    End Property
    Public ReadOnly Property DayOfWeekInMonth() As String
        Get
            ' The ordinal runs from 1 to 5, and both 4 and 5 take "th"; the 15th of a month that
            ' starts on a Tuesday gives "3rd Tuesday".
            Dim aWDIM As Integer = GetWeekDayNumberInMonth(_date)
            Select Case aWDIM
                Case 1
                    Return aWDIM & "st " & _date.DayOfWeek.ToString
                Case 2
                    Return aWDIM & "nd " & _date.DayOfWeek.ToString
                Case 3
                    Return aWDIM & "rd " & _date.DayOfWeek.ToString
                Case Else
                    Return aWDIM & "th " & _date.DayOfWeek.ToString
            End Select
        End Get
    End Property

    Private Function GetWeekNumberInMonth(ByVal aDate As Date) As Integer
        Dim iw As Integer = 0
        Dim dt As Date
        ' Steps back Day days to the last day of the previous month, so refweek.AddDays(i) is day
        ' i of this month.
        Dim refweek As Date = aDate.Subtract(System.TimeSpan.FromDays(aDate.Day))
        ' Weeks start on the weekday of the 1st, so days 1 to 7 are week 1.
        Dim dayNum As Integer = refweek.AddDays(1).DayOfWeek
        ' Counts the days up to the date that fall on the 1st's weekday; for the 8th, both the 1st
        ' and the 8th match, giving week 2.
        For i As Integer = 1 To aDate.Day
            dt = refweek.AddDays(i)
            If dt.DayOfWeek = dayNum Then
                iw += 1
            End If
        Next
        Return iw
    End Function

    Private Function GetWeekNumberInYear(ByVal aDate As Date) As Integer
        Dim iw As Integer = 0
        Dim dt As Date
        ' Steps back to December 31 of the previous year, so AddDays(i) is day i of this year.
        Dim refweek As Date = aDate.Subtract(System.TimeSpan.FromDays(aDate.DayOfYear))
        ' Weeks start on the weekday of January 1, so January 1 to 7 are week 1.
        Dim dayNum As Integer = refweek.AddDays(1).DayOfWeek
        For i As Integer = 1 To aDate.DayOfYear
            dt = refweek.AddDays(i)
            If dt.DayOfWeek = dayNum Then
                iw += 1
            End If
        Next
        Return iw
    End Function

    Private Function GetWeekDayNumberInMonth(ByVal aDate As Date) As Integer
        Dim iw As Integer = 0
        Dim dt As Date
        ' Unlike the week helpers, this starts on the 1st itself and matches against the date's
        ' own weekday, so it counts which occurrence of that weekday the date is.
        Dim refweek As Date = aDate.Subtract(System.TimeSpan.FromDays(aDate.Day - 1))
        Dim dayNum As Integer = aDate.DayOfWeek
        ' For the 15th, a Tuesday, in a month that starts on a Tuesday, days 1, 8 and 15 match,
        ' giving 3.
        For i As Integer = 0 To aDate.Day - 1
            dt = DateAdd(DateInterval.Day, i, refweek)
            If dt.DayOfWeek = dayNum Then
                iw += 1
            End If
        Next
        Return iw
    End Function

    Private Function GetWeekDayNumberInYear(ByVal aDate As Date) As Integer
        Dim iw As Integer = 0
        Dim dt As Date
        ' Does the same count from January 1 up to the date, so the result runs from 1 to 53.
        Dim refweek As Date = aDate.Subtract(System.TimeSpan.FromDays(aDate.DayOfYear - 1))
        Dim dayNum As Integer = aDate.DayOfWeek
        For i As Integer = 0 To aDate.DayOfYear - 1
            dt = DateAdd(DateInterval.Day, i, refweek)
            If dt.DayOfWeek = dayNum Then
                iw += 1
            End If
        Next
        Return iw
    End Function

End Class
