''' <summary>
''' Drives the basic calculation flow on the shared main form: Start, a first operand, Add or
''' Subtract, then a second operand. Each test then checks where the result lands, the panels'
''' states and the log line. All form work goes through UI, which runs it on the form's thread, or
''' through ShowsReminder when the reminder is expected.
''' </summary>
Public Class BasicCalculationsTests
    Private ReadOnly f As fMain = App.Form

    ''' <summary>
    ''' xUnit creates the class again for every fact, so each test starts from these values: DP1 at
    ''' 1/10/2000 10:00, DP2 at 1/12/2000 16:30, TIP1 at one day and TIP2 at two days.
    ''' </summary>
    Public Sub New()
        UI(Sub()
               Click(f.Ribbon, "RibbonTabItem1")
               f.DP1.CurrentDate = #1/10/2000 10:00:00 AM#
               f.DP2.CurrentDate = #1/12/2000 4:30:00 PM#
               f.TIP1.TimeInterval = TimeSpan.FromDays(1)
               f.TIP2.TimeInterval = TimeSpan.FromDays(2)
               ' p is typed Object, so PanelType is set by late binding on both the date and the
               ' interval panels in one loop.
               For Each p As Object In New Object() {f.DP1, f.DP2, f.TIP1, f.TIP2, f.TIP3}
                   p.PanelType = PanelType.Normal
               Next
           End Sub)
    End Sub

    ''' <summary>
    ''' Start, operand 1, the operation, operand 2, as the user clicks them.
    ''' </summary>
    Private Sub Calc(ByVal operand1 As Control, ByVal add As Boolean, ByVal operand2 As Control)
        ' The four steps share one UI call, so they run back to back on the form thread in the
        ' user's order.
        UI(Sub()
               f.bStartCalc.PerformClick()
               Pick(operand1)
               If add Then f.bAdd.PerformClick() Else f.bSubtract.PerformClick()
               Pick(operand2)
           End Sub)
    End Sub

    <Fact>
    Public Sub DatePlusInterval_ShowsResultInTheOtherDatePanelAndLogs()
        UI(Sub()
               f.bStartCalc.PerformClick()
               Assert.True(f.pc2.Visible)
               Assert.True(f.bCancel.Visible)
               Assert.Equal(PanelType.Available, f.DP1.PanelType)
               ' Raises the two events that Pick raises together, so the panel's state after the
               ' hover (Active) and after the press (Selected) can each be checked.
               Raise(f.DP1.pName, "OnMouseEnter", EventArgs.Empty)
               Assert.Equal(PanelType.Active, f.DP1.PanelType)
               Raise(f.DP1.pName, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
               Assert.Equal(PanelType.Selected, f.DP1.PanelType)
               Assert.True(f.pc3.Visible)
               f.bAdd.PerformClick()
               Assert.True(f.pc4.Visible)
               Pick(f.TIP2.pName)
               ' 1/10 10:00 plus two days gives 1/12 10:00. It replaces DP2's 4:30 PM, because the
               ' result goes to the date panel that was not an operand.
               Assert.Equal(#1/12/2000 10:00:00 AM#, f.DP2.CurrentDate)
               Assert.Equal(PanelType.Result, f.DP2.PanelType)
               Assert.True(f.pc1.Visible)
               ' The text is invariant-culture because the UI thread was given that culture at
               ' start.
               Assert.EndsWith("[01/10/2000 10:00:00] + [2.00:00:00] = [01/12/2000 10:00:00]", LastLogLine())
           End Sub)
    End Sub

    <Fact>
    Public Sub IntervalPlusDate_TakesTheDateAsBase()
        ' One day added to DP2's 1/12 4:30 PM lands in DP1 as 1/13 4:30 PM, so the interval-first
        ' order still adds to the date.
        Calc(f.TIP1.pName, True, f.DP2.pName)
        UI(Sub()
               Assert.Equal(#1/13/2000 4:30:00 PM#, f.DP1.CurrentDate)
               Assert.Equal(PanelType.Result, f.DP1.PanelType)
           End Sub)
    End Sub

    <Fact>
    Public Sub DateMinusDate_GivesTheDistanceInEitherOrder()
        ' 1/10 10:00 minus 1/12 16:30 is minus 2 days 6:30, yet TIP1 is asserted to hold the
        ' positive 2.06:30:00.
        Calc(f.DP1.pName, False, f.DP2.pName)
        UI(Sub() Assert.Equal(New TimeSpan(2, 6, 30, 0), f.TIP1.TimeInterval))
        ' Resetting TIP1 keeps the second check from passing on the first result left in it.
        UI(Sub() f.TIP1.TimeInterval = TimeSpan.FromDays(1))
        Calc(f.DP2.pName, False, f.DP1.pName)
        UI(Sub()
               Assert.Equal(New TimeSpan(2, 6, 30, 0), f.TIP1.TimeInterval)
               Assert.Equal(PanelType.Result, f.TIP1.PanelType)
           End Sub)
    End Sub

    <Fact>
    Public Sub IntervalMinusLongerInterval_GoesNegativeAndTheTrialRaisesIt()
        ' ShowsReminder is used rather than UI, so the test thread keeps polling for the reminder
        ' while the step runs.
        Dim seen As Boolean = ShowsReminder(Sub()
                                                f.bStartCalc.PerformClick()
                                                Pick(f.TIP1.pName)
                                                f.bSubtract.PerformClick()
                                                Pick(f.TIP2.pName)
                                            End Sub)
        Assert.True(seen)
        UI(Sub()
               ' The log keeps the raw difference, one day minus two, while TIP3 is asserted to
               ' hold 12 hours and TIP1 stays at one day.
               Assert.EndsWith("[1.00:00:00] - [2.00:00:00] = [-1.00:00:00]", LastLogLine())
               Assert.Equal(TimeSpan.FromHours(12), f.TIP3.TimeInterval)
               Assert.Equal(PanelType.Result, f.TIP3.PanelType)
               Assert.Equal(TimeSpan.FromDays(1), f.TIP1.TimeInterval)
           End Sub)
    End Sub

    <Fact>
    Public Sub CancelButton_RestoresThePanels()
        UI(Sub()
               f.bStartCalc.PerformClick()
               Pick(f.DP1.pName)
               Click(f.Ribbon, "bCancel")
               Assert.Equal(PanelType.Normal, f.DP1.PanelType)
               Assert.Equal(PanelType.Normal, f.TIP2.PanelType)
               Assert.True(f.pc1.Visible)
               Assert.False(f.pc3.Visible)
               Assert.False(f.bCancel.Visible)
               ' Cancelled while the second operand is awaited, the next start takes one operand a click.
               f.bStartCalc.PerformClick()
               Pick(f.DP1.pName)
               f.bAdd.PerformClick()
               Click(f.Ribbon, "bCancel")
               f.bStartCalc.PerformClick()
               Pick(f.TIP2.pName)
               ' pc1 hidden and TIP3 still Normal show that the pick started a fresh first operand
               ' rather than finishing the cancelled calculation.
               Assert.False(f.pc1.Visible)
               Assert.Equal(PanelType.Normal, f.TIP3.PanelType)
               ' Leaves calculation mode so the shared form is idle for the next test.
               Click(f.Ribbon, "bCancel")
           End Sub)
    End Sub

    <Fact>
    Public Sub Escape_InAFocusedControl_CancelsTheCalculation()
        UI(Sub()
               f.bStartCalc.PerformClick()
               ' &H100 is WM_KEYDOWN. The message targets the nSeconds child inside TIP1, so the
               ' Escape comes from a focused inner control.
               Dim m As Message = Message.Create(f.TIP1.nSeconds.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
               Dim args As Object() = {m}
               ' ProcessKeyMessage passes the key through the control's own key handling, as a
               ' real keystroke would.
               GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.TIP1.nSeconds, args)
               Assert.True(f.pc1.Visible)
               Assert.False(f.pc2.Visible)
               Assert.False(f.bCancel.Visible)
           End Sub)
    End Sub
End Class
