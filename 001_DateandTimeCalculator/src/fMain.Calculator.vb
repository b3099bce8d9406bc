' Runs the main window's interactive date and time calculator as a staged sequence, and also keeps
' a calculation log, a list of birthday milestones and a due date estimate. A calculation begins
' in StartCalc and takes a first operand from a date panel (DP1, DP2) or an interval panel (TIP1
' to TIP3) through the SelectionCompleted handlers. It then takes an operation from bAdd or
' bSubtract through OperationChosen, and finally a second operand, after which Selection2Completed
' runs PerformCalc to write the result into an unselected panel. The flags _calc, _selection1,
' _opselection and _selection2 track the stage, and _selected1 and _selected2 hold the operands.
' The panel types saved in _dp1pt through _tip3pt let CancelCalc put the panels back, while the
' containers pc1 to pc4 are shown or hidden to match each stage. The birthday and due date
' sections recompute their output whenever their inputs raise ValueChanged.
Partial Public Class fMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Variables specific to Calculator functionality

    'Selection status flags

    'Original window status information (to be restored after calculation process is done)

    'Type of operation that was chosen or partially chosen for the current calculations process

    'Calculation log related

    'Key processing
    Private Sub fMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape only cancels while _calc is True, so outside a calculation the key does nothing
        ' here.
        If _calc AndAlso e.KeyCode = Keys.Escape Then
            CancelCalc()
        End If
    End Sub

    'Load defaults
    Private Sub fMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cycle, luteal and fetal panels get defaults of 28, 10 and 0 days, each set inside a
        ' SilentEx True/False pair. tDDCycle and tDDLuteal also feed tDD_ValueChanged, which
        ' recalculates from dDD, so these defaults are in place before dDD receives its date
        ' below.
        tDDCycle.SilentEx = True
        tDDCycle.TimeInterval = New TimeSpan(28, 0, 0, 0)
        tDDCycle.SilentEx = False
        tDDLuteal.SilentEx = True
        tDDLuteal.TimeInterval = New TimeSpan(10, 0, 0, 0)
        tDDLuteal.SilentEx = False
        tDDFetal.SilentEx = True
        tDDFetal.TimeInterval = New TimeSpan(0, 0, 0, 0)
        tDDFetal.SilentEx = False

        ' Now is read once so that all five date pickers get the identical instant rather than
        ' values a few ticks apart.
        Dim dtNow As DateTime = Now
        DP1.CurrentDate = dtNow
        DP2.CurrentDate = dtNow
        dBD.CurrentDate = dtNow
        dDD.CurrentDate = dtNow
        dDDDue.CurrentDate = dtNow

        ' _loading is cleared only after every default above has been assigned.
        _loading = False

        STM("This is a trail version of " & Application.ProductName & "! As such, it is very limited.", 10)

    End Sub

    Private Sub Clocks_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clocks.Tick

    End Sub

    ''' <summary>
    ''' Enters the first stage of a calculation. The panel types saved here are whatever the panels
    ''' show at call time, and CancelCalc writes them back, so StartCalc and CancelCalc work as a
    ''' pair around each calculation.
    ''' </summary>
    Private Sub StartCalc()

        _calc = True 'We are busy with calculations
        bCancel.Visible = True 'Give the user to cancel a calculation process


        'Store the original window settings before chaning them for proceeding panels
        _dp1pt = DP1.PanelType
        _dp2pt = DP2.PanelType
        _tip1pt = TIP1.PanelType
        _tip2pt = TIP2.PanelType
        _tip3pt = TIP3.PanelType

        'Set all the panels to be available
        DP1.PanelType = PanelType.Available
        DP2.PanelType = PanelType.Available
        TIP1.PanelType = PanelType.Available
        TIP2.PanelType = PanelType.Available
        TIP3.PanelType = PanelType.Available

        'Make sure that the required panels are visible
        pc1.Visible = False
        ' pc2 is the container for the first-operand stage; Selection1Completed hides it again
        ' once a panel is picked.
        pc2.Visible = True

        '_selection#
        'Flag as true if we are in the selection process for either number
        'Will be flase if we are past this stage for that selecteion number

        'Start with selection1 first 
        _selection1 = True


    End Sub


    Private Sub MakePanelsResultFalse()

    End Sub

    Private Sub DP2_CheckedChanged(ByVal aStatus As Boolean)

    End Sub

    Private Sub DP1_CheckedChanged(ByVal aStatus As Boolean)

    End Sub

    ''' <summary>
    ''' Returns the window to its pre-calculation layout from any stage, including after a result is
    ''' shown, because Selection2Completed leaves _calc True. It restores the five saved panel
    ''' types, shows only pc1 among the four containers, and clears _calc and _selection2.
    ''' </summary>
    Private Sub CancelCalc()

        'Restore the original window settings
        DP1.PanelType = _dp1pt
        DP2.PanelType = _dp2pt
        TIP1.PanelType = _tip1pt
        TIP2.PanelType = _tip2pt
        TIP3.PanelType = _tip3pt

        pc1.Visible = True
        pc2.Visible = False
        pc3.Visible = False
        pc4.Visible = False

        bCancel.Visible = False 'Hide the cancel button
        _calc = False 'We are no longer busy calculating
        _selection2 = False 'No second operand is awaited

    End Sub

    ''' <summary>
    ''' Sets all five panels to Normal unconditionally, unlike the stage methods, which keep any
    ''' panel that is in the Selected state.
    ''' </summary>
    Private Sub NormalizePanels()

        DP1.PanelType = PanelType.Normal
        DP2.PanelType = PanelType.Normal
        TIP1.PanelType = PanelType.Normal
        TIP2.PanelType = PanelType.Normal
        TIP3.PanelType = PanelType.Normal
    End Sub

    Private Sub bCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancel.Click
        CancelCalc()
    End Sub

    Private Sub bStartCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bStartCalc.Click
        StartCalc()
    End Sub

    Private Sub DP1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs once the first operand is stored in _selected1. Any panel already in the Selected state
    ''' keeps it, and every other panel drops from Available to Normal while pc3 is shown for the
    ''' operation choice.
    ''' </summary>
    Private Sub Selection1Completed()

        'The first slection, since a panel has been chosen, has been completed selection1 = false
        _selection1 = False


        pc2.Visible = False
        pc3.Visible = True

        'Show the selected panel as selected, default action makes sure that the other panels are available
        If DP1.PanelType <> PanelType.Selected Then
            DP1.PanelType = PanelType.Normal
        End If
        If DP2.PanelType <> PanelType.Selected Then
            DP2.PanelType = PanelType.Normal
        End If
        If TIP1.PanelType <> PanelType.Selected Then
            TIP1.PanelType = PanelType.Normal
        End If
        If TIP2.PanelType <> PanelType.Selected Then
            TIP2.PanelType = PanelType.Normal
        End If
        If TIP3.PanelType <> PanelType.Selected Then
            TIP3.PanelType = PanelType.Normal
        End If

        'We are currently in the operation choice stage
        _opselection = True

    End Sub

    ''' <summary>
    ''' Final stage, run after _selected2 is stored. Non-selected panels are reset to Normal before
    ''' PerformCalc, because PerformCalc then switches its target panel to Result; doing these steps
    ''' in the other order would overwrite the Result marking. _calc stays True, so CancelCalc
    ''' (through Escape, bCancel or a bc button) is still what restores the saved panel types.
    ''' </summary>
    Private Sub Selection2Completed()
        'Hide the second selection panel
        'The second selection has been completed
        _selection2 = False

        'Hide the choose second operand panel
        pc4.Visible = False

        'Show the selected panel as selected, default action makes sure that the other panels are available
        If DP1.PanelType <> PanelType.Selected Then
            DP1.PanelType = PanelType.Normal
        End If
        If DP2.PanelType <> PanelType.Selected Then
            DP2.PanelType = PanelType.Normal
        End If
        If TIP1.PanelType <> PanelType.Selected Then
            TIP1.PanelType = PanelType.Normal
        End If
        If TIP2.PanelType <> PanelType.Selected Then
            TIP2.PanelType = PanelType.Normal
        End If
        If TIP3.PanelType <> PanelType.Selected Then
            TIP3.PanelType = PanelType.Normal
        End If

        'Calculate the result and display it
        PerformCalc()

        'Make the buttons visible
        pc1.Visible = True
    End Sub

    ''' <summary>
    ''' Reached from bAdd or bSubtract after _operationtype is set. Unlike the other stage methods,
    ''' it turns the non-selected panels back to Available so any of them can supply the second
    ''' operand, while the first operand's panel stays Selected.
    ''' </summary>
    Private Sub OperationChosen()

        'We are no longer in the selection stage for the operation
        _opselection = False

        'Hide the choose operation panel
        pc3.Visible = False
        'Show the choose second operand panel
        pc4.Visible = True

        'We are now in the process of choosing a second operand
        _selection2 = True

        'Show the selected panel as selected, default action makes sure that the other panels are available
        If DP1.PanelType <> PanelType.Selected Then
            DP1.PanelType = PanelType.Available
        End If
        If DP2.PanelType <> PanelType.Selected Then
            DP2.PanelType = PanelType.Available
        End If
        If TIP1.PanelType <> PanelType.Selected Then
            TIP1.PanelType = PanelType.Available
        End If
        If TIP2.PanelType <> PanelType.Selected Then
            TIP2.PanelType = PanelType.Available
        End If
        If TIP3.PanelType <> PanelType.Selected Then
            TIP3.PanelType = PanelType.Available
        End If

    End Sub

    'Performs the calculation and shows the result
    Private Sub PerformCalc()
        ' Branches first on the kind of the first operand and then on the kind of the second,
        ' covering date with date, date with interval in either order, and interval with interval.
        ' Each branch marks a non-selected panel as Result, gives it the value, and appends a line
        ' through Log when My.Settings.CalculationLog is on.
        Select Case _selected1.SelectionType
            Case SelectionType.DateTime 'Selected1 is a DateTime
                Select Case _selected2.SelectionType
                    Case SelectionType.DateTime
                        ' For two dates, Add and Subtract compute the same value: the absolute
                        ' difference in whole seconds from DateDiff, placed in TIP1. For example,
                        ' 09:00 and 10:30 on the same day give 5400 seconds, shown as 01:30:00,
                        ' whichever date was picked first.
                        If _operationtype = OperationType.Add Then

                            TIP1.PanelType = PanelType.Result
                            TIP1.TimeInterval = TimeSpan.FromSeconds(Math.Abs(DateDiff(DateInterval.Second, _selected1.DateTime, _selected2.DateTime)))

                            If My.Settings.CalculationLog Then Log("[" & _selected1.DateTime & "] + [" & _selected2.DateTime & "] = [" & TIP1.TimeInterval.ToString & "]")

                        ElseIf _operationtype = OperationType.Subtract Then

                            TIP1.PanelType = PanelType.Result
                            TIP1.TimeInterval = TimeSpan.FromSeconds(Math.Abs(DateDiff(DateInterval.Second, _selected1.DateTime, _selected2.DateTime)))

                            If My.Settings.CalculationLog Then Log("[" & _selected1.DateTime & "] - [" & _selected2.DateTime & "] = [" & TIP1.TimeInterval.ToString & "]")

                        End If
                    Case SelectionType.TimeInterval
                        Dim newDateTime As DateTime

                        If _operationtype = OperationType.Add Then

                            ' Add goes through TotalSeconds; for example, an interval of
                            ' 1.12:00:00 moves the date forward by 129600 seconds, which is a day
                            ' and a half.
                            newDateTime = _selected1.DateTime.AddSeconds(_selected2.TimeInterval.TotalSeconds)
                            If My.Settings.CalculationLog Then Log("[" & _selected1.DateTime & "] + [" & _selected2.TimeInterval.ToString & "] = [" & newDateTime & "]")

                        ElseIf _operationtype = OperationType.Subtract Then

                            newDateTime = _selected1.DateTime.Subtract(_selected2.TimeInterval)
                            If My.Settings.CalculationLog Then Log("[" & _selected1.DateTime & "] - [" & _selected2.TimeInterval.ToString & "] = [" & newDateTime & "]")


                        End If

                        ' The result goes to whichever date panel did not supply the operand: if
                        ' DP1 was picked, DP2 receives it; otherwise DP1 does and is overwritten.
                        If DP1.PanelType = PanelType.Selected Then
                            DP2.PanelType = PanelType.Result
                            DP2.CurrentDate = newDateTime
                        Else
                            DP1.PanelType = PanelType.Result
                            DP1.CurrentDate = newDateTime
                        End If
                End Select
            Case SelectionType.TimeInterval 'Selected1 is a TimeInterval
                Select Case _selected2.SelectionType
                    Case SelectionType.DateTime
                        Dim newDateTime As DateTime

                        If _operationtype = OperationType.Add Then

                            newDateTime = _selected2.DateTime.AddSeconds(_selected1.TimeInterval.TotalSeconds)
                            If My.Settings.CalculationLog Then Log("[" & _selected1.TimeInterval.ToString & "] + [" & _selected2.DateTime & "] = [" & newDateTime & "]")

                        ElseIf _operationtype = OperationType.Subtract Then

                            ' The operands are swapped relative to their order of selection, so
                            ' Subtract gives the date minus the interval. For example, 2.00:00:00
                            ' followed by a date yields that date two days earlier.
                            newDateTime = _selected2.DateTime.Subtract(_selected1.TimeInterval)
                            If My.Settings.CalculationLog Then Log("[" & _selected1.TimeInterval.ToString & "] - [" & _selected2.DateTime & "] = [" & newDateTime & "]")

                        End If

                        If DP1.PanelType = PanelType.Selected Then
                            DP2.PanelType = PanelType.Result
                            DP2.CurrentDate = newDateTime
                        Else
                            DP1.PanelType = PanelType.Result
                            DP1.CurrentDate = newDateTime
                        End If
                    Case SelectionType.TimeInterval
                        Dim newTimeInterval As TimeSpan

                        If _operationtype = OperationType.Add Then
                            newTimeInterval = _selected1.TimeInterval.Add(_selected2.TimeInterval)
                            If My.Settings.CalculationLog Then Log("[" & _selected1.TimeInterval.ToString & "] + [" & _selected2.TimeInterval.ToString & "] = [" & newTimeInterval.ToString & "]")
                        ElseIf _operationtype = OperationType.Subtract Then
                            ' Interval arithmetic is signed, so 1 day minus 3 days gives
                            ' -2.00:00:00, which is passed to the panels unchanged.
                            newTimeInterval = _selected1.TimeInterval.Subtract(_selected2.TimeInterval)
                            If My.Settings.CalculationLog Then Log("[" & _selected1.TimeInterval.ToString & "] - [" & _selected2.TimeInterval.ToString & "] = [" & newTimeInterval.ToString & "]")
                        End If

                        ' Every interval panel that is not in the Selected state is marked Result
                        ' and receives the same value.
                        If TIP1.PanelType <> PanelType.Selected Then
                            TIP1.PanelType = PanelType.Result
                            TIP1.TimeInterval = newTimeInterval
                        End If
                        If TIP2.PanelType <> PanelType.Selected Then
                            TIP2.PanelType = PanelType.Result
                            TIP2.TimeInterval = newTimeInterval
                        End If
                        If TIP3.PanelType <> PanelType.Selected Then
                            TIP3.PanelType = PanelType.Result
                            TIP3.TimeInterval = newTimeInterval
                        End If

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Shared by DP1 and DP2; the sender is cast to DatePanel to read its date. The _selection1
    ''' check runs first, and Selection1Completed clears _selection1 without setting _selection2, so
    ''' one click fills at most one operand. When neither flag is set, the click changes no operand.
    ''' </summary>
    Private Sub DP_SelectionCompleted(ByVal sender As Object) Handles DP1.SelectionCompleted, DP2.SelectionCompleted

        Dim ip As DatePanel

        'DP has been clicked
        ip = sender

        If _selection1 Then
            Dim tSelectionInfo As SelectionInfo

            tSelectionInfo.SelectionType = SelectionType.DateTime
            tSelectionInfo.DateTime = ip.CurrentDate
            ' The unused half of SelectionInfo gets an empty value; PerformCalc reads only the
            ' field that matches SelectionType.
            tSelectionInfo.TimeInterval = New TimeSpan

            _selected1 = tSelectionInfo
            Selection1Completed()
        End If
        If _selection2 Then
            Dim tSelectionInfo As SelectionInfo

            tSelectionInfo.SelectionType = SelectionType.DateTime
            tSelectionInfo.DateTime = ip.CurrentDate
            tSelectionInfo.TimeInterval = New TimeSpan

            _selected2 = tSelectionInfo
            Selection2Completed()
        End If

    End Sub
    ''' <summary>
    ''' Same two-stage pattern as DP_SelectionCompleted, but the sender is cast to TIPanel and the
    ''' operand is recorded as a TimeInterval.
    ''' </summary>
    Private Sub TIP_SelectionCompleted(ByVal sender As Object) Handles TIP1.SelectionCompleted, TIP2.SelectionCompleted, TIP3.SelectionCompleted
        Dim ip As TIPanel

        'TIP has been clicked
        ip = sender

        If _selection1 Then
            Dim tSelectionInfo As SelectionInfo

            tSelectionInfo.SelectionType = SelectionType.TimeInterval
            ' An empty DateTime fills the unused field, since PerformCalc never reads DateTime for
            ' a TimeInterval operand.
            tSelectionInfo.DateTime = New DateTime
            tSelectionInfo.TimeInterval = ip.TimeInterval

            _selected1 = tSelectionInfo
            Selection1Completed()
        End If
        If _selection2 Then
            Dim tSelectionInfo As SelectionInfo

            tSelectionInfo.SelectionType = SelectionType.TimeInterval
            tSelectionInfo.DateTime = New DateTime
            tSelectionInfo.TimeInterval = ip.TimeInterval

            _selected2 = tSelectionInfo
            Selection2Completed()
        End If
    End Sub


    Private Sub bAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAdd.Click
        ' _operationtype is only read later, by PerformCalc, after the second operand has been
        ' chosen.
        _operationtype = OperationType.Add
        OperationChosen()
    End Sub

    Private Sub bSubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSubtract.Click
        _operationtype = OperationType.Subtract
        OperationChosen()
    End Sub

    Private Sub c1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1.Click
        TaskOp1Selected()
    End Sub

    Private Sub c2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c2.Click
        TaskOp2Selected()
    End Sub

    ''' <summary>
    ''' All three bc buttons share CancelCalc, the same path that Escape and bCancel take.
    ''' </summary>
    Private Sub bc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bc1.Click, bc2.Click, bc3.Click
        CancelCalc()
    End Sub

    Private Sub btc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btc1.Click, btc2.Click
        TaskCancel()
    End Sub

    Private Sub btCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCopy.Click
        TaskCopyResult()
    End Sub

    Private Sub btRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestart.Click
        TaskRestart()
    End Sub

    Private Sub btHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btHome.Click
        TaskGotoMain()
    End Sub


