''' <summary>
''' DLDateWizard's calls on its base date. DateLib reads dates as text in the current culture, so
''' the tests pin one.
''' </summary>
Public Class DateWizardTests
    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-US")
    End Sub

    <Fact>
    Public Sub WorkdayMembers()
        Dim w As New DLDateWizard(#3/15/2024#)
        ' From Friday 3/15/2024, three workdays lead to Wednesday 3/20. With 3/18 as a holiday,
        ' two workdays lead to 3/19 and then 3/20.
        w.AddWorkdays(3)
        Assert.Equal(#3/20/2024#, w.BaseDate)
        w.AddWorkdays(-3)
        Assert.Equal(#3/15/2024#, w.BaseDate)
        w.AddWorkdays(2, New Date() {#3/18/2024#})
        Assert.Equal(#3/20/2024#, w.BaseDate)
        ' March 2024 has 31 days with 10 weekend days, leaving 21. The holiday given to
        ' AddWorkdays is not kept, so 3/18 still counts.
        Assert.Equal(21, w.NumberOfWorkdaysInMonth)
        Assert.Equal(#3/1/2024#, w.FirstWorkdateInMonth)
        Assert.Equal(#3/29/2024#, w.LastWorkdateInMonth)
        ' The workdays are 1, 4, 5, 6 and 7, so the fifth is 3/7.
        w.SetNthWorkdayInMonth(5)
        Assert.Equal(#3/7/2024#, w.BaseDate)
        w.SetLastWorkdayInMonth()
        Assert.Equal(#3/29/2024#, w.BaseDate)
        ' Friday 3/29 moves to Monday 4/1.
        w.SetNextWorkday()
        Assert.Equal(#4/1/2024#, w.BaseDate)
        w.SetPreviousWorkday()
        Assert.Equal(#3/29/2024#, w.BaseDate)
        w.SetFirstWorkdayInMonth()
        Assert.Equal(#3/1/2024#, w.BaseDate)
        Assert.True(w.IsWorkday())
    End Sub

    <Fact>
    Public Sub JulianDates()
        Dim w As New DLDateWizard(#2/1/2024#)
        ' 2/1 is day 32 of 2024. JulianDay pads the day to three digits.
        Assert.Equal(2024032L, w.JulianDate)
        Assert.Equal("032", w.JulianDay)
        Assert.Equal(#2/14/2024#, New DLDateWizard(2024045L).BaseDate)
        ' A Short argument gives a day of the current year, and a bad yyyyddd value falls back to
        ' the default date.
        Assert.Equal(New Date(Now.Year, 1, 1).AddDays(44), New DLDateWizard(CShort(45)).BaseDate)
        Dim bad As New DLDateWizard(2024400L)
        Assert.True(bad.UsedDefaultDate)
    End Sub

    <Fact>
    Public Sub FiscalQuartersAcrossTheYearBoundary()
        Dim w As New DLDateWizard(#11/20/2023#)
        ' With the year starting in October, 11/20/2023 is in Q1 (Oct to Dec), and 3/15/2024 is in
        ' Q2 (Jan to Mar) of the fiscal year that began in 10/2023.
        w.FirstFiscalMonth = 10
        Assert.Equal(1, w.BaseQuarterNumber)
        Assert.Equal("10/2023", w.FirstFiscalMonthAndYear)
        Assert.Equal(#10/1/2023#, w.FirstDateInQuarterMonth(1))
        Assert.Equal(#12/31/2023#, w.LastDateInQuarterMonth())
        w.BaseDate = #3/15/2024#
        Assert.Equal(2, w.BaseQuarterNumber)
        Assert.Equal("2nd", w.OrdinalQuarterNumber)
        Assert.Equal("10/2023", w.FirstFiscalMonthAndYear)
        Assert.Equal(#1/1/2024#, w.FirstDateInQuarterMonth(1))
        ' 3/31/2024 is a Sunday, so the last workday of the quarter is Friday 3/29.
        Assert.Equal(#3/29/2024#, w.LastWorkdateInQuarterMonth())
        ' A quarter has three months, so month 4 gives MinValue.
        Assert.Equal(Date.MinValue, w.FirstDateInQuarterMonth(4))
    End Sub

    <Fact>
    Public Sub MovingTheBaseDate()
        Dim w As New DLDateWizard(#1/31/2024#)
        w.AddMonths(1)
        ' 1/31 plus a month is clamped to 2/29. With True, AddMonths goes to the month's last day,
        ' so 3/1 becomes 4/30.
        Assert.Equal(#2/29/2024#, w.BaseDate)
        w.AddDays(1)
        Assert.Equal(#3/1/2024#, w.BaseDate)
        w.AddMonths(1, True)
        Assert.Equal(#4/30/2024#, w.BaseDate)
        w.AddYears(-1)
        Assert.Equal(#4/30/2023#, w.BaseDate)
        w.BaseDate = #3/13/2024#
        ' 3/13/2024 is a Wednesday, in the Sunday-to-Saturday week from 3/10 to 3/16.
        ' WeekdayDate(4) is that week's Thursday.
        Assert.Equal(New Date() {#3/10/2024#, #3/16/2024#, #3/11/2024#, #3/15/2024#, #3/1/2024#, #3/31/2024#, #3/14/2024#}, _
                     New Date() {w.FirstDateInWeek, w.LastDateInWeek, w.FirstWorkdateInWeek, w.LastWorkdateInWeek, w.FirstDateInMonth, w.LastDateInMonth, w.WeekdayDate(4)})
        w.SetNthDayInMonth(20)
        Assert.Equal(#3/20/2024#, w.BaseDate)
        w.SetOrdinalWeekAndDay(2, DayOfWeek.Monday)
        ' The first Monday is 3/4, so the second is 3/11.
        Assert.Equal(#3/11/2024#, w.BaseDate)
    End Sub

    <Fact>
    Public Sub Next1stOr15th_AndPrevious1stOr15th()
        Dim on1st As New DLDateWizard(#3/1/2024#), on15th As New DLDateWizard(#3/15/2024#)
        Dim between As New DLDateWizard(#3/10/2024#), late As New DLDateWizard(#3/20/2024#)
        ' A date on the 1st or the 15th gives itself. Otherwise the nearest 1st or 15th after or
        ' before it is used, so 3/20 goes forward to 4/1.
        Assert.Equal(New Date() {#3/1/2024#, #3/15/2024#, #3/15/2024#, #4/1/2024#}, _
                     New Date() {on1st.Next1stOr15th, on15th.Next1stOr15th, between.Next1stOr15th, late.Next1stOr15th})
        Assert.Equal(New Date() {#3/1/2024#, #3/15/2024#, #3/1/2024#, #3/15/2024#}, _
                     New Date() {on1st.Previous1stOr15th, on15th.Previous1stOr15th, between.Previous1stOr15th, late.Previous1stOr15th})
    End Sub

    <Fact>
    Public Sub SortStringsTimestampsAndTheirConstructor()
        ' Reads yyyyMMdd. Seven characters, dashes and month 13 all fall back to the default date.
        Dim w As New DLDateWizard("20240315")
        Assert.False(w.UsedDefaultDate)
        Assert.Equal(#3/15/2024#, w.BaseDate)
        Assert.Equal("20240315", w.SortDateString)
        Assert.Matches("^\d{6}$", w.TimeStampString)
        ' The sort date-time is the yyyyMMdd date followed by the six-digit time stamp.
        Assert.Equal("20240315" & w.TimeStampString, w.SortDateTimeString)
        ' 3/15/2024 is in the month's third Sunday-to-Saturday week, since weeks start on 3/1, 3/3
        ' and 3/10.
        Assert.Equal(New String() {"March", "Mar", "Friday", "Fri", "15th", "3rd", "3rd"}, _
                     New String() {w.MonthName, w.MonthNameAbbrev, w.WeekdayName, w.WeekdayNameAbbrev, w.OrdinalDayInMonth, w.OrdinalMonthNumber, w.OrdinalWeekNumber})
        For Each bad As String In New String() {"2024031", "2024-3-5", "20241315"}
            Assert.True(New DLDateWizard(bad).UsedDefaultDate)
        Next
    End Sub
End Class
