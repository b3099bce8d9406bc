Public Class DatePanel
    ''' <summary>
    ''' The value every control in the panel mirrors. Every change flows through SetDate, which
    ''' applies the year rules, refreshes the controls and raises ValueChanged.
    ''' </summary>
    Private _date As Date = Now
    ''' <summary>
    ''' Set while SetDate writes to UDE and MC. Their change handlers check it so programmatic
    ''' updates do not loop back into SetDate.
    ''' </summary>
    Private _silent As Boolean = False
    ''' <summary>
    ''' Set only while the Checked property writes C.Checked, so C_CheckedChanged raises no
    ''' CheckedChanged event for changes made from code.
    ''' </summary>
    Private _csilent As Boolean = False
    ''' <summary>
    ''' Holds the last value given to PanelType. The setter applies the matching colours, and the
    ''' mouse handlers compare against this value to move between Available, Active and Selected.
    ''' </summary>
    Private _paneltype As Main.PanelType = Main.PanelType.Normal
    ''' <summary>
    ''' Chooses what each T tick does: add a second (Forward), subtract one (Backward), or leave the
    ''' value unchanged (None). bPS_Click and bPSb_Click switch it.
    ''' </summary>
    Private _playdirection As Main.PlayDirection = Main.PlayDirection.None
    ''' <summary>
    ''' Holds the Title text. While it is empty, SetDate writes the formatted date into pName
    ''' instead.
    ''' </summary>
    Private _text As String = ""
    ''' <summary>
    ''' When true, SetDate still updates every control but does not raise ValueChanged.
    ''' </summary>
    Private _silentex As Boolean = False

#Region " Constructor "
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The moon phase table is shared through Main and loaded only when it is still empty, so
        ' later panels reuse it. Any load failure is swallowed, and SetDateDeatils then skips the
        ' moon picture in its own Try.
        Try
            If Main.vMoonPhases.Count = 0 Then
                Main.LoadMoonPhases()
            End If
        Catch
        End Try
        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region

#Region " Private Functions "

    Private Sub MC_DaySelected(ByVal sender As Object, ByVal e As Pabo.Calendar.DaySelectedEventArgs) Handles MC.DaySelected
        ' Ignored while SetDate itself is calling MC.SelectDate.
        If Not _silent Then
            Try
                ' Takes only the calendar day from the selection and keeps the current time of
                ' day. For example, picking 4 Jul 2010 while the value is 9 Mar 2010 14:07:09
                ' gives 4 Jul 2010 14:07:09. The Catch swallows failures such as an empty
                ' SelectedDates.
                _date = (New Date(MC.SelectedDates(0).Year, MC.SelectedDates(0).Month, MC.SelectedDates(0).Day)).AddHours(_date.Hour).AddMinutes(_date.Minute).AddSeconds(_date.Second)
                SetDate()
            Catch
            End Try
        End If
    End Sub

    Private Sub SetDate()
        ' Raised first so the UDE and MC writes below do not re-enter through their change
        ' handlers. It is lowered before the details and event step, which write no guarded
        ' control.
        _silent = True
        ' The year rules are skipped while Main._loading is set, so values set during loading are
        ' kept as given.
        If Not Main._loading Then
            ' Out-of-range years are clamped to the nearest bound, and day, month and time are
            ' kept. For example, 15 Jun 2025 10:00:00 becomes 15 Jun 2020 10:00:00. Both bound
            ' years are leap years, so 29 February keeps its day.
            If _date.Year < 1980 Then
                Main.STM("Trial version is limited to accept dates only within this range: 1.1.1980-31.12.2020!", 5)
                _date = (New Date(1980, _date.Month, _date.Day)).AddHours(_date.Hour).AddMinutes(_date.Minute).AddSeconds(_date.Second)
            ElseIf _date.Year > 2020 Then
                Main.STM("Trial version is limited to accept dates only within this range: 1.1.1980-31.12.2020!", 5)
                _date = (New Date(2020, _date.Month, _date.Day)).AddHours(_date.Hour).AddMinutes(_date.Minute).AddSeconds(_date.Second)
            End If
            ' This check runs on the year left after clamping, so it never sees 1980 or 2020. A
            ' listed year goes to 1980 rather than a neighbouring year: 3 Apr 1999 becomes 3 Apr
            ' 1980.
            Select Case _date.Year
                Case 1985, 1990, 1992, 1999, 2005, 2012
                    Main.STM("Trial version does not allow dates with the following years: 1985, 1990, 1992, 1999, 2005, 2012!", 5)
                    _date = (New Date(1980, _date.Month, _date.Day)).AddHours(_date.Hour).AddMinutes(_date.Minute).AddSeconds(_date.Second)
            End Select
        End If
        ' A non-empty Title owns the header. Without one the header shows the value as the year
        ' rules left it, for example "05 Mar 2010 14:07:09".
        If _text = "" Then
            pName.Text = Format(_date, "dd MMM yyyy HH:mm:ss")
        End If
        ' UDE, MC and AC are updated in turn so all three show the same value.
        UDE.DateTime = _date
        MC.SelectDate(_date)
        AC.Time = _date
        _silent = False
        ' Details are rebuilt on every change, including each timer tick. Listeners of
        ' ValueChanged see the refreshed DateInfo.
        SetDateDeatils()
        If Not _silentex Then
            RaiseEvent ValueChanged(Me, _date)
        End If
    End Sub

    Private Sub SetDateDeatils()
        Try
            ' The icon file is chosen from the phase's ImageIndex under Graphics\Moon next to the
            ' executable. If the file is missing, the Catch leaves the previous picture and
            ' tooltip in place.
            Dim vmi As Main.MoonInfo = Main.GetMoonInfo(_date)
            ' The old bitmap is kept and disposed only after the new one is assigned, so pMoon
            ' never shows a disposed image. The Icon is disposed by Using once its bitmap copy is
            ' made.
            Dim oldImage As Image = pMoon.Image
            Using moonIcon As New Icon(Application.StartupPath & "\Graphics\Moon\" & vmi.ImageIndex & ".ico")
                pMoon.Image = moonIcon.ToBitmap
            End Using
            If oldImage IsNot Nothing Then oldImage.Dispose()

            STip.SetSuperTooltip(pMoon, New DevComponents.DotNetBar.SuperTooltipInfo(vmi.Phase.Name, "", _
                vmi.Phase.Description, Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007Top))

        Catch
        End Try

        Dim di As New DateInfo(_date)
        ' The property grid keeps this DateInfo object, and the public DateInfo property reads it
        ' back from there. So that property reflects the last value SetDate processed, or Nothing
        ' before the first call.
        PG.SelectedObject = di
        ' The text box is rebuilt from scratch each time: this first line replaces the old text
        ' and the rest append.
        TInfo.Text = "Workday: " & di.IsWorkDay.ToString & vbNewLine
        TInfo.Text &= "Leap Year: " & di.IsLeapYear.ToString & vbNewLine
        TInfo.Text &= "Day of Year: " & di.DayInYear & vbNewLine
        TInfo.Text &= "Day of week: " & di.WeekDay & vbNewLine
        TInfo.Text &= "Day of week in month: " & di.DayOfWeekInMonth & vbNewLine
        TInfo.Text &= "Day of week in month: " & di.WeekDayInMonth & vbNewLine
        TInfo.Text &= "Day of week in year: " & di.WeekDayInYear & vbNewLine
        TInfo.Text &= "Week of month: " & di.WeekInMonth & vbNewLine
        TInfo.Text &= "Week of year: " & di.WeekInYear & vbNewLine
        TInfo.Text &= "Julian Date: " & di.JulianDate & vbNewLine
        TInfo.Text &= "Julian Day: " & di.JulianDay & vbNewLine
    End Sub

    Private Sub UDE_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UDE.ValueChanged
        ' Ignored while SetDate writes UDE.DateTime; otherwise the typed value, with its time,
        ' replaces the stored value.
        If Not _silent Then
            _date = UDE.DateTime
            SetDate()
        End If
    End Sub

    Private Sub bNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNow.Click
        Dim tempdate As Date = Now
        ' Now keeps the chosen day and takes the clock's current time, while bToday below keeps
        ' the time and takes today's date. For example, a value of 1 Feb 2010 08:00:00 at 15:30:12
        ' becomes 1 Feb 2010 15:30:12.
        _date = (New Date(_date.Year, _date.Month, _date.Day)).AddHours(tempdate.Hour).AddMinutes(tempdate.Minute).AddSeconds(tempdate.Second)
        SetDate()
    End Sub

    Private Sub bToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bToday.Click
        Dim tempdate As Date = Now
        _date = (New Date(tempdate.Year, tempdate.Month, tempdate.Day)).AddHours(_date.Hour).AddMinutes(_date.Minute).AddSeconds(_date.Second)
        SetDate()
    End Sub

#End Region

#Region " Public Declarations "
    Public Property SilentEx() As Boolean
        Get
            Return _silentex
        End Get
        Set(ByVal Value As Boolean)
            _silentex = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter runs SetDate, so a value set from code also goes through the year rules (unless
    ''' Main._loading is set) and raises ValueChanged unless SilentEx is set.
    ''' </summary>
    Public Property CurrentDate() As Date
        Get
            Return _date
        End Get
        Set(ByVal Value As Date)
            _date = Value
            SetDate()
        End Set
    End Property

    Public Property [Checked]() As Boolean
        Get
            Return C.Checked
        End Get
        Set(ByVal Value As Boolean)
            ' Brackets the write so C_CheckedChanged stays quiet. User clicks, and pName_Click,
            ' still raise CheckedChanged.
            _csilent = True
            C.Checked = Value
            _csilent = False
        End Set
    End Property

    ''' <summary>
    ''' Wraps T.Enabled directly. Enabling it while _playdirection is None makes each tick re-run
    ''' SetDate without moving the value.
    ''' </summary>
    Public Property Timer() As Boolean
        Get
            Return T.Enabled
        End Get
        Set(ByVal Value As Boolean)
            T.Enabled = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return _text
        End Get
        Set(ByVal Value As String)
            _text = Value
            ' A non-empty title replaces the date header at once. Clearing it calls SetDate to put
            ' the date text back, which also raises ValueChanged unless SilentEx is set.
            pName.Text = Value
            If Value = "" Then
                SetDate()
            End If
        End Set
    End Property

    Public Property PanelType() As Main.PanelType
        Get
            Return _paneltype
        End Get
        Set(ByVal Value As Main.PanelType)
            ' Stored before the colours are applied, so the mouse handlers that read PanelType see
            ' the new state. Every branch below turns TA off, and only Disabled turns the whole
            ' panel off.
            _paneltype = Value

            Select Case Value
                Case Main.PanelType.Normal
                    TA.Enabled = False
                    pName.Cursor = Cursors.Default
                    pName.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    pName.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    PanelU.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    PanelU.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    PanelB.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    PanelB.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    pTitle.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    pTitle.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    Panel.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    Panel.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    Me.Enabled = True
                Case Main.PanelType.Active
                    ' Only Active shows the hand cursor, which marks the header as clickable for
                    ' selection in pName_MouseDown.
                    pName.Cursor = Cursors.Hand
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pName.Style.BackColor2.Color = Color.Yellow
                    PanelU.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    PanelU.Style.BackColor2.Color = Color.Yellow
                    PanelB.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    PanelB.Style.BackColor2.Color = Color.Yellow
                    pTitle.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pTitle.Style.BackColor2.Color = Color.Yellow
                    Panel.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    Panel.Style.BackColor2.Color = Color.Yellow
                    Me.Enabled = True
                Case Main.PanelType.Selected
                    pName.Cursor = Cursors.Default
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pName.Style.BackColor2.Color = Color.Yellow
                    PanelU.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    PanelU.Style.BackColor2.Color = Color.Yellow
                    PanelB.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    PanelB.Style.BackColor2.Color = Color.Yellow
                    pTitle.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pTitle.Style.BackColor2.Color = Color.Yellow
                    Panel.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    Panel.Style.BackColor2.Color = Color.Yellow
                    Me.Enabled = True
                Case Main.PanelType.Available
                    pName.Cursor = Cursors.Default
                    pName.Style.BackColor2.Color = Color.Khaki
                    pName.Style.BackColor1.Color = Color.White
                    PanelU.Style.BackColor2.Color = Color.Khaki
                    PanelU.Style.BackColor1.Color = Color.White
                    PanelB.Style.BackColor2.Color = Color.Khaki
                    PanelB.Style.BackColor1.Color = Color.White
                    pTitle.Style.BackColor2.Color = Color.Khaki
                    pTitle.Style.BackColor1.Color = Color.White
                    Panel.Style.BackColor2.Color = Color.Khaki
                    Panel.Style.BackColor1.Color = Color.White
                    TA.Enabled = False
                    Me.Enabled = True
                Case Main.PanelType.Disabled
                    pName.Cursor = Cursors.Default
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.WhiteSmoke
                    pName.Style.BackColor2.Color = Color.Silver
                    PanelU.Style.BackColor1.Color = Color.WhiteSmoke
                    PanelU.Style.BackColor2.Color = Color.Silver
                    PanelB.Style.BackColor1.Color = Color.WhiteSmoke
                    PanelB.Style.BackColor2.Color = Color.Silver
                    pTitle.Style.BackColor1.Color = Color.WhiteSmoke
                    pTitle.Style.BackColor2.Color = Color.Silver
                    Panel.Style.BackColor1.Color = Color.WhiteSmoke
                    Panel.Style.BackColor2.Color = Color.Silver
                    Me.Enabled = False
                Case Main.PanelType.Result
                    pName.Cursor = Cursors.Default
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.GreenYellow
                    pName.Style.BackColor2.Color = Color.LimeGreen
                    PanelU.Style.BackColor1.Color = Color.GreenYellow
                    PanelU.Style.BackColor2.Color = Color.LimeGreen
                    PanelB.Style.BackColor1.Color = Color.GreenYellow
                    PanelB.Style.BackColor2.Color = Color.LimeGreen
                    pTitle.Style.BackColor1.Color = Color.GreenYellow
                    pTitle.Style.BackColor2.Color = Color.LimeGreen
                    Panel.Style.BackColor1.Color = Color.GreenYellow
                    Panel.Style.BackColor2.Color = Color.LimeGreen
                    Me.Enabled = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Casts whatever SetDateDeatils last put into PG.
    ''' </summary>
    Public ReadOnly Property DateInfo() As Date_and_Time_Calculator.DateInfo
        Get
            Return CType(PG.SelectedObject, DateInfo)
        End Get
    End Property
