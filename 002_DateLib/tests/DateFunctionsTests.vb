''' <summary>
''' DLDateFunctions' calls. DateLib reads dates as text in the current culture, so the tests pin
''' one.
''' </summary>
Public Class DateFunctionsTests
    ''' <summary>
    ''' xUnit makes one instance per test, so each test gets its own DLDateFunctions.
    ''' </summary>
    Private ReadOnly dates As New DLDateFunctions

    Public Sub New()
        ' Runs before each test and sets the culture again, undoing the en-GB switch made by some
        ' tests on the same thread.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-US")
    End Sub

    Private Shared Function Parts(ByVal i As DLDateInterval) As Integer()
        Return New Integer() {i.Years, i.Months, i.Weeks, i.Days}
    End Function

    <Fact>
    Public Sub CalcDateInterval_BreaksTheGapDown()
        ' 1/15/2020 to 3/20/2023 is 3 years (to 1/15/2023), 2 months (to 3/15/2023) and 5 days.
        Assert.Equal(New Integer() {3, 2, 0, 5}, Parts(dates.CalcDateInterval(#1/15/2020#, #3/20/2023#)))
        ' 19 days are split into 2 weeks and 5 days.
        Assert.Equal(New Integer() {0, 0, 2, 5}, Parts(dates.CalcDateInterval(#1/1/2023#, #1/20/2023#)))
        ' A month counted across 1/31 to 2/1 is not a whole month.
        Assert.Equal(New Integer() {0, 0, 0, 1}, Parts(dates.CalcDateInterval(#1/31/2023#, #2/1/2023#)))
        ' A start after the end gives all zeros, not negative parts.
        Assert.Equal(New Integer() {0, 0, 0, 0}, Parts(dates.CalcDateInterval(#3/20/2023#, #1/15/2020#)))
    End Sub

    <Fact>
    Public Sub BuildingCheckingAndConvertingDates()
        ' The arguments are month, day and year, so the result is March 5 under en-US and under
        ' en-GB alike.
        Assert.Equal(#3/5/2023#, dates.BuildDate("3", "5", "2023"))
        ' Drops the time and wraps the date in # signs. InternalToDate reads it back.
        Assert.Equal("#3/5/2023#", dates.DateToInternal(#3/5/2023 10:30:00 AM#))
        Assert.Equal(#3/5/2023#, dates.InternalToDate("#3/5/2023#"))
        Assert.True(dates.GoodDateElements(2, 29, 2024))
        Dim text As String = "March 5, 2023"
        ' Rewrites its ByRef text as the culture's short date. An empty string passes when the
        ' third argument is False.
        Assert.True(dates.DateStringOK(text, "start"))
        Assert.Equal("3/5/2023", text)
        Dim empty As String = ""
        Assert.True(dates.DateStringOK(empty, "end", False))
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-GB")
        Assert.Equal(#3/5/2023#, dates.BuildDate("3", "5", "2023"))
    End Sub

    <Fact>
    Public Sub GoodDateElements_FlagsEachElement()
        Dim m, d, y As Boolean
        ' 2023 is not a leap year, so only the day is flagged. For 1699 both day and year are
        ' flagged, and month 13 flags all three.
        Assert.False(dates.GoodDateElements(2, 29, 2023, m, d, y))
        Assert.Equal(New Boolean() {True, False, True}, New Boolean() {m, d, y})
        Assert.False(dates.GoodDateElements(1, 1, 1699, m, d, y))
        Assert.Equal(New Boolean() {True, False, False}, New Boolean() {m, d, y})
        Assert.False(dates.GoodDateElements(13, 1, 2000, m, d, y))
        Assert.Equal(New Boolean() {False, False, False}, New Boolean() {m, d, y})
    End Sub

    <Fact>
    Public Sub InDateRange_OpenEndsAndAReversedRange()
        ' Bounds are strings. An empty or Nothing bound leaves that end open, and a reversed range
        ' holds nothing.
        Assert.True(dates.InDateRange("1/1/2023", "12/31/2023", "6/30/2023"))
        Assert.False(dates.InDateRange("1/1/2023", "12/31/2023", "1/1/2024"))
        Assert.True(dates.InDateRange("", "12/31/2023", "1/1/1900"))
        Assert.False(dates.InDateRange("1/1/2023", "", "12/31/2022"))
        Assert.True(dates.InDateRange("", "", "1/1/2000"))
        Assert.True(dates.InDateRange(Nothing, "12/31/2023", "1/1/1900"))
        Assert.False(dates.InDateRange("12/31/2023", "1/1/2023", "6/30/2023"))
    End Sub

    <Fact>
    Public Sub DateRangesOverlap_TakesMinValueAsAnOpenBound()
        ' Both ends count, so ranges sharing 1/31 overlap. Date.MinValue as a start or an end
        ' leaves that side open, in either culture.
        Assert.True(dates.DateRangesOverlap(#1/1/2023#, #1/31/2023#, #1/31/2023#, #2/28/2023#))
        Assert.False(dates.DateRangesOverlap(#1/1/2023#, #1/31/2023#, #2/1/2023#, #2/28/2023#))
        Assert.True(dates.DateRangesOverlap(#1/10/2023#, #1/20/2023#, #1/1/2023#, #12/31/2023#))
        Assert.True(dates.DateRangesOverlap(#1/1/2023#, #1/31/2023#, Date.MinValue, #1/1/2023#))
        Assert.True(dates.DateRangesOverlap(#1/1/2023#, Date.MinValue, #6/1/2050#, #6/2/2050#))
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo("en-GB")
        Assert.True(dates.DateRangesOverlap(#1/1/2023#, Date.MinValue, #6/1/2050#, #6/2/2050#))
    End Sub

    <Fact>
    Public Sub Workdays_SkipTheWeekend()
        ' Takes 0 (Sunday) to 6 (Saturday), and only Monday to Friday count.
        Assert.Equal(New Boolean() {False, True, True, True, True, True, False}, Enumerable.Range(0, 7).Select(Function(d) dates.IsWorkday(d)).ToArray())
        ' Saturday 3/16/2024 moves to Monday 3/18, and a workday gives itself. With True the
        ' search starts the next day, and PreviousWorkdate starts the day before.
        Assert.Equal(#3/18/2024#, dates.NextWorkdate(#3/16/2024#))
        Assert.Equal(#3/18/2024#, dates.NextWorkdate(#3/18/2024#))
        Assert.Equal(#3/19/2024#, dates.NextWorkdate(#3/18/2024#, True))
        Assert.Equal(#3/15/2024#, dates.PreviousWorkdate(#3/17/2024#))
        Assert.Equal(#3/15/2024#, dates.PreviousWorkdate(#3/18/2024#, True))
    End Sub

    <Fact>
    Public Sub NamesAndOrdinals()
        Assert.Equal("March", dates.MonthName(3))
        Assert.Equal("Mar", dates.MonthNameAbbrev(3))
        ' A number out of range gives an empty string.
        Assert.Equal("", dates.MonthName(13))
        Assert.Equal("Sunday", dates.WeekdayName(0))
        Assert.Equal("Sat", dates.WeekdayNameAbbrev(6))
        Assert.Equal("", dates.WeekdayName(7))
        ' 11 to 13 take "th" although they end in 1 to 3.
        Assert.Equal(New String() {"1st", "2nd", "3rd", "11th", "12th", "13th", "21st", "22nd"}, _
                     New Integer() {1, 2, 3, 11, 12, 13, 21, 22}.Select(Function(n) dates.OrdinalNumber(n)).ToArray())
    End Sub

    <Fact>
    Public Sub GoodJulianDate_ReadsYearAndDay()
        Dim d As Date
        ' The format is yyyyddd: day 60 is 3/1 in 2023, and 2/29 in leap 2024.
        Assert.True(dates.GoodJulianDate(2023060, d))
        Assert.Equal(#3/1/2023#, d)
        Assert.True(dates.GoodJulianDate(2024060, d))
        Assert.Equal(#2/29/2024#, d)
        ' Day 366 of a common year is taken as its last day.
        Assert.True(dates.GoodJulianDate(2023366, d))
        Assert.Equal(#12/31/2023#, d)
        ' Rejects six or eight digits, day 0, day 367, year 1699 and 0, setting the out date to
        ' MinValue.
        For Each bad As Long In New Long() {202306, 20230601, 2023000, 2023367, 1699001, 0}
            Assert.False(dates.GoodJulianDate(bad, d))
            Assert.Equal(Date.MinValue, d)
        Next
    End Sub

    <Fact>
    Public Sub NthDayInMonth_FindsTheWeekday_OrMinValueForBadArguments()
        ' May 1, 2024 was a Wednesday, so the Mondays fall on 6 and 13 and the Tuesdays on 7, 14,
        ' 21 and 28. Leaving out the year uses the current one.
        Assert.Equal(#5/13/2024#, dates.NthDayInMonth(5, 2, DayOfWeek.Monday, 2024))
        Assert.Equal(#5/31/2024#.AddDays(-3), dates.NthDayInMonth(5, 4, DayOfWeek.Tuesday, 2024))
        Assert.Equal(Now.Year, dates.NthDayInMonth(1, 1, DayOfWeek.Friday).Year)
        ' Month 13, a fifth Monday (May 2024 has four), weekday 7 and year 1600 all give MinValue.
        For Each args As Integer() In New Integer()() {New Integer() {13, 1, 1, 2024}, New Integer() {5, 5, 1, 2024}, New Integer() {5, 1, 7, 2024}, New Integer() {5, 1, 1, 1600}}
            Assert.Equal(Date.MinValue, dates.NthDayInMonth(args(0), args(1), args(2), args(3)))
        Next
    End Sub
End Class
