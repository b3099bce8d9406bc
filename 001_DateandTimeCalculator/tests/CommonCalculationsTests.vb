''' <summary>
''' Drives the Common Calculations tab of the main form: each test picks a task in TP, fills the
''' panel placed in pac2, and steps forward with c1 and c2. Control moves from the task list (pa1)
''' to the first input (pa2), the second input (pa3) and the result (pa4). The steps must run in
''' that order, because each click replaces the control that Shown returns. Actions that may raise
''' the reminder go through ShowsReminder. All other form access is wrapped in UI(...). Some tests
''' end with btHome or btc1, which leaves the form on the task list.
''' </summary>
Public Class CommonCalculationsTests
    Private ReadOnly f As fMain = App.Form

    Public Sub New()
        ' xUnit builds a new instance of the class for every test, so this tab is selected again
        ' before each test runs.
        UI(Sub() Click(f.Ribbon, "RibbonTabItem7"))
    End Sub

    Private Function Shown() As Control
        ' Returns the control that the current step placed in pac2. The casts below assume a
        ' DatePanel for date steps and a TIPanel for span steps, and they throw
        ' InvalidCastException if the type differs.
        Return f.pac2.Controls(0)
    End Function

    <Fact>
    Public Sub TaskList_ComesFromTheTasksTable_CategoryScrollsAndHoverDescribes()
        UI(Sub()
               ' IP holds one button per category, in this order. TP groups the tasks under items
               ' named "c_" plus the category name.
               Assert.Equal(New String() {"Dates", "Durations", "Time Spans"}, f.IP.Items.Select(Function(i) i.Text).ToArray())
               Assert.Equal(New String() {"Date After a Time Span", "Date Before a Time Span", "Distance of Two Dates", "Time Between Dates"}, _
                            f.TP.Items("c_Dates").SubItems.Select(Function(i) i.Text).ToArray())
               ' A short list must scroll to bring the last group into view.
               Dim height As Integer = f.TP.Height
               ' At 120 pixels the list is taller than its client area, so choosing the last
               ' category has to scroll. The old height is put back afterwards.
               f.TP.Height = 120
               f.IP.Controls.OfType(Of Button)().First(Function(b) b.Text = "Time Spans").PerformClick()
               Dim group As Control = f.TP.Controls.Find("c_Time Spans", True)(0)
               ' A scrolled panel reports a negative AutoScrollPosition.Y. The group's Top is in
               ' client coordinates, so a value from 0 to ClientSize.Height-1 means the group is
               ' in view.
               Assert.True(f.TP.AutoScrollPosition.Y < 0)
               Assert.InRange(group.Top, 0, f.TP.ClientSize.Height - 1)
               f.TP.Height = height
               Dim task As Control = f.TP.Controls.Find("ti_7", True)(0)
               ' Entering the task fills the title and description, and leaving clears them again.
               Raise(task, "OnMouseEnter", EventArgs.Empty)
               Assert.Equal("Sum of Time Spans", f.lTitle.Text)
               Assert.Equal("Adds two time spans.", f.lDescr.Text)
               Raise(task, "OnMouseLeave", EventArgs.Empty)
               Assert.Equal("", f.lTitle.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub TimeBetweenDates_RunsThroughBothInputs_CopiesRestartsAndCancels()
        ' Each new date panel starts at today's date, which the trial moves into its years.
        Assert.True(ShowsReminder(Sub() Click(f.TP, "ti_1")))
        UI(Sub()
               Assert.True(f.pa2.Visible)
               Assert.Equal("Please specify the first date and click the following button to continue: ", f.l2.Text)
               ' Sets the date directly on the panel, which skips its editor.
               CType(Shown(), DatePanel).CurrentDate = #1/10/2000 8:00:00 AM#
           End Sub)
        Assert.True(ShowsReminder(Sub() f.c1.PerformClick()))
        UI(Sub()
               Assert.True(f.pa3.Visible)
               CType(Shown(), DatePanel).CurrentDate = #1/12/2000 9:30:00 AM#
               f.c2.PerformClick()
               Assert.True(f.pa4.Visible)
               Assert.Equal(New TimeSpan(2, 1, 30, 0), CType(Shown(), TIPanel).TimeInterval)
               Assert.Equal(PanelType.Result, CType(Shown(), TIPanel).PanelType)
               ' The log shows the absolute difference: 1/10 08:00 to 1/12 09:30 is 2 days, 1 hour
               ' and 30 minutes, which TimeSpan prints as 2.01:30:00.
               Assert.EndsWith("Time Between Dates: |[first date] - [second date]| => |[01/10/2000 08:00:00] - [01/12/2000 09:30:00]| = [2.01:30:00]", LastLogLine())
               f.btCopy.PerformClick()
               Assert.Equal("2.01:30:00", Clipboard.GetText())
           End Sub)
        ' Restart goes back to the first input with a new DatePanel. btc1 then cancels to pa1 and
        ' hides pac2.
        Assert.True(ShowsReminder(Sub() f.btRestart.PerformClick()))
        UI(Sub()
               Assert.True(f.pa2.Visible)
               Assert.IsType(Of DatePanel)(Shown())
               f.btc1.PerformClick()
               Assert.True(f.pa1.Visible)
               Assert.True(f.pac1.Visible)
               Assert.False(f.pac2.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub TimeBetweenDates_LaterDateFirst_GivesTheSameDistance()
        ShowsReminder(Sub() Click(f.TP, "ti_1"))
        UI(Sub() CType(Shown(), DatePanel).CurrentDate = #1/12/2000 9:30:00 AM#)
        ShowsReminder(Sub() f.c1.PerformClick())
        UI(Sub()
               CType(Shown(), DatePanel).CurrentDate = #1/10/2000 8:00:00 AM#
               f.c2.PerformClick()
               ' Giving the later date first still yields the positive span 2.01:30:00.
               Assert.Equal(New TimeSpan(2, 1, 30, 0), CType(Shown(), TIPanel).TimeInterval)
               f.btHome.PerformClick()
           End Sub)
    End Sub

    <Fact>
    Public Sub DateAfterATimeSpan_AddsTheSpan_HomeGoesBack()
        ShowsReminder(Sub() Click(f.TP, "ti_2"))
        UI(Sub()
               CType(Shown(), DatePanel).CurrentDate = #3/1/2004 6:00:00 PM#
               f.c1.PerformClick()
               Assert.Equal("Now specify the time span and click the following button to complete the calculation: ", f.l3.Text)
               CType(Shown(), TIPanel).TimeInterval = New TimeSpan(30, 12, 0, 0)
               f.c2.PerformClick()
               ' 3/1/2004 18:00 plus 30 days is 3/31 18:00, and 12 more hours gives 4/1 06:00. The
               ' result here is shown in a DatePanel, not a TIPanel.
               Assert.Equal(#4/1/2004 6:00:00 AM#, CType(Shown(), DatePanel).CurrentDate)
               Assert.EndsWith("[03/01/2004 18:00:00] + [30.12:00:00] = [04/01/2004 06:00:00]", LastLogLine())
               f.btHome.PerformClick()
               Assert.True(f.pa1.Visible)
               Assert.False(f.pa4.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub TaskAboveTwo_ShowsOnlyTheTrialMessage()
        ' For ti_3 the click only shows the reminder: the form stays on pa1 and pac2 stays hidden.
        Assert.True(ShowsReminder(Sub() Click(f.TP, "ti_3")))
        UI(Sub()
               Assert.True(f.pa1.Visible)
               Assert.False(f.pac2.Visible)
           End Sub)
    End Sub
End Class
