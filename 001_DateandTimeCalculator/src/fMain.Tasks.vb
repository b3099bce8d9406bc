' Builds a task picker from the Tasks table and runs a stepwise calculation wizard on top of it.
' LoadTasks reads all tasks into Main.vTasks and fills IP with category jump buttons and TP with a
' header label and a button container per category. Clicking a task button calls DoStartTask, then
' TaskOp1Selected and TaskOp2Selected, in that order, and ShowTaskResult computes the answer.
' These steps share _curtaskrow, _tasko1 and _tasko2, and each one reads or writes the panel held
' as pac2.Controls(0). Because of that, every step empties pac2 before it adds the next panel, so
' exactly one panel is present when the following step reads it.
Imports DevComponents.DotNetBar

Partial Public Class fMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Can run again on an already filled form: handlers are detached from the old buttons before
    ''' their collections are cleared, and then everything is rebuilt from the database.
    ''' </summary>
    Private Sub LoadTasks()
        ' Kept in Main.vTasks so GetTaskRow can look up tasks by ID later; ordering by Title puts
        ' the buttons inside each category in alphabetical order.
        Main.vTasks = Main.OleReturnQuery(Main.c_dbCon, "SELECT * FROM Tasks ORDER BY Title ASC")
        ' The distinct categories set both the order of the jump buttons in IP and the order of
        ' the label/container sections in TP.
        Dim vCategories As DataTable = Main.OleReturnQuery(Main.c_dbCon, "SELECT DISTINCT Category FROM Tasks ORDER BY Category ASC")
        Dim IBi, IBj As ButtonItem
        Dim walk, walk2 As Integer
        Dim D As DataRow
        Dim Dm As DataRow
        Dim IC1 As ItemContainer
        Dim LI As LabelItem
        For Each IBi In IP.Items
            ' The empty Catch means a failure to detach from one item is ignored and the loop goes
            ' on.
            Try
                RemoveHandler IBi.Click, AddressOf CategoryClickH
            Catch
            End Try
        Next
        IP.Items.Clear()
        ' Only the ItemContainer entries of TP hold task buttons, so only their subitems need
        ' handlers detached; the header labels carry none.
        For walk = 0 To TP.Items.Count - 1
            If TypeOf TP.Items(walk) Is ItemContainer Then
                For walk2 = 0 To CType(TP.Items(walk), ItemContainer).SubItems.Count - 1
                    Try
                        ' Each subitem is cast to ButtonItem; a subitem of another type throws
                        ' here and is skipped by the Catch.
                        IBj = CType(TP.Items(walk), ItemContainer).SubItems(walk2)
                        RemoveHandler IBj.Click, AddressOf TaskItemClickH
                        RemoveHandler IBj.MouseEnter, AddressOf TaskItemMouseEnterH
                        RemoveHandler IBj.MouseLeave, AddressOf TaskItemMouseLeaveH
                        IBj = Nothing
                    Catch
                    End Try
                Next
                CType(TP.Items(walk), ItemContainer).SubItems.Clear()
            End If
        Next
        TP.Items.Clear()
        For Each D In vCategories.Rows
            IBi = New ButtonItem
            With IBi
                .Text = D(0)
                ' The trimmed category is stored so CategoryClickH can rebuild the container name;
                ' for example, " Dates " gives Tag "Dates" and container Name "c_Dates".
                .Tag = Trim(D(0))
            End With
            AddHandler IBi.Click, AddressOf CategoryClickH
            IP.Items.Add(IBi)
            LI = New LabelItem
            With LI
                .Text = "<b>" & D(0) & "</b>"
                .Tag = Trim(D(0))
                .Name = "l_" & Trim(D(0))
                .BorderType = eBorderType.Sunken
                .BorderSide = eBorderSide.Bottom
                .PaddingBottom = 3
                .PaddingTop = 3
                .PaddingLeft = 3
                .SingleLineColor = Color.FromArgb(197, 197, 197)
                .BackColor = Color.FromArgb(235, 235, 235)
            End With
            IC1 = New ItemContainer
            With IC1
                .Tag = D(0)
                .Name = "c_" & Trim(D(0))
                .ResizeItemsToFit = False
                .Stretch = True
            End With
            ' The label and its container are added as a pair, so TP reads header, container,
            ' header, container in category order.
            TP.Items.Add(LI)
            TP.Items.Add(IC1)
        Next
        ' Each task goes into the container named "c_" plus its trimmed Category, so this depends
        ' on that name matching a container created in the loop above.
        For Each Dm In Main.vTasks.Rows
            IBi = New ButtonItem
            With IBi
                .Name = "ti_" & Dm("ID")
                ' The task ID in Tag is what the click and hover handlers pass to GetTaskRow.
                .Tag = Dm("ID")
                .Text = Dm("Title")
                ' The icon is loaded from Graphics\Tasks\<Image>.png under the startup folder;
                ' Image.FromFile throws if the file is missing, which stops the rest of the
                ' loading.
                .Image = Image.FromFile(IO.Path.Combine(Application.StartupPath, "Graphics", "Tasks", Dm("Image") & ".png"))
                .ImagePosition = eImagePosition.Top
                .Size = New Size(80, 80)
            End With
            AddHandler IBi.Click, AddressOf TaskItemClickH
            AddHandler IBi.MouseEnter, AddressOf TaskItemMouseEnterH
            AddHandler IBi.MouseLeave, AddressOf TaskItemMouseLeaveH
            CType(TP.Items("c_" & Trim(Dm("Category"))), ItemContainer).SubItems.Add(IBi)
        Next
    End Sub

    Private Sub CategoryClickH(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Scrolls TP to the container whose name is built from the clicked category button's
        ' trimmed Tag.
        TP.EnsureVisible(TP.Items("c_" & CType(sender, ButtonItem).Tag))
    End Sub

    Private Sub TaskItemMouseEnterH(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows the hovered task's title and description; TaskItemMouseLeaveH clears both labels
        ' again.
        Dim DRV As DataRowView = GetTaskRow(CType(sender, ButtonItem).Tag)
        lTitle.Text = DRV("Title")
        lDescr.Text = DRV("Description")
    End Sub

    Private Sub TaskItemMouseLeaveH(ByVal sender As Object, ByVal e As System.EventArgs)
        lTitle.Text = ""
        lDescr.Text = ""
    End Sub

    Private Sub TaskItemClickH(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only IDs 1 and 2 start a calculation; for example, ID 3 shows the message, while ID 2
        ' calls DoStartTask.
        Dim id As Integer = CType(sender, ButtonItem).Tag
        If id > 2 Then
            Main.STM("This calculation is available only in the full version!", 5)
        Else
            DoStartTask(id)
        End If
    End Sub

    ''' <summary>
    ''' The filter is set on the shared DefaultView of Main.vTasks and stays in place after the
    ''' call; DV(0) is the first matching row, and the indexer throws if no row has that ID.
    ''' </summary>
    Public Function GetTaskRow(ByVal id As Integer) As DataRowView
        Dim DV As DataView = Main.vTasks.DefaultView
        DV.RowFilter = "ID=" & id
        Return DV(0)
    End Function

    ''' <summary>
    ''' Moves from the task list (pa1/pac1) to the first input step (pa2/pac2) and hosts one input
    ''' panel chosen by the task's o1 column.
    ''' </summary>
    Private Sub DoStartTask(ByVal id As Integer)
        pa1.Visible = False
        pa2.Visible = True
        pac1.Visible = False
        pac2.Visible = True
        pac2.Controls.Clear()
        _curtaskrow = GetTaskRow(id)
        Dim DataP As DatePanel
        Dim TIP As TIPanel
        With _curtaskrow
            l2.Text = "Please specify the " & .Item("Text1") & " and click the following button to continue: "
            ' If o1 matches neither SelectionType value, pac2 stays empty and pac2.Controls(0)
            ' below throws.
            Select Case CInt(.Item("o1"))
                Case SelectionType.DateTime
                    DataP = New DatePanel
                    With DataP
                        .PanelType = PanelType.Selected
                        .CurrentDate = Now
                    End With
                    pac2.Controls.Add(DataP)
                Case SelectionType.TimeInterval
                    TIP = New TIPanel
                    With TIP
                        .PanelType = PanelType.Selected
                    End With
                    pac2.Controls.Add(TIP)
            End Select
            With pac2.Controls(0)
                ' Centers the panel; for example, pac2 400 wide and panel 300 wide gives Left =
                ' 50.
                .Left = (pac2.Width - .Width) / 2
                .Top = (pac2.Height - .Height) / 2
            End With
        End With
    End Sub

    ''' <summary>
    ''' The first value has to be read from pac2.Controls(0) before pac2 is cleared; clearing first
    ''' would lose the input.
    ''' </summary>
    Private Sub TaskOp1Selected()
        pa2.Visible = False
        pa3.Visible = True
        Dim DataP As DatePanel
        Dim TIP As TIPanel
        With _curtaskrow
            l3.Text = "Now specify the " & .Item("Text2") & " and click the following button to complete the calculation: "
            Select Case CInt(.Item("o1"))
                Case SelectionType.DateTime
                    _tasko1.SelectionType = SelectionType.DateTime
                    _tasko1.DateTime = CType(pac2.Controls(0), DatePanel).CurrentDate
                Case SelectionType.TimeInterval
                    _tasko1.SelectionType = SelectionType.TimeInterval
                    _tasko1.TimeInterval = CType(pac2.Controls(0), TIPanel).TimeInterval
            End Select
            pac2.Controls.Clear()
            ' The second input panel is chosen by the o2 column, just as o1 chose the first.
            Select Case CInt(.Item("o2"))
                Case SelectionType.DateTime
                    DataP = New DatePanel
                    With DataP
                        .PanelType = PanelType.Selected
                        .CurrentDate = Now
                    End With
                    pac2.Controls.Add(DataP)
                Case SelectionType.TimeInterval
                    TIP = New TIPanel
                    With TIP
                        .PanelType = PanelType.Selected
                    End With
                    pac2.Controls.Add(TIP)
            End Select
            With pac2.Controls(0)
                .Left = (pac2.Width - .Width) / 2
                .Top = (pac2.Height - .Height) / 2
            End With
        End With
    End Sub

    ''' <summary>
    ''' Stores the second input in _tasko2, then clears pac2 so the result panel added by
    ''' ShowTaskResult becomes pac2.Controls(0).
    ''' </summary>
    Private Sub TaskOp2Selected()
        pa3.Visible = False
        pa4.Visible = True
        With _curtaskrow
            l4.Text = "Results for your " & .Item("Title") & " calculation are displayed below." & vbNewLine & "You can copy results to clipboard, restart the calculation, or go back to Common Calculations page."
            Select Case CInt(.Item("o2"))
                Case SelectionType.DateTime
                    _tasko2.SelectionType = SelectionType.DateTime
                    _tasko2.DateTime = CType(pac2.Controls(0), DatePanel).CurrentDate
                Case SelectionType.TimeInterval
                    _tasko2.SelectionType = SelectionType.TimeInterval
                    _tasko2.TimeInterval = CType(pac2.Controls(0), TIPanel).TimeInterval
            End Select
            pac2.Controls.Clear()
        End With
        ShowTaskResult()
    End Sub

    ''' <summary>
    ''' The operand types decide the result: date with date gives an interval, date with interval
    ''' gives a date, and interval with interval gives an interval; the task's op column then
    ''' chooses Add or Subtract.
    ''' </summary>
    Private Sub ShowTaskResult()
        Dim L As TIPanel
        Dim DP As DatePanel
        With _curtaskrow
            Select Case _tasko1.SelectionType
                Case SelectionType.DateTime
                    Select Case _tasko2.SelectionType
                        Case SelectionType.DateTime
                            L = New TIPanel
                            With L
                                .PanelType = PanelType.Result
                            End With
                            pac2.Controls.Add(L)
                            Select Case CInt(.Item("op"))
                                Case OperationType.Add
                                    ' For two dates, Add and Subtract give the same absolute
                                    ' difference in whole seconds, so input order does not matter;
                                    ' for example, 10:00 and 08:30 give DateDiff -5400, which
                                    ' becomes 5400 and then 01:30:00.
                                    L.TimeInterval = TimeSpan.FromSeconds(Math.Abs(DateDiff(DateInterval.Second, _tasko1.DateTime, _tasko2.DateTime)))
                                Case OperationType.Subtract
                                    L.TimeInterval = TimeSpan.FromSeconds(Math.Abs(DateDiff(DateInterval.Second, _tasko1.DateTime, _tasko2.DateTime)))
                            End Select
                            ' Writes to the log only when the CalculationLog setting is on; the
                            ' entry records the input labels, the input values and the result.
                            If My.Settings.CalculationLog = True Then
                                Log(_curtaskrow.Item("Title") & ": |[" & _curtaskrow.Item("Text1") & "] - [" & _curtaskrow.Item("Text2") & "]| => |[" & _tasko1.DateTime & "] - [" & _tasko2.DateTime & "]| = [" & L.TimeInterval.ToString & "]")
                            End If
                        Case SelectionType.TimeInterval
                            DP = New DatePanel
                            With DP
                                .PanelType = PanelType.Result
                            End With
                            pac2.Controls.Add(DP)
                            Select Case CInt(.Item("op"))
                                Case OperationType.Add
                                    ' The interval is added as total seconds; for example, 2 days
                                    ' 3 hours is 183600 seconds.
                                    DP.CurrentDate = _tasko1.DateTime.AddSeconds(_tasko2.TimeInterval.TotalSeconds)
                                    If My.Settings.CalculationLog = True Then
                                        Log(_curtaskrow.Item("Title") & ": [" & _curtaskrow.Item("Text1") & "] + [" & _curtaskrow.Item("Text2") & "] => [" & _tasko1.DateTime & "] + [" & _tasko2.TimeInterval.ToString & "] = [" & DP.CurrentDate & "]")
                                    End If
                                Case OperationType.Subtract
                                    DP.CurrentDate = _tasko1.DateTime.Subtract(_tasko2.TimeInterval)
                                    If My.Settings.CalculationLog = True Then
                                        Log(_curtaskrow.Item("Title") & ": [" & _curtaskrow.Item("Text1") & "] - [" & _curtaskrow.Item("Text2") & "] => [" & _tasko1.DateTime & "] - [" & _tasko2.TimeInterval.ToString & "] = [" & DP.CurrentDate & "]")
                                    End If
                            End Select
                    End Select
                Case SelectionType.TimeInterval
                    Select Case _tasko2.SelectionType
                        Case SelectionType.DateTime
                            DP = New DatePanel
                            With DP
                                .PanelType = PanelType.Result
                            End With
                            pac2.Controls.Add(DP)
                            Select Case CInt(.Item("op"))
                                Case OperationType.Add
                                    ' Here the date is the second operand, so it is the base, and
                                    ' Subtract below computes that date minus the first interval.
                                    DP.CurrentDate = _tasko2.DateTime.AddSeconds(_tasko1.TimeInterval.TotalSeconds)
                                    If My.Settings.CalculationLog = True Then
                                        Log(_curtaskrow.Item("Title") & ": [" & _curtaskrow.Item("Text1") & "] + [" & _curtaskrow.Item("Text2") & "] => [" & _tasko1.TimeInterval.ToString & "] + [" & _tasko2.DateTime & "] = [" & DP.CurrentDate & "]")
                                    End If
                                Case OperationType.Subtract
                                    DP.CurrentDate = _tasko2.DateTime.Subtract(_tasko1.TimeInterval)
                                    If My.Settings.CalculationLog = True Then
                                        Log(_curtaskrow.Item("Title") & ": [" & _curtaskrow.Item("Text1") & "] - [" & _curtaskrow.Item("Text2") & "] => [" & _tasko1.TimeInterval.ToString & "] - [" & _tasko2.DateTime & "] = [" & DP.CurrentDate & "]")
                                    End If
                            End Select
                        Case SelectionType.TimeInterval
                            Dim TIP As TIPanel = New TIPanel
                            With TIP
                                .PanelType = PanelType.Result
                            End With
                            pac2.Controls.Add(TIP)
                            Select Case CInt(.Item("op"))
                                Case OperationType.Add
                                    TIP.TimeInterval = _tasko1.TimeInterval.Add(_tasko2.TimeInterval)
                                    If My.Settings.CalculationLog = True Then
                                        Log(_curtaskrow.Item("Title") & ": [" & _curtaskrow.Item("Text1") & "] + [" & _curtaskrow.Item("Text2") & "] => [" & _tasko1.TimeInterval.ToString & "] + [" & _tasko2.TimeInterval.ToString & "] = [" & TIP.TimeInterval.ToString & "]")
                                    End If
                                Case OperationType.Subtract
                                    ' The result can be negative; for example, 01:00:00 minus
                                    ' 03:00:00 gives -02:00:00.
                                    TIP.TimeInterval = _tasko1.TimeInterval.Subtract(_tasko2.TimeInterval)
                                    If My.Settings.CalculationLog = True Then
                                        Log(_curtaskrow.Item("Title") & ": [" & _curtaskrow.Item("Text1") & "] - [" & _curtaskrow.Item("Text2") & "] => [" & _tasko1.TimeInterval.ToString & "] - [" & _tasko2.TimeInterval.ToString & "] = [" & TIP.TimeInterval.ToString & "]")
                                    End If
                            End Select
                    End Select
            End Select
            ' pac2 was cleared in TaskOp2Selected, so the result panel added above is the control
            ' that gets centered here.
            With pac2.Controls(0)
                .Left = (pac2.Width - .Width) / 2
                .Top = (pac2.Height - .Height) / 2
            End With
        End With
    End Sub

    ''' <summary>
    ''' Returns to the task list from any step: it hides all step panels and removes whatever input
    ''' or result panel pac2 holds.
    ''' </summary>
    Private Sub TaskCancel()
        pa1.Visible = True
        pa2.Visible = False
        pa3.Visible = False
        pa4.Visible = False
        pac1.Visible = True
        If pac2.Controls.Count > 0 Then pac2.Controls.Clear()
        pac2.Visible = False
    End Sub

    Private Sub TaskRestart()
        TaskCancel()
        ' Reads the ID from _curtaskrow, so this only works after DoStartTask has set that row;
        ' TaskCancel does not clear it.
        DoStartTask(_curtaskrow("ID"))
    End Sub

    Private Sub TaskGotoMain()
        TaskCancel()
    End Sub

    Private Sub TaskCopyResult()
        ' Copies the result panel's value as text: a date goes through Visual Basic's implicit
        ' Date-to-String conversion, and an interval uses TimeSpan.ToString; nothing happens when
        ' pac2 is empty.
        If pac2.Controls.Count > 0 Then
            If TypeOf pac2.Controls(0) Is DatePanel Then
                Windows.Forms.Clipboard.SetText(CType(pac2.Controls(0), DatePanel).CurrentDate)
            ElseIf TypeOf pac2.Controls(0) Is TIPanel Then
                Windows.Forms.Clipboard.SetText(CType(pac2.Controls(0), TIPanel).TimeInterval.ToString)
            End If
        End If
    End Sub

    Private Sub fMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Shows the message every time the form closes; e.Cancel is left unset, so the form still
        ' closes.
        Main.STM("This is a trail version of " & Application.ProductName & "! As such, it is very limited.", 10)
    End Sub
End Class
