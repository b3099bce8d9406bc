<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatePanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DatePanel))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PanelB = New DevComponents.DotNetBar.PanelEx
        Me.TInfo = New System.Windows.Forms.TextBox
        Me.PG = New System.Windows.Forms.PropertyGrid
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.pMoon = New System.Windows.Forms.PictureBox
        Me.pName = New DevComponents.DotNetBar.PanelEx
        Me.bCopy = New DevComponents.DotNetBar.ButtonX
        Me.bPSb = New DevComponents.DotNetBar.ButtonX
        Me.bPS = New DevComponents.DotNetBar.ButtonX
        Me.C = New System.Windows.Forms.RadioButton
        Me.UDE = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.PanelU = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.AC = New AnalogClock.AnalogClock
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel
        Me.ItemContainer7 = New DevComponents.DotNetBar.ItemContainer
        Me.bNavBack3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem
        Me.bNavBack2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem
        Me.bNavBack1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer9 = New DevComponents.DotNetBar.ItemContainer
        Me.bToday = New DevComponents.DotNetBar.ButtonItem
        Me.bNow = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainer8 = New DevComponents.DotNetBar.ItemContainer
        Me.bNavNext1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem
        Me.bNavNext2 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem
        Me.bNavNext3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem
        Me.pTitle = New DevComponents.DotNetBar.PanelEx
        Me.STip = New DevComponents.DotNetBar.SuperTooltip
        Me.Panel = New DevComponents.DotNetBar.PanelEx
        Me.T = New System.Windows.Forms.Timer(Me.components)
        Me.TA = New System.Windows.Forms.Timer(Me.components)
        Me.MC = New Pabo.Calendar.MonthCalendar
        Me.Panel2.SuspendLayout()
        Me.PanelB.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        CType(Me.pMoon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pName.SuspendLayout()
        CType(Me.UDE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelU.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.PanelB)
        Me.Panel2.Controls.Add(Me.pName)
        Me.Panel2.Controls.Add(Me.PanelU)
        Me.Panel2.Controls.Add(Me.pTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(383, 373)
        Me.Panel2.TabIndex = 3
        '
        'PanelB
        '
        Me.PanelB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelB.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelB.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
        Me.PanelB.Controls.Add(Me.TInfo)
        Me.PanelB.Controls.Add(Me.PG)
        Me.PanelB.Controls.Add(Me.PanelEx6)
        Me.PanelB.Location = New System.Drawing.Point(6, 281)
        Me.PanelB.Name = "PanelB"
        Me.PanelB.Size = New System.Drawing.Size(370, 85)
        Me.PanelB.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelB.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelB.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelB.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelB.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelB.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelB.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelB.Style.GradientAngle = 90
        Me.PanelB.TabIndex = 6
        '
        'TInfo
        '
        Me.TInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TInfo.BackColor = System.Drawing.Color.White
        Me.TInfo.HideSelection = False
        Me.TInfo.Location = New System.Drawing.Point(82, 8)
        Me.TInfo.Multiline = True
        Me.TInfo.Name = "TInfo"
        Me.TInfo.ReadOnly = True
        Me.TInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TInfo.Size = New System.Drawing.Size(281, 68)
        Me.TInfo.TabIndex = 2
        '
        'PG
        '
        Me.PG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PG.HelpVisible = False
        Me.PG.Location = New System.Drawing.Point(82, 8)
        Me.PG.Name = "PG"
        Me.PG.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
        Me.PG.Size = New System.Drawing.Size(281, 68)
        Me.PG.TabIndex = 1
        Me.PG.ToolbarVisible = False
        Me.PG.Visible = False
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
        Me.PanelEx6.Controls.Add(Me.pMoon)
        Me.PanelEx6.Location = New System.Drawing.Point(8, 8)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(68, 68)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 0
        '
        'pMoon
        '
        Me.pMoon.Location = New System.Drawing.Point(10, 10)
        Me.pMoon.Name = "pMoon"
        Me.pMoon.Size = New System.Drawing.Size(48, 48)
        Me.pMoon.TabIndex = 0
        Me.pMoon.TabStop = False
        '
        'pName
        '
        Me.pName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pName.CanvasColor = System.Drawing.SystemColors.Control
        Me.pName.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
        Me.pName.Controls.Add(Me.bCopy)
        Me.pName.Controls.Add(Me.bPSb)
        Me.pName.Controls.Add(Me.bPS)
        Me.pName.Controls.Add(Me.C)
        Me.pName.Controls.Add(Me.UDE)
        Me.pName.Location = New System.Drawing.Point(6, 6)
        Me.pName.Name = "pName"
        Me.pName.Size = New System.Drawing.Size(370, 36)
        Me.pName.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pName.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pName.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pName.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pName.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pName.Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pName.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pName.Style.GradientAngle = 90
        Me.pName.Style.MarginLeft = 5
        Me.pName.TabIndex = 5
        Me.pName.Text = "Date 1"
        '
        'bCopy
        '
        Me.bCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bCopy.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bCopy.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueMist
        Me.bCopy.Image = CType(resources.GetObject("bCopy.Image"), System.Drawing.Image)
        Me.bCopy.Location = New System.Drawing.Point(291, 8)
        Me.bCopy.Name = "bCopy"
        Me.bCopy.Size = New System.Drawing.Size(21, 21)
        Me.STip.SetSuperTooltip(Me.bCopy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy specified date and time to clipboard.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bCopy.TabIndex = 12
        '
        'bPSb
        '
        Me.bPSb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bPSb.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bPSb.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueMist
        Me.bPSb.Image = CType(resources.GetObject("bPSb.Image"), System.Drawing.Image)
        Me.bPSb.Location = New System.Drawing.Point(317, 8)
        Me.bPSb.Name = "bPSb"
        Me.bPSb.Size = New System.Drawing.Size(21, 21)
        Me.STip.SetSuperTooltip(Me.bPSb, New DevComponents.DotNetBar.SuperTooltipInfo("Play Backwards", "", "Subtract one second from the specified date and time every second.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bPSb.TabIndex = 6
        '
        'bPS
        '
        Me.bPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bPS.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bPS.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueMist
        Me.bPS.Image = My.Resources.Graphics.button_play16
        Me.bPS.Location = New System.Drawing.Point(343, 8)
        Me.bPS.Name = "bPS"
        Me.bPS.Size = New System.Drawing.Size(21, 21)
        Me.STip.SetSuperTooltip(Me.bPS, New DevComponents.DotNetBar.SuperTooltipInfo("Play Forwards", "", "Add one second to the specified date and time every second.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bPS.TabIndex = 5
        '
        'C
        '
        Me.C.Checked = True
        Me.C.Location = New System.Drawing.Point(8, 7)
        Me.C.Name = "C"
        Me.C.Size = New System.Drawing.Size(24, 24)
        Me.C.TabIndex = 0
        Me.C.TabStop = True
        Me.C.UseVisualStyleBackColor = True
        Me.C.Visible = False
        '
        'UDE
        '
        Me.UDE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UDE.Location = New System.Drawing.Point(131, 8)
        Me.UDE.MaskInput = "{LOC}dd/mm/yyyy hh:mm:ss"
        Me.UDE.Name = "UDE"
        Me.UDE.Size = New System.Drawing.Size(155, 21)
        Me.UDE.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.STip.SetSuperTooltip(Me.UDE, New DevComponents.DotNetBar.SuperTooltipInfo("Selected Date & Time", "", "Here you can specify the exact date and time.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.UDE.TabIndex = 4
        '
        'PanelU
        '
        Me.PanelU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelU.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelU.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
        Me.PanelU.Controls.Add(Me.PanelEx4)
        Me.PanelU.Controls.Add(Me.PanelEx3)
        Me.PanelU.Controls.Add(Me.ItemPanel1)
        Me.PanelU.Location = New System.Drawing.Point(6, 48)
        Me.PanelU.Name = "PanelU"
        Me.PanelU.Size = New System.Drawing.Size(370, 227)
        Me.PanelU.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelU.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelU.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelU.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelU.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelU.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelU.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelU.Style.GradientAngle = 90
        Me.PanelU.TabIndex = 3
        '
        'PanelEx4
        '
        Me.PanelEx4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
        Me.PanelEx4.Controls.Add(Me.AC)
        Me.PanelEx4.Location = New System.Drawing.Point(188, 7)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(176, 175)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 3
        '
        'AC
        '
        Me.AC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AC.DrawDropShadow = False
        Me.AC.DrawHourHand = True
        Me.AC.DrawHourHandShadow = False
        Me.AC.DrawMinuteHand = True
        Me.AC.DrawMinuteHandShadow = False
        Me.AC.DrawRim = False
        Me.AC.DrawSecondHand = True
        Me.AC.DrawSecondHandShadow = False
        Me.AC.DropShadowColor = System.Drawing.Color.Black
        Me.AC.DropShadowOffset = New System.Drawing.Point(0, 0)
        Me.AC.FaceColorHigh = System.Drawing.Color.Transparent
        Me.AC.FaceColorLow = System.Drawing.Color.Transparent
        Me.AC.FaceGradientMode = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.AC.FaceImage = CType(resources.GetObject("AC.FaceImage"), System.Drawing.Image)
        Me.AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AC.HourHandColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AC.HourHandDropShadowColor = System.Drawing.Color.Gray
        Me.AC.Location = New System.Drawing.Point(-4, -6)
        Me.AC.MinuteHandColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AC.MinuteHandDropShadowColor = System.Drawing.Color.Gray
        Me.AC.MinuteHandTickStyle = AnalogClock.TickStyle.None
        Me.AC.Name = "AC"
        Me.AC.NumeralColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AC.RimColorHigh = System.Drawing.Color.RoyalBlue
        Me.AC.RimColorLow = System.Drawing.Color.SkyBlue
        Me.AC.RimGradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.AC.SecondHandColor = System.Drawing.Color.Silver
        Me.AC.SecondHandDropShadowColor = System.Drawing.Color.Gray
        Me.AC.SecondHandEndCap = System.Drawing.Drawing2D.LineCap.Round
        Me.AC.SecondHandTickStyle = AnalogClock.TickStyle.None
        Me.AC.Size = New System.Drawing.Size(185, 185)
        Me.AC.TabIndex = 3
        Me.AC.Time = New Date(CType(0, Long))
        '
        'PanelEx3
        '
        Me.PanelEx3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
        Me.PanelEx3.Controls.Add(Me.MC)
        Me.PanelEx3.Location = New System.Drawing.Point(7, 7)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(176, 175)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 2
        '
        'ItemPanel1
        '
        '
        '
        '
        Me.ItemPanel1.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.ItemPanel1.BackgroundStyle.BackColor2 = System.Drawing.Color.Transparent
        Me.ItemPanel1.BackgroundStyle.BackColorGradientAngle = 90
        Me.ItemPanel1.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.ItemPanel1.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderRightWidth = 1
        Me.ItemPanel1.BackgroundStyle.BorderTopWidth = 1
        Me.ItemPanel1.BackgroundStyle.PaddingBottom = 1
        Me.ItemPanel1.BackgroundStyle.PaddingLeft = 1
        Me.ItemPanel1.BackgroundStyle.PaddingRight = 1
        Me.ItemPanel1.BackgroundStyle.PaddingTop = 1
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer7, Me.ItemContainer9, Me.ItemContainer8})
        Me.ItemPanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel1.Location = New System.Drawing.Point(5, 188)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(362, 39)
        Me.ItemPanel1.TabIndex = 1
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'ItemContainer7
        '
        Me.ItemContainer7.BeginGroup = True
        Me.ItemContainer7.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer7.Name = "ItemContainer7"
        Me.ItemContainer7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bNavBack3, Me.bNavBack2, Me.bNavBack1})
        '
        'bNavBack3
        '
        Me.bNavBack3.Image = CType(resources.GetObject("bNavBack3.Image"), System.Drawing.Image)
        Me.bNavBack3.Name = "bNavBack3"
        Me.bNavBack3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem21})
        Me.STip.SetSuperTooltip(Me.bNavBack3, New DevComponents.DotNetBar.SuperTooltipInfo("Previous Year", "", "Navigate to previous year(s).", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bNavBack3.Text = "ButtonItem1"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.Text = "ButtonItem21"
        '
        'bNavBack2
        '
        Me.bNavBack2.Image = CType(resources.GetObject("bNavBack2.Image"), System.Drawing.Image)
        Me.bNavBack2.Name = "bNavBack2"
        Me.bNavBack2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem22})
        Me.STip.SetSuperTooltip(Me.bNavBack2, New DevComponents.DotNetBar.SuperTooltipInfo("Previous Month", "", "Navigate to previous month(s).", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bNavBack2.Text = "ButtonItem16"
        '
        'ButtonItem22
        '
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.Text = "ButtonItem22"
        '
        'bNavBack1
        '
        Me.bNavBack1.Image = CType(resources.GetObject("bNavBack1.Image"), System.Drawing.Image)
        Me.bNavBack1.Name = "bNavBack1"
        Me.bNavBack1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem23})
        Me.STip.SetSuperTooltip(Me.bNavBack1, New DevComponents.DotNetBar.SuperTooltipInfo("Previous Day", "", "Navigate to previous day(s).", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bNavBack1.Text = "ButtonItem17"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.Text = "ButtonItem23"
        '
        'ItemContainer9
        '
        Me.ItemContainer9.BeginGroup = True
        Me.ItemContainer9.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer9.Name = "ItemContainer9"
        Me.ItemContainer9.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bToday, Me.bNow})
        '
        'bToday
        '
        Me.bToday.Image = CType(resources.GetObject("bToday.Image"), System.Drawing.Image)
        Me.bToday.Name = "bToday"
        Me.STip.SetSuperTooltip(Me.bToday, New DevComponents.DotNetBar.SuperTooltipInfo("Today", "", "Set the date part to today's date.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bToday.Text = "ButtonItem27"
        '
        'bNow
        '
        Me.bNow.Image = CType(resources.GetObject("bNow.Image"), System.Drawing.Image)
        Me.bNow.Name = "bNow"
        Me.STip.SetSuperTooltip(Me.bNow, New DevComponents.DotNetBar.SuperTooltipInfo("Now", "", "Set the time part to now.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bNow.Text = "ButtonItem28"
        '
        'ItemContainer8
        '
        Me.ItemContainer8.BeginGroup = True
        Me.ItemContainer8.MinimumSize = New System.Drawing.Size(0, 0)
        Me.ItemContainer8.Name = "ItemContainer8"
        Me.ItemContainer8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bNavNext1, Me.bNavNext2, Me.bNavNext3})
        '
        'bNavNext1
        '
        Me.bNavNext1.Image = CType(resources.GetObject("bNavNext1.Image"), System.Drawing.Image)
        Me.bNavNext1.Name = "bNavNext1"
        Me.bNavNext1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem24})
        Me.STip.SetSuperTooltip(Me.bNavNext1, New DevComponents.DotNetBar.SuperTooltipInfo("Next Day", "", "Navigate to next day(s).", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bNavNext1.Text = "ButtonItem18"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Text = "ButtonItem24"
        '
        'bNavNext2
        '
        Me.bNavNext2.Image = CType(resources.GetObject("bNavNext2.Image"), System.Drawing.Image)
        Me.bNavNext2.Name = "bNavNext2"
        Me.bNavNext2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem25})
        Me.STip.SetSuperTooltip(Me.bNavNext2, New DevComponents.DotNetBar.SuperTooltipInfo("Next Month", "", "Navigate to next month(s).", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bNavNext2.Text = "ButtonItem19"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.Text = "ButtonItem25"
        '
        'bNavNext3
        '
        Me.bNavNext3.Image = CType(resources.GetObject("bNavNext3.Image"), System.Drawing.Image)
        Me.bNavNext3.Name = "bNavNext3"
        Me.bNavNext3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem26})
        Me.STip.SetSuperTooltip(Me.bNavNext3, New DevComponents.DotNetBar.SuperTooltipInfo("Next Year", "", "Navigate to next year(s).", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.bNavNext3.Text = "ButtonItem20"
        '
        'ButtonItem26
        '
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.Text = "ButtonItem26"
        '
        'pTitle
        '
        Me.pTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pTitle.CanvasColor = System.Drawing.SystemColors.Control
        Me.pTitle.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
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
        Me.pTitle.TabIndex = 21
        Me.pTitle.Text = "N"
        Me.pTitle.Visible = False
        '
        'STip
        '
        Me.STip.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.STip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.STip.MinimumTooltipSize = New System.Drawing.Size(150, 50)
        Me.STip.PositionBelowControl = False
        '
        'Panel
        '
        Me.Panel.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.BlueMist
        Me.Panel.Controls.Add(Me.Panel2)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(5, 5)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(383, 373)
        Me.Panel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Panel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Panel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel.Style.GradientAngle = 90
        Me.Panel.TabIndex = 4
        '
        'T
        '
        Me.T.Interval = 1000
        '
        'TA
        '
        Me.TA.Interval = 500
        '
        'MC
        '
        Me.MC.ActiveMonth.Month = 7
        Me.MC.ActiveMonth.Year = 2006
        Me.MC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.MC.BorderStyle = System.Windows.Forms.ButtonBorderStyle.None
        Me.MC.Culture = New System.Globalization.CultureInfo("en-US")
        Me.MC.ExtendedSelectionKey = Pabo.Calendar.mcExtendedSelectionKey.None
        Me.MC.Footer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MC.Header.BackColor1 = System.Drawing.SystemColors.ActiveCaption
        Me.MC.Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MC.Header.TextColor = System.Drawing.Color.White
        Me.MC.ImageList = Nothing
        Me.MC.Location = New System.Drawing.Point(6, 6)
        Me.MC.MaxDate = New Date(9016, 7, 12, 0, 0, 0, 0)
        Me.MC.MinDate = New Date(1796, 7, 12, 0, 0, 0, 0)
        Me.MC.Month.BackgroundImage = Nothing
        Me.MC.Month.Colors.Focus.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.MC.Month.Colors.Focus.Border = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.MC.Month.Colors.Selected.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.MC.Month.Colors.Selected.Border = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.MC.Month.DateFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MC.Month.TextFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MC.Name = "MC"
        Me.MC.SelectionMode = Pabo.Calendar.mcSelectionMode.One
        Me.MC.Size = New System.Drawing.Size(164, 164)
        Me.MC.TabIndex = 1
        Me.MC.Weekdays.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MC.Weekdays.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.MC.Weeknumbers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MC.Weeknumbers.TextColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(220, Byte), Integer))
        '
        'DatePanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Panel)
        Me.Name = "DatePanel"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Size = New System.Drawing.Size(393, 383)
        Me.Panel2.ResumeLayout(False)
        Me.PanelB.ResumeLayout(False)
        Me.PanelB.PerformLayout()
        Me.PanelEx6.ResumeLayout(False)
        CType(Me.pMoon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pName.ResumeLayout(False)
        Me.pName.PerformLayout()
        CType(Me.UDE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelU.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PanelB As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pName As DevComponents.DotNetBar.PanelEx
    Friend WithEvents C As System.Windows.Forms.RadioButton
    Friend WithEvents UDE As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PanelU As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents AC As AnalogClock.AnalogClock
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents ItemContainer7 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents bNavBack3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem21 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bNavBack2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bNavBack1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer8 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents bNavNext1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bNavNext2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bNavNext3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem26 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer9 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents bToday As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bNow As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pMoon As System.Windows.Forms.PictureBox
    Friend WithEvents STip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents PG As System.Windows.Forms.PropertyGrid
    Friend WithEvents Panel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents T As System.Windows.Forms.Timer
    Friend WithEvents bPS As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pTitle As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TA As System.Windows.Forms.Timer
    Friend WithEvents bPSb As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TInfo As System.Windows.Forms.TextBox
    Friend WithEvents bCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents MC As Pabo.Calendar.MonthCalendar

End Class