#Region "Calculation log"
    Private Sub CopyLog()
        ' Copies text in the textbox to the clipboard 
        ' or just the selected text if any text is selected.

        ' Determine if there is any text selected in the RichTextBox.
        If tLog.SelectionLength > 0 Then
            ' Clipboard.SetText rejects an empty string, so an empty box copies nothing.
            System.Windows.Forms.Clipboard.SetText(tLog.SelectedText)
        ElseIf tLog.TextLength > 0 Then
            System.Windows.Forms.Clipboard.SetText(tLog.Text)
        End If

    End Sub

    Private Sub ClearLog()
        tLog.Text = ""
    End Sub

    Private Sub blCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles blCopy.Click
        CopyLog()
    End Sub

    Private Sub blClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles blClear.Click
        ' Resetting _logentry before clearing means the next Log call numbers its line Entry 1
        ' again.
        _logentry = 0
        ClearLog()
    End Sub

    ''' <summary>
    ''' Numbers each entry, stamps it with the current time and appends it with a trailing CRLF, so
    ''' a third entry reads "Entry 3 @ &lt;time&gt;:   [a] + [b] = [c]". The whole text of tLog is
    ''' reassigned on every call.
    ''' </summary>
    Private Sub Log(ByVal aText As String)
        _logentry = _logentry + 1
        With tLog
            .Text = .Text & _
                "Entry " & _logentry & _
                " @ " & Now & ":   " & _
                aText & vbCrLf
        End With
    End Sub
#End Region

#Region "Birthday calculation"

    Private Sub rtiLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtiLog.Click
        ' With logging on, the disabled notice is removed if present and existing entries stay.
        ' With logging off, the whole log text is replaced by the notice, while _logentry keeps
        ' its count.
        If My.Settings.CalculationLog Then
            If InStr(tLog.Text, "Calculations logging is disabled.") > 0 Then tLog.Text = ""
        Else
            tLog.Text = "Calculations logging is disabled." & vbCrLf & "You can enable logging in options."
        End If
    End Sub

    Private Sub CopyBD()
        ' Copies text in the textbox to the clipboard 
        ' or just the selected text if any text is selected.

        ' Determine if there is any text selected in the RichTextBox.
        If tBD.SelectionLength > 0 Then
            System.Windows.Forms.Clipboard.SetText(tBD.SelectedText)
        Else
            System.Windows.Forms.Clipboard.SetText(tBD.Text)
        End If

    End Sub

    Private Sub bBDCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bBDCopy.Click
        CopyBD()
    End Sub

    ''' <summary>
    ''' Builds eleven milestone lines from the birth date in dBD: one for seconds, four for minutes,
    ''' two for hours and four for days. Each line adds a fixed amount to the birth date and
    ''' compares the result with Now to choose "will be" or "were". For a birth date 20 years back
    ''' (about 7305 days), 1 000 000 000 seconds (about 11574 days) gives "will be", but 100 000
    ''' minutes (under 70 days) gives "were".
    ''' </summary>
    Private Sub SetBDInfo()
        With tBD
            If dBD.CurrentDate.AddSeconds(1000000000) > Now Then
                ' The first line assigns .Text instead of appending, so any earlier content is
                ' replaced; each later line is appended, and every line ends in vbCrLf.
                .Text = "You will be 1 000 000 000 seconds old on " & Format(dBD.CurrentDate.AddSeconds(1000000000), My.Settings.LongDateFormat)
            Else
                .Text = "You were 1 000 000 000 seconds old on " & Format(dBD.CurrentDate.AddSeconds(1000000000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddMinutes(100000) > Now Then
                .Text = .Text & "You will be 100 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(100000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 100 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(100000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddMinutes(1000000) > Now Then
                .Text = .Text & "You will be 1 000 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(1000000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 1 000 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(1000000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddMinutes(10000000) > Now Then
                .Text = .Text & "You will be 10 000 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(10000000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 10 000 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(10000000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddMinutes(50000000) > Now Then
                .Text = .Text & "You will be 50 000 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(50000000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 50 000 000 minutes old on " & Format(dBD.CurrentDate.AddMinutes(50000000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddHours(100000) > Now Then
                .Text = .Text & "You will be 100 000 hours old on " & Format(dBD.CurrentDate.AddHours(100000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 100 000 hours old on " & Format(dBD.CurrentDate.AddHours(100000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddHours(1000000) > Now Then
                .Text = .Text & "You will be 1 000 000 hours old on " & Format(dBD.CurrentDate.AddHours(1000000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 1 000 000 hours old on " & Format(dBD.CurrentDate.AddHours(1000000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddDays(10000) > Now Then
                .Text = .Text & "You will be 10 000 days old on " & Format(dBD.CurrentDate.AddDays(10000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 10 000 days old on " & Format(dBD.CurrentDate.AddDays(10000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddDays(20000) > Now Then
                .Text = .Text & "You will be 20 000 days old on " & Format(dBD.CurrentDate.AddDays(20000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 20 000 days old on " & Format(dBD.CurrentDate.AddDays(20000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddDays(30000) > Now Then
                .Text = .Text & "You will be 30 000 days old on " & Format(dBD.CurrentDate.AddDays(30000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 30 000 days old on " & Format(dBD.CurrentDate.AddDays(30000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf

            If dBD.CurrentDate.AddDays(40000) > Now Then
                .Text = .Text & "You will be 40 000 days old on " & Format(dBD.CurrentDate.AddDays(40000), My.Settings.LongDateFormat)
            Else
                .Text = .Text & "You were 40 000 days old on " & Format(dBD.CurrentDate.AddDays(40000), My.Settings.LongDateFormat)
            End If

            .Text = .Text & vbCrLf
        End With
    End Sub

    Private Sub dBD_ValueChanged(ByVal sender As Object, ByVal newvalue As System.DateTime) Handles dBD.ValueChanged
        ' The milestone text is rebuilt on every date change, so it always reflects the current
        ' dBD value and the current time.
        SetBDInfo()
    End Sub

    Private Sub rtiBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtiBD.Click
        ' The text is refreshed before PanelEx6 is disabled, so the list is up to date even though
        ' the panel can no longer be used.
        SetBDInfo()
        PanelEx6.Enabled = False
        STM("This feature is not available in the trial version!", 5)
    End Sub

    ''' <summary>
    ''' End stops the process at once, skipping FormClosing and the rest of the normal form
    ''' shutdown.
    ''' </summary>
    Private Sub DoExit()
        STM("This is a trail version of " & Application.ProductName & "! As such, it is very limited.", 10)
        End
    End Sub

    Private Sub bExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bExit.Click
        DoExit()
    End Sub

#End Region

#Region "Due date calculation"

    Private Sub CopyDD()
        ' Copies the due date and the fetal age that SetDDInfo computed to the clipboard.
        System.Windows.Forms.Clipboard.SetText("Due date: " & Format(dDDDue.CurrentDate, My.Settings.LongDateFormat) & vbCrLf & _
            "Fetal age: " & tDDFetal.TimeInterval.ToString)
    End Sub

    ''' <summary>
    ''' Recomputes the due date and fetal age from the last period date in dDD and the cycle and
    ''' luteal lengths. With the defaults of 28 and 10 days, ovulation falls 18 days after dDD and
    ''' the due date 284 days after it; a 35 day cycle moves both 7 days later. The results go into
    ''' dDDDue and tDDFetal, which CopyDD reads.
    ''' </summary>
    Private Sub SetDDInfo()

        Dim duedatebenedict As DateTime
        Dim ovulationdate As DateTime

        'Time from the last period to the next period - time between ovulation and the last period
        ovulationdate = dDD.CurrentDate.AddDays(tDDCycle.TimeInterval.TotalDays).Subtract(tDDLuteal.TimeInterval)

        'According to Naegele's rule the due date is 3 months from ovulationdate
        'No take into account the year = 9 months and a week = 266 days
        duedatebenedict = ovulationdate.AddDays(266)

        ' dDDDue holds the output only; it is not one of the controls whose ValueChanged leads
        ' back to SetDDInfo.
        dDDDue.CurrentDate = duedatebenedict

        ' Fetal age is 280 days minus the days from today to the due date, so it keeps growing
        ' past the due date. A due date 100 days ahead gives 180 days, 10 days ago 290 days.
        tDDFetal.TimeInterval = New TimeSpan(280 - DateDiff(DateInterval.Day, Now, duedatebenedict), 0, 0, 0)

    End Sub
    Private Sub bDDCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bDDCopy.Click
        CopyDD()
    End Sub

    Private Sub dDD_ValueChanged(ByVal sender As Object, ByVal newvalue As System.DateTime) Handles dDD.ValueChanged
        SetDDInfo()
    End Sub

    ''' <summary>
    ''' tDDFetal is left out of this handler because SetDDInfo writes it as an output rather than
    ''' reading it as an input.
    ''' </summary>
    Private Sub tDD_ValueChanged(ByVal sender As Object, ByVal newvalue As System.TimeSpan) Handles tDDCycle.ValueChanged, _
        tDDLuteal.ValueChanged
        SetDDInfo()
    End Sub

#End Region

#Region "Order window"

    ''' <summary>
    ''' The about-window button uses DoOrderAbout, while bmOrderFV and bOrderFV both go to
    ''' DoOrderMenu.
    ''' </summary>
    Private Sub baOrderFV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles baOrderFV.Click
        DoOrderAbout()
    End Sub

    Private Sub bmOrderFV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmOrderFV.Click
        DoOrderMenu()
    End Sub

    Private Sub bOrderFV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOrderFV.Click
        DoOrderMenu()
    End Sub
#End Region


End Class
