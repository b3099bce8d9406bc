''' <summary>
''' Checks the birth-date and due-date tabs on the shared form. Expected strings are built with the
''' long date format from settings, and the reminder is asserted to show on the first computation of
''' each tab.
''' </summary>
Public Class BirthAndDueDateTests
    Private ReadOnly f As fMain = App.Form
    Private ReadOnly longDate As String = Global.Date_and_Time_Calculator.My.MySettings.Default.LongDateFormat

    <Fact>
    Public Sub BirthDate_ListsMilestonesOnBothSidesOfToday_ThenTheTrialDisablesIt()
        UI(Sub() f.dBD.CurrentDate = #1/1/2000#)
        ' Opening the tab computes the list. One billion seconds after 1/1/2000 is about 11,574
        ' days, in 2031, so it is worded as still to come, while 100,000 minutes, about 69 days,
        ' is worded as past.
        Assert.True(ShowsReminder(Sub() Click(f.Ribbon, "rtiBD")))
        UI(Sub()
               Assert.False(f.PanelEx6.Enabled)
               Dim lines As String() = f.tBD.Lines.Where(Function(l) l <> "").ToArray()
               Assert.Equal(11, lines.Length)
               Assert.Equal("You will be 1 000 000 000 seconds old on " & Format(#1/1/2000#.AddSeconds(1000000000), longDate), lines(0))
               Assert.Equal("You were 100 000 minutes old on " & Format(#1/1/2000#.AddMinutes(100000), longDate), lines(1))
               f.bBDCopy.PerformClick()
               Assert.Equal(f.tBD.Text, Clipboard.GetText())
           End Sub)
    End Sub

    <Fact>
    Public Sub DueDate_FollowsLastPeriodCycleAndLutealPhase_AndCopies()
        UI(Sub() Click(f.Ribbon, "RibbonTabItem2"))
        ' A due date in the trial's years is long past, so the fetal age is far above its range and
        ' the trial lowers it each time.
        Assert.True(ShowsReminder(Sub() f.dDD.CurrentDate = #1/1/2000 9:00:00 AM#))
        UI(Sub()
               ' 1/1/2000 plus 284 days, across a leap-year February, gives 10/11/2000.
               Assert.Equal(#10/11/2000 9:00:00 AM#, f.dDDDue.CurrentDate)
               Assert.Equal(TimeSpan.FromDays(300), f.tDDFetal.TimeInterval)
           End Sub)
        ' The result is not asserted; ShowsReminder only runs the step while the reminder may
        ' open.
        ShowsReminder(Sub() f.tDDCycle.TimeInterval = TimeSpan.FromDays(35))
        ' A 35-day cycle moves the due date seven days later, to 10/18.
        UI(Sub() Assert.Equal(#10/18/2000 9:00:00 AM#, f.dDDDue.CurrentDate))
        ShowsReminder(Sub() f.tDDLuteal.TimeInterval = TimeSpan.FromDays(14))
        UI(Sub()
               ' A 14-day luteal phase then moves it four days earlier, to 10/14.
               Assert.Equal(#10/14/2000 9:00:00 AM#, f.dDDDue.CurrentDate)
               f.bDDCopy.PerformClick()
               Assert.Equal("Due date: " & Format(#10/14/2000 9:00:00 AM#, longDate) & vbCrLf & "Fetal age: 300.00:00:00", Clipboard.GetText())
           End Sub)
    End Sub
End Class
