''' <summary>
''' Tests the TIPanel TIP1. Part fields (seconds, minutes, hours, days and weeks) carry into the
''' next unit at their limits. Total fields (ntSeconds to ntWeeks) each replace the whole span and
''' update one another. The tests also cover copy, the play timer and the trial range. The
''' constructor resets the span to 1 day and 59 seconds before each test.
''' </summary>
Public Class IntervalPanelTests
    Private ReadOnly tip As TIPanel = App.Form.TIP1

    Public Sub New()
        UI(Sub()
               Click(App.Form.Ribbon, "RibbonTabItem1")
               tip.TimeInterval = New TimeSpan(1, 0, 0, 59)
           End Sub)
    End Sub

    <Fact>
    Public Sub PartsCarry_TotalsSetTheSpan_PlayAndCopy()
        UI(Sub()
               ' 60 seconds carries into a minute, so 1.00:00:59 becomes 1.00:01:00. Setting -1
               ' then borrows the minute back, giving 59 seconds.
               tip.nSeconds.Value = 60
               Assert.Equal(New TimeSpan(1, 0, 1, 0), tip.TimeInterval)
               Assert.Equal(New Decimal() {0, 1}, New Decimal() {tip.nSeconds.Value, tip.nMinutes.Value})
               tip.nSeconds.Value = -1
               Assert.Equal(New TimeSpan(1, 0, 0, 59), tip.TimeInterval)
               tip.nMinutes.Value = 60
               Assert.Equal(New TimeSpan(1, 1, 0, 59), tip.TimeInterval)
               tip.nHours.Value = 24
               Assert.Equal(New TimeSpan(2, 0, 0, 59), tip.TimeInterval)
               ' 7 days carry into one week and leave the day field at 0.
               tip.nDays.Value = 7
               Assert.Equal(New TimeSpan(7, 0, 0, 59), tip.TimeInterval)
               Assert.Equal(New Decimal() {1, 0}, New Decimal() {tip.nWeeks.Value, tip.nDays.Value})
               tip.nWeeks.Value = 2
               Assert.Equal(New TimeSpan(14, 0, 0, 59), tip.TimeInterval)
               ' A total replaces the whole span, so 36 hours gives 1.12:00:00. That is 129600
               ' seconds, 2160 minutes or 1.5 days.
               tip.ntHours.Value = 36
               Assert.Equal(New TimeSpan(1, 12, 0, 0), tip.TimeInterval)
               Assert.Equal(New Decimal() {129600, 2160, 1.5D}, New Decimal() {tip.ntSeconds.Value, tip.ntMinutes.Value, tip.ntDays.Value})
               tip.ntWeeks.Value = 1
               Assert.Equal(TimeSpan.FromDays(7), tip.TimeInterval)
               ' The header shows the total in seconds: 7×86400 = 604800.
               Assert.Equal("604800 sec.", tip.pName.Text)
               tip.bCopy.PerformClick()
               Assert.Equal("7.00:00:00", Clipboard.GetText())
               tip.bPS.PerformClick()
           End Sub)
        Threading.Thread.Sleep(3500)
        UI(Sub()
               tip.bPS.PerformClick()
               Assert.InRange((tip.TimeInterval - TimeSpan.FromDays(7)).TotalSeconds, 2, 4)
           End Sub)
    End Sub

    <Fact>
    Public Sub TrialRange_CutsLongSpansAndRaisesShortOnes()
        ' Spans outside the trial range are moved: 305.5 days is cut to 300.5 days, and 5:30:15 is
        ' raised to 12:30:15.
        Assert.True(ShowsReminder(Sub() tip.ntDays.Value = 305.5D))
        UI(Sub() Assert.Equal(New TimeSpan(300, 12, 0, 0), tip.TimeInterval))
        Assert.True(ShowsReminder(Sub() tip.ntSeconds.Value = 5 * 3600 + 30 * 60 + 15))
        UI(Sub() Assert.Equal(New TimeSpan(12, 30, 15), tip.TimeInterval))
    End Sub
End Class