#End Region

    Public Event CheckedChanged(ByVal aStatus As Boolean)
    Public Event SelectionCompleted(ByVal sender As Object)
    Public Event ValueChanged(ByVal sender As Object, ByVal newvalue As Date)

    Private Sub bNav_PopupOpen(ByVal sender As Object, ByVal e As System.EventArgs) Handles bNavBack1.PopupOpen, bNavBack2.PopupOpen, bNavBack3.PopupOpen, bNavNext1.PopupOpen, bNavNext2.PopupOpen, bNavNext3.PopupOpen
        ' Called for all six navigation buttons; the button's Name decides the step size. The
        ' handlers from the last popup are removed before the list is cleared, so each entry is
        ' wired to DateNavButtonClick only once.
        Dim bi As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)
        Dim i As Integer
        For i = 0 To bi.SubItems.Count - 1
            Try
                RemoveHandler CType(bi.SubItems(i), DevComponents.DotNetBar.ButtonItem).Click, AddressOf DateNavButtonClick
            Catch
            End Try
        Next
        bi.SubItems.Clear()
        Select Case bi.Name
            Case "bNavBack1"
                ' Offers the seven dates 1 to 7 days before the current value, keeping its time of
                ' day. Each entry is named after its button and index, for example "bNavBack1_3".
                For i = 1 To 7
                    Dim dt As Date = _date.Subtract(TimeSpan.FromDays(i))
                    Dim nbi As New DevComponents.DotNetBar.ButtonItem(bi.Name & "_" & i, dt)
                    nbi.Text = Format(dt, My.Settings.LongDateFormat)
                    nbi.Tag = dt
                    AddHandler nbi.Click, AddressOf DateNavButtonClick
                    bi.SubItems.Add(nbi)
                Next
            Case "bNavBack2"
                For i = 1 To 7
                    ' The steps are fixed 30-day blocks, not calendar months: from 10 Mar 2010 the
                    ' entries are 8 Feb, 9 Jan, 10 Dec 2009 and so on.
                    Dim dt As Date = _date.Subtract(TimeSpan.FromDays(i * 30))
                    Dim nbi As New DevComponents.DotNetBar.ButtonItem(bi.Name & "_" & i, dt)
                    nbi.Text = Format(dt, My.Settings.LongDateFormat)
                    nbi.Tag = dt
                    AddHandler nbi.Click, AddressOf DateNavButtonClick
                    bi.SubItems.Add(nbi)
                Next
            Case "bNavBack3"
                For i = 1 To 7
                    ' The steps are fixed 365-day blocks, so a leap day in between shifts the day:
                    ' 1 Mar 2012 minus 365 days is 2 Mar 2011.
                    Dim dt As Date = _date.Subtract(TimeSpan.FromDays(i * 365))
                    Dim nbi As New DevComponents.DotNetBar.ButtonItem(bi.Name & "_" & i, dt)
                    nbi.Text = Format(dt, My.Settings.LongDateFormat)
                    nbi.Tag = dt
                    AddHandler nbi.Click, AddressOf DateNavButtonClick
                    bi.SubItems.Add(nbi)
                Next
            Case "bNavNext1"
                For i = 1 To 7
                    Dim dt As Date = _date.Add(TimeSpan.FromDays(i))
                    Dim nbi As New DevComponents.DotNetBar.ButtonItem(bi.Name & "_" & i, dt)
                    nbi.Text = Format(dt, My.Settings.LongDateFormat)
                    nbi.Tag = dt
                    AddHandler nbi.Click, AddressOf DateNavButtonClick
                    bi.SubItems.Add(nbi)
                Next
            Case "bNavNext2"
                For i = 1 To 7
                    Dim dt As Date = _date.Add(TimeSpan.FromDays(i * 30))
                    Dim nbi As New DevComponents.DotNetBar.ButtonItem(bi.Name & "_" & i, dt)
                    nbi.Text = Format(dt, My.Settings.LongDateFormat)
                    nbi.Tag = dt
                    AddHandler nbi.Click, AddressOf DateNavButtonClick
                    bi.SubItems.Add(nbi)
                Next
            Case "bNavNext3"
                For i = 1 To 7
                    Dim dt As Date = _date.Add(TimeSpan.FromDays(i * 365))
                    Dim nbi As New DevComponents.DotNetBar.ButtonItem(bi.Name & "_" & i, dt)
                    nbi.Text = Format(dt, My.Settings.LongDateFormat)
                    nbi.Tag = dt
                    AddHandler nbi.Click, AddressOf DateNavButtonClick
                    bi.SubItems.Add(nbi)
                Next
        End Select
    End Sub

    Private Sub DateNavButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The Tag holds the full date, time included, computed when the popup opened. Choosing an
        ' entry jumps straight to it and runs it through SetDate.
        _date = CType(CType(sender, DevComponents.DotNetBar.ButtonItem).Tag, Date)
        SetDate()
    End Sub

    Private Sub C_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C.CheckedChanged
        If Not _csilent Then
            ' Reached for user clicks and pName_Click, but not for writes through the Checked
            ' property.
            RaiseEvent CheckedChanged(C.Checked)
        End If
    End Sub

    Private Sub T_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T.Tick
        Select Case _playdirection
            Case Main.PlayDirection.Forward
                ' Each tick moves one second. If the date reaches a rule limit, SetDate changes it
                ' at once; for example, playing past 31 Dec 2020 23:59:59 goes back to the start
                ' of 1 Jan 2020.
                _date = _date.AddSeconds(1)
            Case Main.PlayDirection.Backward
                _date = _date.Subtract(TimeSpan.FromSeconds(1))
        End Select
        SetDate()
    End Sub

    Private Sub bPS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bPS.Click
        ' Forward toggles between running and stopped. Pressing it during backward play switches
        ' direction and resets the backward button's image, and the timer stays on.
        Select Case _playdirection
            Case Main.PlayDirection.None
                Timer = True
                _playdirection = Main.PlayDirection.Forward
                bPS.Image = My.Resources.Graphics.button_pause16
            Case Main.PlayDirection.Forward
                Timer = False
                _playdirection = Main.PlayDirection.None
                bPS.Image = My.Resources.Graphics.button_play16
            Case Main.PlayDirection.Backward
                Timer = True
                _playdirection = Main.PlayDirection.Forward
                bPS.Image = My.Resources.Graphics.button_pause16
                bPSb.Image = My.Resources.Graphics.button_playback16
        End Select
    End Sub

    Private Sub pName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pName.Click
        ' Programmatic but unguarded, so it raises CheckedChanged just like a click on the box.
        C.Checked = True
    End Sub

    Private Sub bNav_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bNavBack1.Click, bNavBack2.Click, bNavBack3.Click, bNavNext1.Click, bNavNext2.Click, bNavNext3.Click
        Dim bi As DevComponents.DotNetBar.ButtonItem = CType(sender, DevComponents.DotNetBar.ButtonItem)
        ' Direct clicks use the same steps as the popup lists (1, 30 or 365 days). The result
        ' still passes through SetDate's year rules.
        Select Case bi.Name
            Case "bNavBack1"
                _date = _date.Subtract(TimeSpan.FromDays(1))
            Case "bNavBack2"
                _date = _date.Subtract(TimeSpan.FromDays(30))
            Case "bNavBack3"
                _date = _date.Subtract(TimeSpan.FromDays(365))
            Case "bNavNext1"
                _date = _date.Add(TimeSpan.FromDays(1))
            Case "bNavNext2"
                _date = _date.Add(TimeSpan.FromDays(30))
            Case "bNavNext3"
                _date = _date.Add(TimeSpan.FromDays(365))
        End Select
        SetDate()
    End Sub

    Private Sub TA_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TA.Tick
        ' Flashes the header: the colour is toggled each tick by checking whether pName currently
        ' ends in yellow. pTitle and Panel are set to the blue gradient in both branches.
        If pName.Style.BackColor2.Color = Color.Yellow Then
            pName.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
            pName.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
            pTitle.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
            pTitle.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
            Panel.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
            Panel.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
        Else
            pName.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
            pName.Style.BackColor2.Color = Color.Yellow
            pTitle.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
            pTitle.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
            Panel.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
            Panel.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
        End If
    End Sub

    Private Sub pName_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pName.MouseDown
        ' Selecting needs the Active state, which is reached only by hovering over a panel that is
        ' Available. Selected is then kept when the pointer leaves, since MouseLeave resets only
        ' Active.
        If PanelType = Main.PanelType.Active Then
            PanelType = Main.PanelType.Selected
            RaiseEvent SelectionCompleted(Me)
        End If
    End Sub

    Private Sub pName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pName.MouseEnter
        ' Hover highlighting applies only to Available panels; Normal, Selected, Disabled and
        ' Result panels keep their colours.
        If PanelType = Main.PanelType.Available Then
            PanelType = Main.PanelType.Active
        End If
    End Sub

    Private Sub pName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pName.MouseLeave
        If PanelType = Main.PanelType.Active Then
            PanelType = Main.PanelType.Available
        End If
    End Sub

    Private Sub bPSb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bPSb.Click
        ' Mirrors bPS_Click for backward play, with the roles of the two buttons swapped.
        Select Case _playdirection
            Case Main.PlayDirection.None
                Timer = True
                _playdirection = Main.PlayDirection.Backward
                bPSb.Image = My.Resources.Graphics.button_pause16
            Case Main.PlayDirection.Backward
                Timer = False
                _playdirection = Main.PlayDirection.None
                bPSb.Image = My.Resources.Graphics.button_playback16
            Case Main.PlayDirection.Forward
                Timer = True
                _playdirection = Main.PlayDirection.Backward
                bPSb.Image = My.Resources.Graphics.button_pause16
                bPS.Image = My.Resources.Graphics.button_play16
        End Select
    End Sub

    Private Sub bCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCopy.Click
        ' CStr formats the value with the current culture's date and time format, not with the "dd
        ' MMM yyyy HH:mm:ss" pattern of the header.
        Clipboard.SetText(CStr(_date))
    End Sub

End Class
