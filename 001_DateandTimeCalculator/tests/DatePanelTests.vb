''' <summary>
''' Tests the DatePanel DP1 on the first ribbon tab. The checks show that its value, its header
''' text, its editor UDE, its calendar MC and its clock AC all follow whichever of them changes the
''' date. The constructor resets the date to 3/5/2010 14:07:09 before each test. Agree compares all
''' five views at once. Other tests cover the date details, the moon phase and the trial rule that
''' moves some years, which does not apply while Main._loading is True.
''' </summary>
Public Class DatePanelTests
    Private ReadOnly f As fMain = App.Form
    Private ReadOnly dp As DatePanel = App.Form.DP1

    Public Sub New()
        UI(Sub()
               Click(f.Ribbon, "RibbonTabItem1")
               dp.CurrentDate = #3/5/2010 2:07:09 PM#
           End Sub)
    End Sub

    ''' <summary>
    ''' The value, the header, the editor, the calendar and the clock agree.
    ''' </summary>
    Private Sub Agree(ByVal expected As Date)
        Assert.Equal(expected, dp.CurrentDate)
        ' Renders like "05 Mar 2010 14:07:09", with the month abbreviation taken from the current
        ' culture.
        Assert.Equal(Format(expected, "dd MMM yyyy HH:mm:ss"), dp.pName.Text)
        Assert.Equal(expected, dp.UDE.DateTime)
        ' The calendar holds only the day, so only the Date part is compared.
        Assert.Equal(expected.Date, dp.MC.SelectedDates(0))
        Assert.Equal(expected, dp.AC.Time)
    End Sub

    <Fact>
    Public Sub EditorCalendarNavigationNowAndCopy_KeepThePanelInStep()
        UI(Sub()
               dp.UDE.DateTime = #7/4/2010 11:15:30 AM#
               Agree(#7/4/2010 11:15:30 AM#)
               PickDay(dp.MC, #7/20/2010#)
               Dim d As Date = #7/20/2010 11:15:30 AM#
               Agree(d)
               ' Each button moves the date by a fixed number of days, and d follows the same
               ' steps. From 7/20/2010 the steps -1, -30, -365, +1, +30 and +365 run through
               ' 6/19/2009 and come back to 7/20/2010.
               For Each nav As KeyValuePair(Of String, Integer) In New Dictionary(Of String, Integer) From {
                   {"bNavBack1", -1}, {"bNavBack2", -30}, {"bNavBack3", -365}, {"bNavNext1", 1}, {"bNavNext2", 30}, {"bNavNext3", 365}}
                   Click(dp.ItemPanel1, nav.Key)
                   d = d.AddDays(nav.Value)
                   Agree(d)
               Next
               ' The arrow opens a menu of seven entries. Entry 2 is the date 90 days back
               ' (7/20/2010 gives 4/21/2010), written in the LongDateFormat setting.
               Click(dp.ItemPanel1, "bNavBack2_arrow")
               Dim menu As ContextMenuStrip = dp.ItemPanel1.Controls.Find("bNavBack2_arrow", True)(0).ContextMenuStrip
               Assert.Equal(7, menu.Items.Count)
               Assert.Equal(Format(d.AddDays(-90), Global.Date_and_Time_Calculator.My.MySettings.Default.LongDateFormat), menu.Items(2).Text)
               menu.Items(2).PerformClick()
               menu.Close()
               d = d.AddDays(-90)
               Agree(d)
               Click(dp.ItemPanel1, "bNow")
               ' Now keeps the day but takes the current clock time, within 2 seconds.
               Assert.Equal(d.Date, dp.CurrentDate.Date)
               Assert.InRange((Now.TimeOfDay - dp.CurrentDate.TimeOfDay).TotalSeconds, 0, 2)
               dp.bCopy.PerformClick()
               ' Copy puts CStr of the date on the clipboard, so the text follows the current
               ' culture.
               Assert.Equal(CStr(dp.CurrentDate), Clipboard.GetText())
           End Sub)
    End Sub

    <Fact>
    Public Sub TodayAndPlay_MoveTheDate()
        Dim time As TimeSpan = #3/5/2010 2:07:09 PM#.TimeOfDay
        ' Today lies after the trial's years, so the trial moves it back to 2020.
        Assert.True(ShowsReminder(Sub() Click(dp.ItemPanel1, "bToday")))
        ' Today keeps the panel's time of day (14:07:09). The expected year is 2020, with today's
        ' month and day.
        Dim today As Date = New Date(2020, Now.Month, Now.Day).Add(time)
        UI(Sub()
               Agree(today)
               dp.bPS.PerformClick()
               ' bPS starts a timer that moves the date forward, and bPSb moves it backwards.
               ' After 3.5 seconds the change is expected to lie between 2 and 4 seconds.
               Assert.True(dp.Timer)
           End Sub)
        ' The sleep runs between two UI(...) calls, not inside one.
        Threading.Thread.Sleep(3500)
        UI(Sub()
               dp.bPS.PerformClick()
               Assert.False(dp.Timer)
               Assert.InRange((dp.CurrentDate - today).TotalSeconds, 2, 4)
               today = dp.CurrentDate
               dp.bPSb.PerformClick()
           End Sub)
        Threading.Thread.Sleep(3500)
        UI(Sub()
               dp.bPSb.PerformClick()
               Assert.InRange((today - dp.CurrentDate).TotalSeconds, 2, 4)
           End Sub)
    End Sub

    <Fact>
    Public Sub Details_AndMoonPhase_ForKnownDates()
        UI(Sub()
               dp.CurrentDate = #1/6/2000 12:00:00 PM#
               ' 1/6/2000 was a Thursday and day 6 of a leap year. Its Julian Date is
               ' year×1000+day = 2000006, and its Julian Day is the day padded to three digits.
               ' Empty lines are dropped before comparing.
               Assert.Equal(New String() {"Workday: True", "Leap Year: True", "Day of Year: 6", "Day of week: Thursday", _
                   "Day of week in month: 1st Thursday", "Day of week in month: 1", "Day of week in year: 1", "Week of month: 1", _
                   "Week of year: 1", "Julian Date: 2000006", "Julian Day: 006"}, dp.TInfo.Lines.Where(Function(l) l <> "").ToArray())
               Assert.NotNull(dp.pMoon.Image)
               ' The tooltip is the phase name, a line break, and the description.
               Assert.Equal("New Moon" & vbCrLf & "The Moon lies between the Earth and the Sun and its lit side cannot be seen.", dp.STip.GetToolTip(dp.pMoon))
               dp.CurrentDate = #1/21/2000#
               Assert.StartsWith("Full Moon" & vbCrLf, dp.STip.GetToolTip(dp.pMoon))
           End Sub)
    End Sub

    <Fact>
    Public Sub DateInfo_IsThatOfTheCurrentDate()
        UI(Sub()
               dp.CurrentDate = #3/15/2010 9:00:00 AM#
               ' 3/15/2010 is day 31+28+15 = 74. Since March 1, 2010 was a Monday, the 15th is the
               ' third Monday.
               Assert.Equal(74, dp.DateInfo.DayInYear)
               Assert.Equal("3rd Monday", dp.DateInfo.DayOfWeekInMonth)
           End Sub)
    End Sub

    <Fact>
    Public Sub TrialYears_AreClampedOrSentTo1980_ExceptWhileLoading()
        ' The editor sends 1975 up to 1980 and 2025 down to 2020, keeping month, day and time.
        ' 2012 is also sent to 1980, and Feb 29 survives because 1980 is a leap year.
        Assert.True(ShowsReminder(Sub() dp.UDE.DateTime = #6/15/1975 8:30:00 AM#))
        UI(Sub() Agree(#6/15/1980 8:30:00 AM#))
        Assert.True(ShowsReminder(Sub() dp.UDE.DateTime = #6/15/2025 8:30:00 AM#))
        UI(Sub() Agree(#6/15/2020 8:30:00 AM#))
        Assert.True(ShowsReminder(Sub() dp.UDE.DateTime = #2/29/2012 8:30:00 AM#))
        UI(Sub() Agree(#2/29/1980 8:30:00 AM#))
        ' _loading is shared state, so Finally resets it even when an assertion fails.
        Main._loading = True
        Try
            Assert.False(ShowsReminder(Sub() dp.CurrentDate = #6/15/1975 8:30:00 AM#))
            UI(Sub() Assert.Equal(#6/15/1975 8:30:00 AM#, dp.CurrentDate))
        Finally
            Main._loading = False
        End Try
    End Sub

    <Fact>
    Public Sub DayOfWeekInMonth_GivesOrdinals()
        ' March 1, 2010 was a Monday, so days 1, 8, 15, 22 and 29 are its first to fifth Mondays.
        Assert.Equal(New String() {"1st Monday", "2nd Monday", "3rd Monday", "4th Monday", "5th Monday"}, _
                     New Integer() {1, 8, 15, 22, 29}.Select(Function(d) New DateInfo(New Date(2010, 3, d)).DayOfWeekInMonth).ToArray())
    End Sub

    <Fact>
    Public Sub GetMoonInfo_AtTheEndsOfTheMonthAndBeforeTheReference()
        ' Makes sure the form exists before Main.GetMoonInfo is called.
        Assert.NotNull(App.Form)
        Dim m As MoonInfo = Main.GetMoonInfo(#1/7/2000#)
        ' 1/7/2000 is a new moon at index 0, and 2/5/2000 is still a new moon at index 29, the
        ' other end of the range.
        Assert.Equal(New Object() {MoonPhaseType.NewMoon, 0}, New Object() {CType(m.Phase.ID, MoonPhaseType), m.ImageIndex})
        m = Main.GetMoonInfo(#2/5/2000#)
        Assert.Equal(New Object() {MoonPhaseType.NewMoon, 29}, New Object() {CType(m.Phase.ID, MoonPhaseType), m.ImageIndex})
        m = Main.GetMoonInfo(#1/21/2000#)
        Assert.Equal(New Object() {MoonPhaseType.FullMoon, 14}, New Object() {CType(m.Phase.ID, MoonPhaseType), m.ImageIndex})
        m = Main.GetMoonInfo(#12/25/1999#)
        ' 12/25/1999 falls before 1/7/2000. It is expected to be a waning gibbous moon at index
        ' 16, with an age of 16.7 to 16.8 days, and it keeps the date it was asked for.
        Assert.Equal(New Object() {MoonPhaseType.WanningGibbous, 16}, New Object() {CType(m.Phase.ID, MoonPhaseType), m.ImageIndex})
        Assert.Equal(#12/25/1999#, m.CalculationDate)
        Assert.InRange(m.Age.TotalDays, 16.7, 16.8)
    End Sub
End Class
