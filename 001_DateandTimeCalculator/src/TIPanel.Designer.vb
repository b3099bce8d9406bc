<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TIPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TIPanel))
        Me.Panel = New DevComponents.DotNetBar.PanelEx
        Me.ntYears = New System.Windows.Forms.NumericUpDown
        Me.nWeeks = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.ntWeeks = New System.Windows.Forms.NumericUpDown
        Me.ntHours = New System.Windows.Forms.NumericUpDown
        Me.ntMinutes = New System.Windows.Forms.NumericUpDown
        Me.ntDays = New System.Windows.Forms.NumericUpDown
        Me.ntSeconds = New System.Windows.Forms.NumericUpDown
        Me.pName = New DevComponents.DotNetBar.PanelEx
        Me.bCopy = New DevComponents.DotNetBar.ButtonX
        Me.bPSb = New DevComponents.DotNetBar.ButtonX
        Me.bPS = New DevComponents.DotNetBar.ButtonX
        Me.C = New System.Windows.Forms.RadioButton
        Me.nMinutes = New System.Windows.Forms.NumericUpDown
        Me.nSeconds = New System.Windows.Forms.NumericUpDown
        Me.nDays = New System.Windows.Forms.NumericUpDown
        Me.nHours = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pTitle = New DevComponents.DotNetBar.PanelEx
        Me.T = New System.Windows.Forms.Timer(Me.components)
        Me.TA = New System.Windows.Forms.Timer(Me.components)
        Me.STip = New DevComponents.DotNetBar.SuperTooltip
        Me.Panel.SuspendLayout()
        CType(Me.ntYears, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nWeeks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ntWeeks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ntHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ntMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ntDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ntSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pName.SuspendLayout()
        CType(Me.nMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Panel.Controls.Add(Me.ntYears)
        Me.Panel.Controls.Add(Me.nWeeks)
        Me.Panel.Controls.Add(Me.Label5)
        Me.Panel.Controls.Add(Me.ntWeeks)
        Me.Panel.Controls.Add(Me.ntHours)
        Me.Panel.Controls.Add(Me.ntMinutes)
        Me.Panel.Controls.Add(Me.ntDays)
        Me.Panel.Controls.Add(Me.ntSeconds)
        Me.Panel.Controls.Add(Me.pName)
        Me.Panel.Controls.Add(Me.nMinutes)
        Me.Panel.Controls.Add(Me.nSeconds)
        Me.Panel.Controls.Add(Me.nDays)
        Me.Panel.Controls.Add(Me.nHours)
        Me.Panel.Controls.Add(Me.Label4)
        Me.Panel.Controls.Add(Me.Label3)
        Me.Panel.Controls.Add(Me.Label2)
        Me.Panel.Controls.Add(Me.Label1)
        Me.Panel.Controls.Add(Me.Label9)
        Me.Panel.Controls.Add(Me.pTitle)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(193, 187)
        Me.Panel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Panel.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Panel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel.Style.GradientAngle = 90
        Me.Panel.TabIndex = 6
        '
        'ntYears
        '
        Me.ntYears.DecimalPlaces = 6
        Me.ntYears.Location = New System.Drawing.Point(46, 158)
        Me.ntYears.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.ntYears.Minimum = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        Me.ntYears.Name = "ntYears"
        Me.ntYears.Size = New System.Drawing.Size(142, 20)
        Me.STip.SetSuperTooltip(Me.ntYears, New DevComponents.DotNetBar.SuperTooltipInfo("Total Years", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ntYears.TabIndex = 24
        '
        'nWeeks
        '
        Me.nWeeks.Location = New System.Drawing.Point(46, 136)
        Me.nWeeks.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.nWeeks.Minimum = New Decimal(New Integer() {1000000000, 0, 0, -2147483648})
        Me.nWeeks.Name = "nWeeks"
        Me.nWeeks.Size = New System.Drawing.Size(40, 20)
        Me.STip.SetSuperTooltip(Me.nWeeks, New DevComponents.DotNetBar.SuperTooltipInfo("Weeks", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.nWeeks.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Years:"
        '
        'ntWeeks
        '
        Me.ntWeeks.DecimalPlaces = 6
        Me.ntWeeks.Location = New System.Drawing.Point(92, 136)
        Me.ntWeeks.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ntWeeks.Minimum = New Decimal(New Integer() {100000000, 0, 0, -2147483648})
        Me.ntWeeks.Name = "ntWeeks"
        Me.ntWeeks.Size = New System.Drawing.Size(96, 20)
        Me.STip.SetSuperTooltip(Me.ntWeeks, New DevComponents.DotNetBar.SuperTooltipInfo("Total Weeks", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ntWeeks.TabIndex = 14
        '
        'ntHours
        '
        Me.ntHours.DecimalPlaces = 4
        Me.ntHours.Location = New System.Drawing.Point(92, 92)
        Me.ntHours.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.ntHours.Minimum = New Decimal(New Integer() {10000000, 0, 0, -2147483648})
        Me.ntHours.Name = "ntHours"
        Me.ntHours.Size = New System.Drawing.Size(96, 20)
        Me.STip.SetSuperTooltip(Me.ntHours, New DevComponents.DotNetBar.SuperTooltipInfo("Total Hours", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ntHours.TabIndex = 13
        '
        'ntMinutes
        '
        Me.ntMinutes.DecimalPlaces = 3
        Me.ntMinutes.Location = New System.Drawing.Point(92, 70)
        Me.ntMinutes.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ntMinutes.Minimum = New Decimal(New Integer() {100000000, 0, 0, -2147483648})
        Me.ntMinutes.Name = "ntMinutes"
        Me.ntMinutes.Size = New System.Drawing.Size(96, 20)
        Me.STip.SetSuperTooltip(Me.ntMinutes, New DevComponents.DotNetBar.SuperTooltipInfo("Total Minutes", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ntMinutes.TabIndex = 12
        '
        'ntDays
        '
        Me.ntDays.DecimalPlaces = 5
        Me.ntDays.Location = New System.Drawing.Point(92, 114)
        Me.ntDays.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.ntDays.Minimum = New Decimal(New Integer() {100000000, 0, 0, -2147483648})
        Me.ntDays.Name = "ntDays"
        Me.ntDays.Size = New System.Drawing.Size(96, 20)
        Me.STip.SetSuperTooltip(Me.ntDays, New DevComponents.DotNetBar.SuperTooltipInfo("Total Days", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ntDays.TabIndex = 11
        '
        'ntSeconds
        '
        Me.ntSeconds.Location = New System.Drawing.Point(92, 48)
        Me.ntSeconds.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.ntSeconds.Minimum = New Decimal(New Integer() {1215752192, 23, 0, -2147483648})
        Me.ntSeconds.Name = "ntSeconds"
        Me.ntSeconds.Size = New System.Drawing.Size(96, 20)
        Me.STip.SetSuperTooltip(Me.ntSeconds, New DevComponents.DotNetBar.SuperTooltipInfo("Total Seconds", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.ntSeconds.TabIndex = 10
        '
        'pName
        '
        Me.pName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pName.CanvasColor = System.Drawing.SystemColors.Control
        Me.pName.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pName.Controls.Add(Me.bCopy)
        Me.pName.Controls.Add(Me.bPSb)
        Me.pName.Controls.Add(Me.bPS)
        Me.pName.Controls.Add(Me.C)
        Me.pName.Location = New System.Drawing.Point(6, 6)
        Me.pName.Name = "pName"
        Me.pName.Size = New System.Drawing.Size(181, 36)
        Me.pName.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pName.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pName.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pName.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pName.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pName.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pName.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pName.Style.GradientAngle = 90
        Me.pName.Style.MarginLeft = 5
        Me.pName.TabIndex = 9
        Me.pName.Text = "100 Seconds"
        '
        'bCopy
        '
        Me.bCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bCopy.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bCopy.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.bCopy.Image = CType(resources.GetObject("bCopy.Image"), System.Drawing.Image)
        Me.bCopy.Location = New System.Drawing.Point(101, 8)
        Me.bCopy.Name = "bCopy"
        Me.bCopy.Size = New System.Drawing.Size(21, 21)
        Me.STip.SetSuperTooltip(Me.bCopy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy time interval to clipboard.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.bCopy.TabIndex = 11
        '
        'bPSb
        '
        Me.bPSb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bPSb.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bPSb.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.bPSb.Image = CType(resources.GetObject("bPSb.Image"), System.Drawing.Image)
        Me.bPSb.Location = New System.Drawing.Point(127, 8)
        Me.bPSb.Name = "bPSb"
        Me.bPSb.Size = New System.Drawing.Size(21, 21)
        Me.STip.SetSuperTooltip(Me.bPSb, New DevComponents.DotNetBar.SuperTooltipInfo("Play Backwards", "", "Dicrease time interval by one second every second.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.bPSb.TabIndex = 10
        '
        'bPS
        '
        Me.bPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bPS.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bPS.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.bPS.Image = My.Resources.Graphics.button_play16
        Me.bPS.Location = New System.Drawing.Point(153, 8)
        Me.bPS.Name = "bPS"
        Me.bPS.Size = New System.Drawing.Size(21, 21)
        Me.STip.SetSuperTooltip(Me.bPS, New DevComponents.DotNetBar.SuperTooltipInfo("Play Forwards", "", "Increase time interval by one second every second.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.bPS.TabIndex = 9
        '
        'C
        '
        Me.C.Location = New System.Drawing.Point(8, 7)
        Me.C.Name = "C"
        Me.C.Size = New System.Drawing.Size(24, 24)
        Me.C.TabIndex = 8
        Me.C.TabStop = True
        Me.C.UseVisualStyleBackColor = True
        Me.C.Visible = False
        '
        'nMinutes
        '
        Me.nMinutes.Location = New System.Drawing.Point(46, 70)
        Me.nMinutes.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nMinutes.Minimum = New Decimal(New Integer() {59, 0, 0, -2147483648})
        Me.nMinutes.Name = "nMinutes"
        Me.nMinutes.Size = New System.Drawing.Size(40, 20)
        Me.STip.SetSuperTooltip(Me.nMinutes, New DevComponents.DotNetBar.SuperTooltipInfo("Minutes", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.nMinutes.TabIndex = 7
        '
        'nSeconds
        '
        Me.nSeconds.Location = New System.Drawing.Point(46, 48)
        Me.nSeconds.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nSeconds.Minimum = New Decimal(New Integer() {59, 0, 0, -2147483648})
        Me.nSeconds.Name = "nSeconds"
        Me.nSeconds.Size = New System.Drawing.Size(40, 20)
        Me.STip.SetSuperTooltip(Me.nSeconds, New DevComponents.DotNetBar.SuperTooltipInfo("Seconds", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.nSeconds.TabIndex = 6
        '
        'nDays
        '
        Me.nDays.Location = New System.Drawing.Point(46, 114)
        Me.nDays.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        Me.nDays.Minimum = New Decimal(New Integer() {6, 0, 0, -2147483648})
        Me.nDays.Name = "nDays"
        Me.nDays.Size = New System.Drawing.Size(40, 20)
        Me.STip.SetSuperTooltip(Me.nDays, New DevComponents.DotNetBar.SuperTooltipInfo("Days", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.nDays.TabIndex = 5
        '
        'nHours
        '
        Me.nHours.Location = New System.Drawing.Point(46, 92)
        Me.nHours.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nHours.Minimum = New Decimal(New Integer() {23, 0, 0, -2147483648})
        Me.nHours.Name = "nHours"
        Me.nHours.Size = New System.Drawing.Size(40, 20)
        Me.STip.SetSuperTooltip(Me.nHours, New DevComponents.DotNetBar.SuperTooltipInfo("Hours", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.nHours.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Days:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Hours:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Min-s:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sec-s:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(5, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Weeks:"
        '
        'pTitle
        '
        Me.pTitle.CanvasColor = System.Drawing.SystemColors.Control
        Me.pTitle.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pTitle.Location = New System.Drawing.Point(6, 6)
        Me.pTitle.Name = "pTitle"
        Me.pTitle.Size = New System.Drawing.Size(36, 36)
        Me.pTitle.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pTitle.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pTitle.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pTitle.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pTitle.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pTitle.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pTitle.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pTitle.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pTitle.Style.GradientAngle = 90
        Me.pTitle.TabIndex = 20
        Me.pTitle.Text = "N"
        Me.pTitle.Visible = False
        '
        'T
        '
        Me.T.Interval = 1000
        '
        'TA
        '
        Me.TA.Interval = 500
        '
        'STip
        '
        Me.STip.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.STip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.STip.PositionBelowControl = False
        '
        'TIPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel)
        Me.Name = "TIPanel"
        Me.Size = New System.Drawing.Size(193, 187)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        CType(Me.ntYears, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nWeeks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ntWeeks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ntHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ntMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ntDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ntSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pName.ResumeLayout(False)
        CType(Me.nMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents nMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents nDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents nHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pName As DevComponents.DotNetBar.PanelEx
    Friend WithEvents C As System.Windows.Forms.RadioButton
    Friend WithEvents ntHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents ntMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents ntDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents ntSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ntWeeks As System.Windows.Forms.NumericUpDown
    Friend WithEvents bPS As DevComponents.DotNetBar.ButtonX
    Friend WithEvents T As System.Windows.Forms.Timer
    Friend WithEvents pTitle As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TA As System.Windows.Forms.Timer
    Friend WithEvents bPSb As DevComponents.DotNetBar.ButtonX
    Friend WithEvents nWeeks As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ntYears As System.Windows.Forms.NumericUpDown
    Friend WithEvents bCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents STip As DevComponents.DotNetBar.SuperTooltip

End Class
