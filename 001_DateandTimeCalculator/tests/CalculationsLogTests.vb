''' <summary>
''' Checks the calculation log: entries numbered from 1, copying all of the text or only a
''' selection, clearing, and the notice shown when logging is turned off in settings. Entries come
''' from AddIntervals, one day plus two on the basic tab.
''' </summary>
Public Class CalculationsLogTests
    Private ReadOnly f As fMain = App.Form

    ''' <summary>
    ''' A basic calculation: one day plus two days.
    ''' </summary>
    Private Sub AddIntervals()
        UI(Sub()
               Click(f.Ribbon, "RibbonTabItem1")
               f.TIP1.TimeInterval = TimeSpan.FromDays(1)
               f.TIP2.TimeInterval = TimeSpan.FromDays(2)
               f.bStartCalc.PerformClick()
               Pick(f.TIP1.pName)
               f.bAdd.PerformClick()
               Pick(f.TIP2.pName)
           End Sub)
    End Sub

    <Fact>
    Public Sub Log_NumbersEntries_CopiesAndClears()
        ' Clearing first makes the numbering start at 1, whatever earlier tests logged.
        UI(Sub() f.blClear.PerformClick())
        AddIntervals()
        AddIntervals()
        UI(Sub()
               Click(f.Ribbon, "rtiLog")
               Dim lines As String() = f.tLog.Lines.Where(Function(l) l <> "").ToArray()
               Assert.Equal(2, lines.Length)
               Assert.StartsWith("Entry 1 @ ", lines(0))
               Assert.StartsWith("Entry 2 @ ", lines(1))
               Assert.EndsWith("[1.00:00:00] + [2.00:00:00] = [3.00:00:00]", lines(1))
               f.blCopy.PerformClick()
               Assert.Equal(f.tLog.Text, Clipboard.GetText())
               ' Selecting the first seven characters, "Entry 1", makes Copy take only the
               ' selection.
               f.tLog.Select(0, 7)
               f.blCopy.PerformClick()
               Assert.Equal("Entry 1", Clipboard.GetText())
               f.blClear.PerformClick()
               Assert.Equal("", f.tLog.Text)
               ' Copy on the empty log leaves the clipboard as it was.
               f.blCopy.PerformClick()
               Assert.Equal("Entry 1", Clipboard.GetText())
           End Sub)
        AddIntervals()
        ' After a clear, the numbering restarts at 1.
        UI(Sub() Assert.StartsWith("Entry 1 @ ", LastLogLine()))
    End Sub

    <Fact>
    Public Sub LoggingOff_ShowsTheNoticeAndLogsNothing()
        Const notice As String = "Calculations logging is disabled." & vbCrLf & "You can enable logging in options."
        ' Set from the test thread; the Finally turns logging back on for the tests that follow.
        Global.Date_and_Time_Calculator.My.MySettings.Default.CalculationLog = False
        Try
            UI(Sub() Click(f.Ribbon, "rtiLog"))
            UI(Sub() Assert.Equal(notice, f.tLog.Text))
            AddIntervals()
            UI(Sub() Assert.Equal(notice, f.tLog.Text))
        Finally
            Global.Date_and_Time_Calculator.My.MySettings.Default.CalculationLog = True
        End Try
        UI(Sub()
               Click(f.Ribbon, "rtiLog")
               ' The empty tab shows that nothing from the addition made while logging was off was
               ' kept.
               Assert.Equal("", f.tLog.Text)
           End Sub)
    End Sub
End Class
