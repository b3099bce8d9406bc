''' <summary>
''' Holds one TimeSpan and shows it in two ways. One set of fields splits it into weeks, days,
''' hours, minutes and seconds. The other shows it as total seconds, minutes, hours, days, weeks and
''' 365-day years. Every change, whether from a property, an edited field or a timer tick, writes
''' _ti and then calls SetTI. SetTI clamps the value when not loading, rewrites every field while
''' _silent is set and raises ValueChanged unless SilentEx is on. The play buttons run timer T to
''' step the value one second per tick. PanelType recolours the panel and drives a hover-and-click
''' cycle that ends in SelectionCompleted.
''' </summary>
Public Class TIPanel

    Sub New()

        InitializeComponent()
        ' Runs after InitializeComponent so the fields exist and show the default of one day.
        SetTI()

    End Sub
    ''' <summary>
    ''' The single source of truth for the value; every field is derived from it in SetTI.
    ''' </summary>
    Private _ti As TimeSpan = TimeSpan.FromDays(1)
    ''' <summary>
    ''' Set while SetTI writes the fields, so their ValueChanged handlers don't feed the value back
    ''' into _ti and recurse.
    ''' </summary>
    Private _silent As Boolean = False
    ''' <summary>
    ''' Set only while Checked is assigned from code, so CheckedChanged is raised for user clicks
    ''' alone.
    ''' </summary>
    Private _csilent As Boolean = False

    Private _paneltype As Main.PanelType = Main.PanelType.Normal
    Private _playdirection As Main.PlayDirection = Main.PlayDirection.None
    Private _text As String = ""
    ''' <summary>
    ''' When True, SetTI still updates the fields but raises no ValueChanged.
    ''' </summary>
    Private _silentex As Boolean = False

    Private Sub pName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pName.Click
        ' Clicking the title checks the box, which raises CheckedChanged through C_CheckedChanged.
        C.Checked = True
    End Sub
    Property SilentEx() As Boolean
        Get
            Return _silentex
        End Get
        Set(ByVal value As Boolean)
            _silentex = value
        End Set
    End Property
    Property TimeInterval() As TimeSpan
        Get
            Return _ti
        End Get
        Set(ByVal value As TimeSpan)
            _ti = value
            ' Refreshes the fields, clamps the value unless loading, and may raise ValueChanged.
            SetTI()
        End Set
    End Property
    Property Checked() As Boolean
        Get
            Return C.Checked
        End Get
        Set(ByVal value As Boolean)
            _csilent = True
            C.Checked = value
            _csilent = False
        End Set
    End Property


    Property Timer() As Boolean
        Get
            Return T.Enabled
        End Get
        Set(ByVal value As Boolean)
            T.Enabled = value
        End Set
    End Property
    ''' <summary>
    ''' While the title is empty, SetTI shows the total seconds in pName instead.
    ''' </summary>
    Property Title() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
            pName.Text = value
            ' Clearing the title puts the seconds label back right away; this call also raises
            ' ValueChanged unless SilentEx is set.
            If value = "" Then SetTI()
        End Set
    End Property


    Property PanelType() As Main.PanelType
        Get
            Return _paneltype
        End Get
        Set(ByVal value As Main.PanelType)
            _paneltype = value


            ' Each case sets cursor, gradient colours and TA, and all six turn TA off. Only
            ' Disabled turns off the whole control, and only Active shows the hand cursor that
            ' invites a click.
            Select Case value
                Case Main.PanelType.Normal
                    TA.Enabled = False
                    pName.Cursor = Cursors.Default
                    pName.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    pName.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    pTitle.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    pTitle.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    Panel.Style.BackColor1.Color = Color.FromArgb(227, 239, 255)
                    Panel.Style.BackColor2.Color = Color.FromArgb(175, 210, 255)
                    Enabled = True
                Case Main.PanelType.Active
                    pName.Cursor = Cursors.Hand
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pName.Style.BackColor2.Color = Color.Yellow
                    pTitle.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pTitle.Style.BackColor2.Color = Color.Yellow
                    Panel.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    Panel.Style.BackColor2.Color = Color.Yellow
                    Enabled = True
                Case Main.PanelType.Selected
                    pName.Cursor = Cursors.Default
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pName.Style.BackColor2.Color = Color.Yellow
                    pTitle.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    pTitle.Style.BackColor2.Color = Color.Yellow
                    Panel.Style.BackColor1.Color = Color.FromArgb(255, 255, 192)
                    Panel.Style.BackColor2.Color = Color.Yellow
                    Enabled = True
                Case Main.PanelType.Available
                    pName.Cursor = Cursors.Default
                    pName.Style.BackColor2.Color = Color.Khaki
                    pName.Style.BackColor1.Color = Color.White
                    pTitle.Style.BackColor2.Color = Color.Khaki
                    pTitle.Style.BackColor1.Color = Color.White
                    Panel.Style.BackColor2.Color = Color.Khaki
                    Panel.Style.BackColor1.Color = Color.White
                    TA.Enabled = False
                    Enabled = True
                Case Main.PanelType.Disabled
                    pName.Cursor = Cursors.Default
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.WhiteSmoke
                    pName.Style.BackColor2.Color = Color.Silver
                    pTitle.Style.BackColor1.Color = Color.WhiteSmoke
                    pTitle.Style.BackColor2.Color = Color.Silver
                    Panel.Style.BackColor1.Color = Color.WhiteSmoke
                    Panel.Style.BackColor2.Color = Color.Silver
                    Enabled = False
                Case Main.PanelType.Result
                    pName.Cursor = Cursors.Default
                    TA.Enabled = False
                    pName.Style.BackColor1.Color = Color.GreenYellow
                    pName.Style.BackColor2.Color = Color.LimeGreen
                    pTitle.Style.BackColor1.Color = Color.GreenYellow
                    pTitle.Style.BackColor2.Color = Color.LimeGreen
                    Panel.Style.BackColor1.Color = Color.GreenYellow
                    Panel.Style.BackColor2.Color = Color.LimeGreen
                    Enabled = True

            End Select

        End Set
    End Property

    Public Event CheckedChanged(ByVal aStatus As Boolean)
    Public Event SelectionCompleted(ByVal sender As Object)
    Public Event ValueChanged(ByVal sender As Object, ByVal newvalue As TimeSpan)


    Private Sub C_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C.CheckedChanged
        If Not _csilent Then RaiseEvent CheckedChanged(C.Checked)
    End Sub

    Private Sub SetTI()

        _silent = True

        If Not Main._loading Then
            ' Above 300 days, the whole days are cut to 300 and the time of day is kept, so
            ' 400.06:00:00 becomes 300.06:00:00.
            If _ti.TotalDays > 300 Then
                Main.STM("Trial version is limited to accept time intervals only in the following range: " _
                                & "0.12:00:00-300.23:59:59!", 5)
                _ti = TimeSpan.FromDays(300).Add(TimeSpan.FromDays(_ti.TotalDays - _ti.Days))
            End If
            ' Below 12 hours, hours become 12 and the minutes and seconds are kept, so 0.05:30:15
            ' becomes 0.12:30:15. Negative values also fall into this branch.
            If _ti.TotalHours < 12 Then
                Main.STM("Trial version is limited to accept time intervals only in the following range: " _
                                & "0.12:00:00-300.23:59:59!", 5)
                _ti = TimeSpan.FromHours(12).Add(TimeSpan.FromMinutes(_ti.Minutes)).Add(TimeSpan.FromSeconds(_ti.Seconds))
            End If
        End If

        ' With no title, a one-day value shows as 86400 sec.
        If _text = "" Then pName.Text = Format(_ti.TotalSeconds, "g") & " sec."
        nSeconds.Value = _ti.Seconds
        nMinutes.Value = _ti.Minutes
        nHours.Value = _ti.Hours
        ' For example, 17 days shows as 2 weeks and 3 days, and -17 days as -2 weeks and -3 days.
        ' Within 7 days either way the weeks field is 0.
        If Math.Abs(_ti.TotalDays) >= 7 Then
            ' Days and Mod both keep the sign of _ti, so the split of a negative value stays
            ' negative in both fields.
            nDays.Value = _ti.Days Mod 7
            nWeeks.Value = (_ti.Days - _ti.Days Mod 7) / 7

        Else
            nDays.Value = _ti.Days

            nWeeks.Value = 0
        End If
        ' The total fields hold fractional values such as 1.5 for 36 hours, unlike the whole-unit
        ' split fields above.
        ntSeconds.Value = _ti.TotalSeconds
        ntMinutes.Value = _ti.TotalMinutes
        ntHours.Value = _ti.TotalHours
        ntDays.Value = _ti.TotalDays

        ntWeeks.Value = _ti.TotalDays / 7
        ' Years are taken as 365 days, matching the reverse conversion in ntYears_ValueChanged.
        ntYears.Value = _ti.TotalDays / 365
        _silent = False
        If Not _silentex Then RaiseEvent ValueChanged(Me, _ti)
    End Sub

    Private Sub nSeconds_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nSeconds.ValueChanged
        If Not _silent Then
            ' Removes the old seconds part and adds the new one. With 1:02:03 and a new seconds
            ' field of 10, this gives 3723 - 3 + 10 = 3730 seconds, which is 1:02:10.
            _ti = TimeSpan.FromSeconds(_ti.TotalSeconds - _ti.Seconds).Add(TimeSpan.FromSeconds(Convert.ToDouble(nSeconds.Value)))
            SetTI()
        End If
    End Sub

    Private Sub nMinutes_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nMinutes.ValueChanged


        If Not _silent Then
            ' The same swap for the minutes part. A field value past 59 carries into hours on the
            ' next SetTI.
            _ti = TimeSpan.FromMinutes(_ti.TotalMinutes - _ti.Minutes).Add(TimeSpan.FromMinutes(Convert.ToDouble(nMinutes.Value)))
            SetTI()
        End If
    End Sub

    Private Sub nHours_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nHours.ValueChanged
        If Not _silent Then
            _ti = TimeSpan.FromHours(_ti.TotalHours - _ti.Hours).Add(TimeSpan.FromHours(Convert.ToDouble(nHours.Value)))
            SetTI()
        End If
    End Sub

    Private Sub nDays_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nDays.ValueChanged
        If Not _silent Then
            ' Rebuilds the value from the weeks field times 7, the fraction of a day in _ti and
            ' the days field. With 17.06:00:00, weeks 2 and days set to 5, this gives 14 + 0.25 +
            ' 5 = 19.25 days.
            _ti = TimeSpan.FromDays(Convert.ToDouble(nWeeks.Value * 7)).Add(TimeSpan.FromDays(_ti.TotalDays - _ti.Days).Add(TimeSpan.FromDays(Convert.ToDouble(nDays.Value))))
            SetTI()
        End If
    End Sub

    Private Sub ntSeconds_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntSeconds.ValueChanged
        If Not _silent Then

            ' Each total field replaces the whole value, so fractions in it become the smaller
            ' units.
            _ti = TimeSpan.FromSeconds(Convert.ToDouble(ntSeconds.Value))
            SetTI()
        End If
    End Sub

    Private Sub ntMinutes_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntMinutes.ValueChanged
        If Not _silent Then

            _ti = TimeSpan.FromMinutes(Convert.ToDouble(ntMinutes.Value))
            SetTI()
        End If
    End Sub

    Private Sub ntHours_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntHours.ValueChanged
        If Not _silent Then

            _ti = TimeSpan.FromHours(Convert.ToDouble(ntHours.Value))
            SetTI()
        End If
    End Sub

    Private Sub ntDays_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntDays.ValueChanged
        If Not _silent Then

            _ti = TimeSpan.FromDays(Convert.ToDouble(ntDays.Value))
            SetTI()
        End If
    End Sub

    Private Sub ntWeeks_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ntWeeks.ValueChanged
        If Not _silent Then

            ' One week is taken as 7 days.
            _ti = TimeSpan.FromDays(Convert.ToDouble(ntWeeks.Value * 7))
            SetTI()
        End If
    End Sub

    Private Sub T_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T.Tick
        ' With PlayDirection None the value is left alone, but SetTI still runs and raises
        ' ValueChanged.
        Select Case _playdirection
            Case Main.PlayDirection.Forward
                _ti = _ti.Add(TimeSpan.FromSeconds(1))
            Case Main.PlayDirection.Backward
                _ti = _ti.Subtract(TimeSpan.FromSeconds(1))
        End Select
        SetTI()
    End Sub

    Private Sub bPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPS.Click
        ' The forward button toggles between forward and stopped. Pressed while playing backward,
        ' it switches direction and resets the backward button's icon.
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

    Private Sub TA_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TA.Tick
        ' Makes pName blink by flipping between yellow and blue. pTitle and Panel are set to blue
        ' in both branches.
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
        ' A press on the title only counts while the panel is Active, that is, while the pointer
        ' is over it.
        If PanelType = Main.PanelType.Active Then
            PanelType = Main.PanelType.Selected
            RaiseEvent SelectionCompleted(Me)
        End If

    End Sub

    Private Sub pName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pName.MouseEnter
        ' Hovering turns an Available panel Active. Panels of any other type don't react.
        If PanelType = Main.PanelType.Available Then
            PanelType = Main.PanelType.Active
        End If
    End Sub

    Private Sub pName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pName.MouseLeave
        If PanelType = Main.PanelType.Active Then PanelType = Main.PanelType.Available
    End Sub

    Private Sub bPSb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPSb.Click
        ' Mirrors bPS_Click for the backward direction.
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

    Private Sub nWeeks_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nWeeks.ValueChanged
        If Not _silent Then
            ' Same rebuild as nDays_ValueChanged, so changing either split field keeps the other
            ' and the fraction of a day.
            _ti = TimeSpan.FromDays(Convert.ToDouble(nWeeks.Value * 7)).Add(TimeSpan.FromDays(_ti.TotalDays - _ti.Days).Add(TimeSpan.FromDays(Convert.ToDouble(nDays.Value))))
            SetTI()
        End If

    End Sub

    Private Sub ntYears_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ntYears.ValueChanged
        If Not _silent Then

            ' A year is taken as 365 days, so 1.5 years gives 547.5 days.
            _ti = TimeSpan.FromDays(Convert.ToDouble(ntYears.Value * 365))

            SetTI()
        End If

    End Sub

    Private Sub bCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCopy.Click
        ' Copies the value in the TimeSpan text form, such as 1.02:03:04.
        Clipboard.SetText(_ti.ToString)
    End Sub
End Class
