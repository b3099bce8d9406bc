Partial Class fMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fMain))
        Me.Ribbon = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel8 = New DevComponents.DotNetBar.RibbonPanel
        Me.pac1 = New DevComponents.DotNetBar.PanelEx
        Me.lDescr = New System.Windows.Forms.Label
        Me.lTitle = New System.Windows.Forms.Label
        Me.TP = New DevComponents.DotNetBar.ItemPanel
        Me.IP = New DevComponents.DotNetBar.ItemPanel
        Me.pac2 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pa4 = New System.Windows.Forms.Panel
        Me.btCopy = New DevComponents.DotNetBar.ButtonX
        Me.l4 = New System.Windows.Forms.Label
        Me.btHome = New DevComponents.DotNetBar.ButtonX
        Me.btRestart = New DevComponents.DotNetBar.ButtonX
        Me.pa2 = New System.Windows.Forms.Panel
        Me.btc1 = New DevComponents.DotNetBar.ButtonX
        Me.l2 = New System.Windows.Forms.Label
        Me.c1 = New DevComponents.DotNetBar.ButtonX
        Me.pa1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.pa3 = New System.Windows.Forms.Panel
        Me.btc2 = New DevComponents.DotNetBar.ButtonX
        Me.l3 = New System.Windows.Forms.Label
        Me.c2 = New DevComponents.DotNetBar.ButtonX
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel
        Me.ExpandablePanel7 = New DevComponents.DotNetBar.ExpandablePanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ExpandablePanel6 = New DevComponents.DotNetBar.ExpandablePanel
        Me.baOrderFV = New DevComponents.DotNetBar.ButtonX
        Me.Label10 = New System.Windows.Forms.Label
        Me.lPVersion = New System.Windows.Forms.Label
        Me.lPName = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.tBD = New System.Windows.Forms.TextBox
        Me.dBD = New DatePanel
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.bBDCopy = New DevComponents.DotNetBar.ButtonX
        Me.Label7 = New System.Windows.Forms.Label
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX
        Me.RibbonPanel7 = New DevComponents.DotNetBar.RibbonPanel
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.tLog = New System.Windows.Forms.TextBox
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.blCopy = New DevComponents.DotNetBar.ButtonX
        Me.Label6 = New System.Windows.Forms.Label
        Me.blClear = New DevComponents.DotNetBar.ButtonX
        Me.blPrint = New DevComponents.DotNetBar.ButtonX
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.tDDFetal = New TIPanel
        Me.tDDCycle = New TIPanel
        Me.tDDLuteal = New TIPanel
        Me.dDD = New DatePanel
        Me.dDDDue = New DatePanel
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.bDDCopy = New DevComponents.DotNetBar.ButtonX
        Me.Label8 = New System.Windows.Forms.Label
        Me.ButtonX4 = New DevComponents.DotNetBar.ButtonX
        Me.bDDPrint = New DevComponents.DotNetBar.ButtonX
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TIP3 = New TIPanel
        Me.TIP1 = New TIPanel
        Me.TIP2 = New TIPanel
        Me.DP1 = New DatePanel
        Me.DP2 = New DatePanel
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pc3 = New System.Windows.Forms.Panel
        Me.bc2 = New DevComponents.DotNetBar.ButtonX
        Me.Label3 = New System.Windows.Forms.Label
        Me.bSubtract = New DevComponents.DotNetBar.ButtonX
        Me.bAdd = New DevComponents.DotNetBar.ButtonX
        Me.pc4 = New System.Windows.Forms.Panel
        Me.bc3 = New DevComponents.DotNetBar.ButtonX
        Me.Label4 = New System.Windows.Forms.Label
        Me.pc2 = New System.Windows.Forms.Panel
        Me.bc1 = New DevComponents.DotNetBar.ButtonX
        Me.Label2 = New System.Windows.Forms.Label
        Me.pc1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.bStartCalc = New DevComponents.DotNetBar.ButtonX
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RibbonTabItem7 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem
        Me.rtiBD = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem
        Me.rtiLog = New DevComponents.DotNetBar.RibbonTabItem
        Me.rbOptions = New DevComponents.DotNetBar.RibbonTabItem
        Me.RibbonTabItem5 = New DevComponents.DotNetBar.RibbonTabItem
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.bCancel = New DevComponents.DotNetBar.ButtonItem
        Me.bTaskCancel = New DevComponents.DotNetBar.ButtonItem
        Me.bOrderFV = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.bmOrderFV = New DevComponents.DotNetBar.ButtonItem
        Me.bExit = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.Clocks = New System.Windows.Forms.Timer(Me.components)
        Me.Status = New DevComponents.DotNetBar.Bar
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem17 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem
        Me.STip = New DevComponents.DotNetBar.SuperTooltip
        Me.Ribbon.SuspendLayout()
        Me.RibbonPanel8.SuspendLayout()
        Me.pac1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pa4.SuspendLayout()
        Me.pa2.SuspendLayout()
        Me.pa1.SuspendLayout()
        Me.pa3.SuspendLayout()
        Me.RibbonPanel6.SuspendLayout()
        Me.ExpandablePanel7.SuspendLayout()
        Me.ExpandablePanel6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonPanel5.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.RibbonPanel7.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pc3.SuspendLayout()
        Me.pc4.SuspendLayout()
        Me.pc2.SuspendLayout()
        Me.pc1.SuspendLayout()
        CType(Me.Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Ribbon
        '
        Me.Ribbon.CaptionVisible = True
        Me.Ribbon.Controls.Add(Me.RibbonPanel8)
        Me.Ribbon.Controls.Add(Me.RibbonPanel6)
        Me.Ribbon.Controls.Add(Me.RibbonPanel5)
        Me.Ribbon.Controls.Add(Me.RibbonPanel7)
        Me.Ribbon.Controls.Add(Me.RibbonPanel4)
        Me.Ribbon.Controls.Add(Me.RibbonPanel3)
        Me.Ribbon.Controls.Add(Me.RibbonPanel1)
        Me.Ribbon.Controls.Add(Me.RibbonPanel2)
        Me.Ribbon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ribbon.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem7, Me.RibbonTabItem1, Me.rtiBD, Me.RibbonTabItem2, Me.RibbonTabItem3, Me.rtiLog, Me.rbOptions, Me.RibbonTabItem5, Me.LabelItem1, Me.bCancel, Me.bTaskCancel, Me.bOrderFV})
        Me.Ribbon.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Ribbon.Location = New System.Drawing.Point(2, 1)
        Me.Ribbon.Name = "Ribbon"
        Me.Ribbon.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.Ribbon.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem3})
        Me.Ribbon.Size = New System.Drawing.Size(983, 726)
        Me.Ribbon.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Ribbon.TabGroupHeight = 14
        Me.Ribbon.TabIndex = 0
        Me.Ribbon.Text = "RibbonControl1"
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel8.Controls.Add(Me.pac1)
        Me.RibbonPanel8.Controls.Add(Me.pac2)
        Me.RibbonPanel8.Controls.Add(Me.PanelEx2)
        Me.RibbonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel8.Location = New System.Drawing.Point(0, 54)
        Me.RibbonPanel8.Name = "RibbonPanel8"
        Me.RibbonPanel8.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel8.Size = New System.Drawing.Size(983, 670)
        Me.RibbonPanel8.TabIndex = 8
        '
        'pac1
        '
        Me.pac1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pac1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pac1.Controls.Add(Me.lDescr)
        Me.pac1.Controls.Add(Me.lTitle)
        Me.pac1.Controls.Add(Me.TP)
        Me.pac1.Controls.Add(Me.IP)
        Me.pac1.Location = New System.Drawing.Point(84, 185)
        Me.pac1.Name = "pac1"
        Me.pac1.Size = New System.Drawing.Size(814, 369)
        Me.pac1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pac1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pac1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pac1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pac1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pac1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.pac1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pac1.Style.GradientAngle = 90
        Me.pac1.TabIndex = 9
        '
        'lDescr
        '
        Me.lDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lDescr.Location = New System.Drawing.Point(643, 44)
        Me.lDescr.Name = "lDescr"
        Me.lDescr.Size = New System.Drawing.Size(166, 306)
        Me.lDescr.TabIndex = 3
        '
        'lTitle
        '
        Me.lTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lTitle.Location = New System.Drawing.Point(643, 21)
        Me.lTitle.Name = "lTitle"
        Me.lTitle.Size = New System.Drawing.Size(166, 23)
        Me.lTitle.TabIndex = 2
        Me.lTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TP
        '
        Me.TP.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.TP.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TP.BackgroundStyle.BorderBottomWidth = 1
        Me.TP.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.TP.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TP.BackgroundStyle.BorderLeftWidth = 1
        Me.TP.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TP.BackgroundStyle.BorderRightWidth = 1
        Me.TP.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TP.BackgroundStyle.BorderTopWidth = 1
        Me.TP.BackgroundStyle.PaddingBottom = 1
        Me.TP.BackgroundStyle.PaddingLeft = 1
        Me.TP.BackgroundStyle.PaddingRight = 1
        Me.TP.BackgroundStyle.PaddingTop = 1
        Me.TP.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.TP.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.TP.Location = New System.Drawing.Point(184, 21)
        Me.TP.Name = "TP"
        Me.TP.Size = New System.Drawing.Size(453, 329)
        Me.TP.TabIndex = 1
        Me.TP.Text = "ItemPanel1"
        '
        'IP
        '
        Me.IP.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.IP.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.IP.BackgroundStyle.BorderBottomWidth = 1
        Me.IP.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.IP.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.IP.BackgroundStyle.BorderLeftWidth = 1
        Me.IP.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.IP.BackgroundStyle.BorderRightWidth = 1
        Me.IP.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.IP.BackgroundStyle.BorderTopWidth = 1
        Me.IP.BackgroundStyle.PaddingBottom = 1
        Me.IP.BackgroundStyle.PaddingLeft = 1
        Me.IP.BackgroundStyle.PaddingRight = 1
        Me.IP.BackgroundStyle.PaddingTop = 1
        Me.IP.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.IP.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.IP.Location = New System.Drawing.Point(17, 20)
        Me.IP.Name = "IP"
        Me.IP.Size = New System.Drawing.Size(161, 330)
        Me.IP.TabIndex = 0
        Me.IP.Text = "ItemPanel1"
        '
        'pac2
        '
        Me.pac2.CanvasColor = System.Drawing.SystemColors.Control
        Me.pac2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pac2.Location = New System.Drawing.Point(84, 127)
        Me.pac2.Name = "pac2"
        Me.pac2.Size = New System.Drawing.Size(814, 487)
        Me.pac2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pac2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pac2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pac2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pac2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pac2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.pac2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pac2.Style.GradientAngle = 90
        Me.pac2.TabIndex = 10
        Me.pac2.Visible = False
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.PictureBox1)
        Me.PanelEx2.Controls.Add(Me.pa4)
        Me.PanelEx2.Controls.Add(Me.pa2)
        Me.PanelEx2.Controls.Add(Me.pa1)
        Me.PanelEx2.Controls.Add(Me.pa3)
        Me.PanelEx2.Location = New System.Drawing.Point(9, 6)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(967, 66)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 8
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'pa4
        '
        Me.pa4.BackColor = System.Drawing.Color.Transparent
        Me.pa4.Controls.Add(Me.btCopy)
        Me.pa4.Controls.Add(Me.l4)
        Me.pa4.Controls.Add(Me.btHome)
        Me.pa4.Controls.Add(Me.btRestart)
        Me.pa4.Location = New System.Drawing.Point(69, 3)
        Me.pa4.Name = "pa4"
        Me.pa4.Size = New System.Drawing.Size(893, 60)
        Me.pa4.TabIndex = 7
        Me.pa4.Visible = False
        '
        'btCopy
        '
        Me.btCopy.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btCopy.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btCopy.Image = CType(resources.GetObject("btCopy.Image"), System.Drawing.Image)
        Me.btCopy.Location = New System.Drawing.Point(718, 3)
        Me.btCopy.Name = "btCopy"
        Me.btCopy.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.btCopy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy calculation result to clipboard.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.btCopy.TabIndex = 5
        '
        'l4
        '
        Me.l4.BackColor = System.Drawing.Color.Transparent
        Me.l4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.l4.ForeColor = System.Drawing.Color.Black
        Me.l4.Location = New System.Drawing.Point(3, 4)
        Me.l4.Name = "l4"
        Me.l4.Size = New System.Drawing.Size(563, 51)
        Me.l4.TabIndex = 4
        Me.l4.Text = "Please choose the operation you want to perform." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Available options are ad" & _
            "d and subtract."
        Me.l4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btHome
        '
        Me.btHome.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btHome.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btHome.Image = CType(resources.GetObject("btHome.Image"), System.Drawing.Image)
        Me.btHome.Location = New System.Drawing.Point(838, 3)
        Me.btHome.Name = "btHome"
        Me.btHome.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.btHome, New DevComponents.DotNetBar.SuperTooltipInfo("Home", "", "Go to the calculations selection page.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.btHome.TabIndex = 3
        '
        'btRestart
        '
        Me.btRestart.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btRestart.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btRestart.Image = CType(resources.GetObject("btRestart.Image"), System.Drawing.Image)
        Me.btRestart.Location = New System.Drawing.Point(778, 3)
        Me.btRestart.Name = "btRestart"
        Me.btRestart.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.btRestart, New DevComponents.DotNetBar.SuperTooltipInfo("Repeat", "", "Repeat calculation with different values.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.btRestart.TabIndex = 2
        '
        'pa2
        '
        Me.pa2.BackColor = System.Drawing.Color.Transparent
        Me.pa2.Controls.Add(Me.btc1)
        Me.pa2.Controls.Add(Me.l2)
        Me.pa2.Controls.Add(Me.c1)
        Me.pa2.Location = New System.Drawing.Point(69, 3)
        Me.pa2.Name = "pa2"
        Me.pa2.Size = New System.Drawing.Size(893, 60)
        Me.pa2.TabIndex = 3
        Me.pa2.Visible = False
        '
        'btc1
        '
        Me.btc1.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btc1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btc1.Image = CType(resources.GetObject("btc1.Image"), System.Drawing.Image)
        Me.btc1.Location = New System.Drawing.Point(838, 3)
        Me.btc1.Name = "btc1"
        Me.btc1.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.btc1, New DevComponents.DotNetBar.SuperTooltipInfo("Cancel", "", "Cancel current calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.btc1.TabIndex = 3
        '
        'l2
        '
        Me.l2.BackColor = System.Drawing.Color.Transparent
        Me.l2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.l2.ForeColor = System.Drawing.Color.Black
        Me.l2.Location = New System.Drawing.Point(3, 4)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(563, 51)
        Me.l2.TabIndex = 1
        Me.l2.Text = "Customize dates and time intervals you want to perform calculations with below." & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Then, proceed by clicking the following button:"
        Me.l2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'c1
        '
        Me.c1.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.c1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.c1.Image = CType(resources.GetObject("c1.Image"), System.Drawing.Image)
        Me.c1.Location = New System.Drawing.Point(778, 3)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.c1, New DevComponents.DotNetBar.SuperTooltipInfo("Continue", "", "Proceed with current calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.c1.TabIndex = 2
        '
        'pa1
        '
        Me.pa1.BackColor = System.Drawing.Color.Transparent
        Me.pa1.Controls.Add(Me.Label5)
        Me.pa1.Location = New System.Drawing.Point(69, 3)
        Me.pa1.Name = "pa1"
        Me.pa1.Size = New System.Drawing.Size(893, 60)
        Me.pa1.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(563, 51)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Please select a task from the list to perform appropriate calculation."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pa3
        '
        Me.pa3.BackColor = System.Drawing.Color.Transparent
        Me.pa3.Controls.Add(Me.btc2)
        Me.pa3.Controls.Add(Me.l3)
        Me.pa3.Controls.Add(Me.c2)
        Me.pa3.Location = New System.Drawing.Point(69, 3)
        Me.pa3.Name = "pa3"
        Me.pa3.Size = New System.Drawing.Size(893, 60)
        Me.pa3.TabIndex = 8
        Me.pa3.Visible = False
        '
        'btc2
        '
        Me.btc2.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.btc2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btc2.Image = CType(resources.GetObject("btc2.Image"), System.Drawing.Image)
        Me.btc2.Location = New System.Drawing.Point(838, 3)
        Me.btc2.Name = "btc2"
        Me.btc2.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.btc2, New DevComponents.DotNetBar.SuperTooltipInfo("Cancel", "", "Cancel current calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.btc2.TabIndex = 4
        '
        'l3
        '
        Me.l3.BackColor = System.Drawing.Color.Transparent
        Me.l3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.l3.ForeColor = System.Drawing.Color.Black
        Me.l3.Location = New System.Drawing.Point(3, 4)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(563, 51)
        Me.l3.TabIndex = 1
        Me.l3.Text = "Customize dates and time intervals you want to perform calculations with below." & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Then, proceed by clicking the following button:"
        Me.l3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'c2
        '
        Me.c2.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.c2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.c2.Image = CType(resources.GetObject("c2.Image"), System.Drawing.Image)
        Me.c2.Location = New System.Drawing.Point(778, 3)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.c2, New DevComponents.DotNetBar.SuperTooltipInfo("Continue", "", "Proceed with current calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.c2.TabIndex = 2
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel6.Controls.Add(Me.ExpandablePanel7)
        Me.RibbonPanel6.Controls.Add(Me.ExpandablePanel6)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel6.Size = New System.Drawing.Size(983, 724)
        Me.RibbonPanel6.TabIndex = 6
        Me.RibbonPanel6.Visible = False
        '
        'ExpandablePanel7
        '
        Me.ExpandablePanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel7.Controls.Add(Me.Label11)
        Me.ExpandablePanel7.Controls.Add(Me.Label13)
        Me.ExpandablePanel7.ExpandButtonVisible = False
        Me.ExpandablePanel7.Location = New System.Drawing.Point(310, 318)
        Me.ExpandablePanel7.Name = "ExpandablePanel7"
        Me.ExpandablePanel7.Size = New System.Drawing.Size(362, 142)
        Me.ExpandablePanel7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel7.Style.GradientAngle = 90
        Me.ExpandablePanel7.TabIndex = 4
        Me.ExpandablePanel7.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel7.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel7.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel7.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel7.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel7.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel7.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel7.TitleText = "Copyright Information"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(9, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(326, 71)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(9, 37)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(326, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Software && Design Copyright © 2006 Valmelor"
        '
        'ExpandablePanel6
        '
        Me.ExpandablePanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpandablePanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpandablePanel6.Controls.Add(Me.baOrderFV)
        Me.ExpandablePanel6.Controls.Add(Me.Label10)
        Me.ExpandablePanel6.Controls.Add(Me.lPVersion)
        Me.ExpandablePanel6.Controls.Add(Me.lPName)
        Me.ExpandablePanel6.Controls.Add(Me.PictureBox6)
        Me.ExpandablePanel6.ExpandButtonVisible = False
        Me.ExpandablePanel6.Location = New System.Drawing.Point(310, 146)
        Me.ExpandablePanel6.Name = "ExpandablePanel6"
        Me.ExpandablePanel6.Size = New System.Drawing.Size(362, 166)
        Me.ExpandablePanel6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandablePanel6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ExpandablePanel6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpandablePanel6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandablePanel6.Style.GradientAngle = 90
        Me.ExpandablePanel6.TabIndex = 3
        Me.ExpandablePanel6.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpandablePanel6.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandablePanel6.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpandablePanel6.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpandablePanel6.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandablePanel6.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpandablePanel6.TitleStyle.GradientAngle = 90
        Me.ExpandablePanel6.TitleText = "About Date and Time Calculator Trial Version"
        '
        'baOrderFV
        '
        Me.baOrderFV.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.baOrderFV.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.baOrderFV.Image = CType(resources.GetObject("baOrderFV.Image"), System.Drawing.Image)
        Me.baOrderFV.Location = New System.Drawing.Point(193, 123)
        Me.baOrderFV.Name = "baOrderFV"
        Me.baOrderFV.Size = New System.Drawing.Size(87, 23)
        Me.baOrderFV.TabIndex = 5
        Me.baOrderFV.Text = "Order Now"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(142, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(213, 36)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "This program will let you easily add and subtract dates, times, and time interval" & _
            "s."
        '
        'lPVersion
        '
        Me.lPVersion.Location = New System.Drawing.Point(142, 56)
        Me.lPVersion.Name = "lPVersion"
        Me.lPVersion.Size = New System.Drawing.Size(213, 19)
        Me.lPVersion.TabIndex = 3
        Me.lPVersion.Text = "Version 1.0.0.0"
        '
        'lPName
        '
        Me.lPName.Location = New System.Drawing.Point(139, 38)
        Me.lPName.Name = "lPName"
        Me.lPName.Size = New System.Drawing.Size(216, 19)
        Me.lPName.TabIndex = 2
        Me.lPName.Text = "Date and Time Calculator Trial Version"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(5, 32)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 1
        Me.PictureBox6.TabStop = False
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel5.Controls.Add(Me.PanelEx6)
        Me.RibbonPanel5.Controls.Add(Me.PanelEx5)
        Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel5.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel5.Size = New System.Drawing.Size(983, 724)
        Me.RibbonPanel5.TabIndex = 5
        Me.RibbonPanel5.Visible = False
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx6.Controls.Add(Me.tBD)
        Me.PanelEx6.Controls.Add(Me.dBD)
        Me.PanelEx6.Location = New System.Drawing.Point(9, 78)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(967, 570)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 12
        '
        'tBD
        '
        Me.tBD.Location = New System.Drawing.Point(402, 12)
        Me.tBD.Multiline = True
        Me.tBD.Name = "tBD"
        Me.tBD.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tBD.Size = New System.Drawing.Size(552, 548)
        Me.tBD.TabIndex = 12
        '
        'dBD
        '
        Me.dBD.BackColor = System.Drawing.Color.Transparent
        Me.dBD.Checked = True
        Me.dBD.CurrentDate = New Date(2006, 7, 1, 22, 5, 18, 0)
        Me.dBD.Location = New System.Drawing.Point(3, 3)
        Me.dBD.Name = "dBD"
        Me.dBD.Padding = New System.Windows.Forms.Padding(5)
        Me.dBD.PanelType = Main.PanelType.Normal
        Me.dBD.SilentEx = False
        Me.dBD.Size = New System.Drawing.Size(393, 564)
        Me.dBD.TabIndex = 11
        Me.dBD.Timer = False
        Me.dBD.Title = "Birth Date"
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx5.Controls.Add(Me.PictureBox4)
        Me.PanelEx5.Controls.Add(Me.Panel4)
        Me.PanelEx5.Location = New System.Drawing.Point(9, 6)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(967, 66)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 10
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.bBDCopy)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.ButtonX2)
        Me.Panel4.Controls.Add(Me.ButtonX3)
        Me.Panel4.Location = New System.Drawing.Point(69, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(893, 60)
        Me.Panel4.TabIndex = 7
        '
        'bBDCopy
        '
        Me.bBDCopy.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bBDCopy.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bBDCopy.Image = CType(resources.GetObject("bBDCopy.Image"), System.Drawing.Image)
        Me.bBDCopy.Location = New System.Drawing.Point(838, 3)
        Me.bBDCopy.Name = "bBDCopy"
        Me.bBDCopy.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bBDCopy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy calculation details to clipboard.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bBDCopy.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(563, 51)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "This tab allows you to get interesting facts about your birth date and age." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To g" & _
            "et started, specify your birth date on the left pane."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonX2
        '
        Me.ButtonX2.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX2.Image = CType(resources.GetObject("ButtonX2.Image"), System.Drawing.Image)
        Me.ButtonX2.Location = New System.Drawing.Point(838, 3)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(54, 54)
        Me.ButtonX2.TabIndex = 3
        Me.ButtonX2.Visible = False
        '
        'ButtonX3
        '
        Me.ButtonX3.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(778, 3)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(54, 54)
        Me.ButtonX3.TabIndex = 2
        Me.ButtonX3.Visible = False
        '
        'RibbonPanel7
        '
        Me.RibbonPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel7.Controls.Add(Me.PanelEx4)
        Me.RibbonPanel7.Controls.Add(Me.PanelEx3)
        Me.RibbonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel7.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel7.Name = "RibbonPanel7"
        Me.RibbonPanel7.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel7.Size = New System.Drawing.Size(983, 724)
        Me.RibbonPanel7.TabIndex = 7
        Me.RibbonPanel7.Visible = False
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx4.Controls.Add(Me.tLog)
        Me.PanelEx4.Location = New System.Drawing.Point(9, 78)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(967, 574)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 10
        '
        'tLog
        '
        Me.tLog.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tLog.Location = New System.Drawing.Point(13, 14)
        Me.tLog.Multiline = True
        Me.tLog.Name = "tLog"
        Me.tLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tLog.Size = New System.Drawing.Size(941, 545)
        Me.tLog.TabIndex = 0
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx3.Controls.Add(Me.PictureBox3)
        Me.PanelEx3.Controls.Add(Me.Panel1)
        Me.PanelEx3.Location = New System.Drawing.Point(9, 6)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(967, 66)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 9
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.blCopy)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.blClear)
        Me.Panel1.Controls.Add(Me.blPrint)
        Me.Panel1.Location = New System.Drawing.Point(69, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(893, 60)
        Me.Panel1.TabIndex = 7
        '
        'blCopy
        '
        Me.blCopy.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.blCopy.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.blCopy.Image = CType(resources.GetObject("blCopy.Image"), System.Drawing.Image)
        Me.blCopy.Location = New System.Drawing.Point(778, 3)
        Me.blCopy.Name = "blCopy"
        Me.blCopy.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.blCopy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy calculation log to clipboard.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.blCopy.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(563, 51)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "This tab displays the log of completed calculations for your reference." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You m" & _
            "ay copy and print this log."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'blClear
        '
        Me.blClear.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.blClear.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.blClear.Image = CType(resources.GetObject("blClear.Image"), System.Drawing.Image)
        Me.blClear.Location = New System.Drawing.Point(838, 3)
        Me.blClear.Name = "blClear"
        Me.blClear.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.blClear, New DevComponents.DotNetBar.SuperTooltipInfo("Clear", "", "Clear calculation log.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.blClear.TabIndex = 3
        '
        'blPrint
        '
        Me.blPrint.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.blPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.blPrint.Image = CType(resources.GetObject("blPrint.Image"), System.Drawing.Image)
        Me.blPrint.Location = New System.Drawing.Point(778, 3)
        Me.blPrint.Name = "blPrint"
        Me.blPrint.Size = New System.Drawing.Size(54, 54)
        Me.blPrint.TabIndex = 2
        Me.blPrint.Visible = False
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel4.Size = New System.Drawing.Size(983, 724)
        Me.RibbonPanel4.TabIndex = 4
        Me.RibbonPanel4.Visible = False
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.Panel6)
        Me.RibbonPanel3.Controls.Add(Me.PanelEx8)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel3.Size = New System.Drawing.Size(983, 724)
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.dDD)
        Me.Panel6.Controls.Add(Me.dDDDue)
        Me.Panel6.Location = New System.Drawing.Point(3, 80)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(979, 577)
        Me.Panel6.TabIndex = 15
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.tDDFetal)
        Me.Panel7.Controls.Add(Me.tDDCycle)
        Me.Panel7.Controls.Add(Me.tDDLuteal)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(392, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(195, 577)
        Me.Panel7.TabIndex = 6
        '
        'tDDFetal
        '
        Me.tDDFetal.BackColor = System.Drawing.Color.Transparent
        Me.tDDFetal.Checked = False
        Me.tDDFetal.Location = New System.Drawing.Point(0, 388)
        Me.tDDFetal.Name = "tDDFetal"
        Me.tDDFetal.PanelType = Main.PanelType.Result
        Me.tDDFetal.SilentEx = False
        Me.tDDFetal.Size = New System.Drawing.Size(195, 185)
        Me.tDDFetal.TabIndex = 7
        Me.tDDFetal.TimeInterval = System.TimeSpan.Parse("1.00:00:00")
        Me.tDDFetal.Timer = False
        Me.tDDFetal.Title = "Fetal Age"
        '
        'tDDCycle
        '
        Me.tDDCycle.BackColor = System.Drawing.Color.Transparent
        Me.tDDCycle.Checked = True
        Me.tDDCycle.Location = New System.Drawing.Point(0, 6)
        Me.tDDCycle.Name = "tDDCycle"
        Me.tDDCycle.PanelType = Main.PanelType.Normal
        Me.tDDCycle.SilentEx = False
        Me.tDDCycle.Size = New System.Drawing.Size(195, 185)
        Me.tDDCycle.TabIndex = 5
        Me.tDDCycle.TimeInterval = System.TimeSpan.Parse("1.00:00:00")
        Me.tDDCycle.Timer = False
        Me.tDDCycle.Title = "Cycle Length"
        '
        'tDDLuteal
        '
        Me.tDDLuteal.BackColor = System.Drawing.Color.Transparent
        Me.tDDLuteal.Checked = False
        Me.tDDLuteal.Location = New System.Drawing.Point(0, 197)
        Me.tDDLuteal.Name = "tDDLuteal"
        Me.tDDLuteal.PanelType = Main.PanelType.Normal
        Me.tDDLuteal.SilentEx = False
        Me.tDDLuteal.Size = New System.Drawing.Size(195, 185)
        Me.tDDLuteal.TabIndex = 6
        Me.tDDLuteal.TimeInterval = System.TimeSpan.Parse("1.00:00:00")
        Me.tDDLuteal.Timer = False
        Me.tDDLuteal.Title = "Luteal Phase"
        '
        'dDD
        '
        Me.dDD.BackColor = System.Drawing.Color.Transparent
        Me.dDD.Checked = True
        Me.dDD.CurrentDate = New Date(2006, 6, 29, 16, 7, 5, 0)
        Me.dDD.Dock = System.Windows.Forms.DockStyle.Left
        Me.dDD.Location = New System.Drawing.Point(0, 0)
        Me.dDD.Name = "dDD"
        Me.dDD.Padding = New System.Windows.Forms.Padding(5)
        Me.dDD.PanelType = Main.PanelType.Normal
        Me.dDD.SilentEx = False
        Me.dDD.Size = New System.Drawing.Size(392, 577)
        Me.dDD.TabIndex = 2
        Me.dDD.Timer = False
        Me.dDD.Title = "Last Menstrual Cycle"
        '
        'dDDDue
        '
        Me.dDDDue.BackColor = System.Drawing.Color.Transparent
        Me.dDDDue.Checked = False
        Me.dDDDue.CurrentDate = New Date(2006, 6, 29, 16, 7, 18, 0)
        Me.dDDDue.Dock = System.Windows.Forms.DockStyle.Right
        Me.dDDDue.Location = New System.Drawing.Point(587, 0)
        Me.dDDDue.Name = "dDDDue"
        Me.dDDDue.Padding = New System.Windows.Forms.Padding(5)
        Me.dDDDue.PanelType = Main.PanelType.Result
        Me.dDDDue.SilentEx = False
        Me.dDDDue.Size = New System.Drawing.Size(392, 577)
        Me.dDDDue.TabIndex = 3
        Me.dDDDue.Timer = False
        Me.dDDDue.Title = "Due Date"
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx8.Controls.Add(Me.PictureBox5)
        Me.PanelEx8.Controls.Add(Me.Panel5)
        Me.PanelEx8.Location = New System.Drawing.Point(9, 6)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(967, 66)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 14
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.bDDCopy)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.ButtonX4)
        Me.Panel5.Controls.Add(Me.bDDPrint)
        Me.Panel5.Location = New System.Drawing.Point(69, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(893, 60)
        Me.Panel5.TabIndex = 7
        '
        'bDDCopy
        '
        Me.bDDCopy.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bDDCopy.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bDDCopy.Image = CType(resources.GetObject("bDDCopy.Image"), System.Drawing.Image)
        Me.bDDCopy.Location = New System.Drawing.Point(838, 3)
        Me.bDDCopy.Name = "bDDCopy"
        Me.bDDCopy.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bDDCopy, New DevComponents.DotNetBar.SuperTooltipInfo("Copy", "", "Copy calculation details to clipboard.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bDDCopy.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(769, 51)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonX4
        '
        Me.ButtonX4.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.ButtonX4.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonX4.Image = CType(resources.GetObject("ButtonX4.Image"), System.Drawing.Image)
        Me.ButtonX4.Location = New System.Drawing.Point(838, 3)
        Me.ButtonX4.Name = "ButtonX4"
        Me.ButtonX4.Size = New System.Drawing.Size(54, 54)
        Me.ButtonX4.TabIndex = 3
        Me.ButtonX4.Visible = False
        '
        'bDDPrint
        '
        Me.bDDPrint.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bDDPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bDDPrint.Image = CType(resources.GetObject("bDDPrint.Image"), System.Drawing.Image)
        Me.bDDPrint.Location = New System.Drawing.Point(778, 3)
        Me.bDDPrint.Name = "bDDPrint"
        Me.bDDPrint.Size = New System.Drawing.Size(54, 54)
        Me.bDDPrint.TabIndex = 2
        Me.bDDPrint.Visible = False
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.Panel3)
        Me.RibbonPanel1.Controls.Add(Me.PanelEx1)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(983, 724)
        Me.RibbonPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.RibbonPanel1.Style.BackColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer)), 15.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer)), 15.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.RibbonPanel1.Style.BackColorGradientAngle = 90
        Me.RibbonPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.RibbonPanel1.Style.BorderBottomWidth = 1
        Me.RibbonPanel1.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.RibbonPanel1.Style.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.RibbonPanel1.Style.BorderColorLight = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.RibbonPanel1.Style.BorderColorLight2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RibbonPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.RibbonPanel1.Style.BorderLeftWidth = 1
        Me.RibbonPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.RibbonPanel1.Style.BorderRightWidth = 1
        Me.RibbonPanel1.Style.BorderTopWidth = 1
        Me.RibbonPanel1.Style.CornerDiameter = 3
        Me.RibbonPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.RibbonPanel1.Style.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.Style.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.TabIndex = 1
        Me.RibbonPanel1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.DP1)
        Me.Panel3.Controls.Add(Me.DP2)
        Me.Panel3.Location = New System.Drawing.Point(3, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(979, 577)
        Me.Panel3.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TIP3)
        Me.Panel2.Controls.Add(Me.TIP1)
        Me.Panel2.Controls.Add(Me.TIP2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(392, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(195, 577)
        Me.Panel2.TabIndex = 6
        '
        'TIP3
        '
        Me.TIP3.BackColor = System.Drawing.Color.Transparent
        Me.TIP3.Checked = False
        Me.TIP3.Location = New System.Drawing.Point(0, 388)
        Me.TIP3.Name = "TIP3"
        Me.TIP3.PanelType = Main.PanelType.Normal
        Me.TIP3.SilentEx = False
        Me.TIP3.Size = New System.Drawing.Size(195, 185)
        Me.TIP3.TabIndex = 7
        Me.TIP3.TimeInterval = System.TimeSpan.Parse("1.00:00:00")
        Me.TIP3.Timer = False
        Me.TIP3.Title = ""
        '
        'TIP1
        '
        Me.TIP1.BackColor = System.Drawing.Color.Transparent
        Me.TIP1.Checked = True
        Me.TIP1.Location = New System.Drawing.Point(0, 6)
        Me.TIP1.Name = "TIP1"
        Me.TIP1.PanelType = Main.PanelType.Normal
        Me.TIP1.SilentEx = False
        Me.TIP1.Size = New System.Drawing.Size(195, 185)
        Me.TIP1.TabIndex = 5
        Me.TIP1.TimeInterval = System.TimeSpan.Parse("1.00:00:00")
        Me.TIP1.Timer = False
        Me.TIP1.Title = ""
        '
        'TIP2
        '
        Me.TIP2.BackColor = System.Drawing.Color.Transparent
        Me.TIP2.Checked = False
        Me.TIP2.Location = New System.Drawing.Point(0, 197)
        Me.TIP2.Name = "TIP2"
        Me.TIP2.PanelType = Main.PanelType.Normal
        Me.TIP2.SilentEx = False
        Me.TIP2.Size = New System.Drawing.Size(195, 185)
        Me.TIP2.TabIndex = 6
        Me.TIP2.TimeInterval = System.TimeSpan.Parse("1.00:00:00")
        Me.TIP2.Timer = False
        Me.TIP2.Title = ""
        '
        'DP1
        '
        Me.DP1.BackColor = System.Drawing.Color.Transparent
        Me.DP1.Checked = True
        Me.DP1.CurrentDate = New Date(2006, 6, 29, 16, 7, 5, 0)
        Me.DP1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DP1.Location = New System.Drawing.Point(0, 0)
        Me.DP1.Name = "DP1"
        Me.DP1.Padding = New System.Windows.Forms.Padding(5)
        Me.DP1.PanelType = Main.PanelType.Normal
        Me.DP1.SilentEx = False
        Me.DP1.Size = New System.Drawing.Size(392, 577)
        Me.DP1.TabIndex = 2
        Me.DP1.Timer = False
        Me.DP1.Title = ""
        '
        'DP2
        '
        Me.DP2.BackColor = System.Drawing.Color.Transparent
        Me.DP2.Checked = False
        Me.DP2.CurrentDate = New Date(2006, 6, 29, 16, 7, 18, 0)
        Me.DP2.Dock = System.Windows.Forms.DockStyle.Right
        Me.DP2.Location = New System.Drawing.Point(587, 0)
        Me.DP2.Name = "DP2"
        Me.DP2.Padding = New System.Windows.Forms.Padding(5)
        Me.DP2.PanelType = Main.PanelType.Normal
        Me.DP2.SilentEx = False
        Me.DP2.Size = New System.Drawing.Size(392, 577)
        Me.DP2.TabIndex = 3
        Me.DP2.Timer = False
        Me.DP2.Title = ""
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.PictureBox2)
        Me.PanelEx1.Controls.Add(Me.pc3)
        Me.PanelEx1.Controls.Add(Me.pc4)
        Me.PanelEx1.Controls.Add(Me.pc2)
        Me.PanelEx1.Controls.Add(Me.pc1)
        Me.PanelEx1.Location = New System.Drawing.Point(9, 6)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(967, 66)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 7
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'pc3
        '
        Me.pc3.BackColor = System.Drawing.Color.Transparent
        Me.pc3.Controls.Add(Me.bc2)
        Me.pc3.Controls.Add(Me.Label3)
        Me.pc3.Controls.Add(Me.bSubtract)
        Me.pc3.Controls.Add(Me.bAdd)
        Me.pc3.Location = New System.Drawing.Point(69, 3)
        Me.pc3.Name = "pc3"
        Me.pc3.Size = New System.Drawing.Size(893, 60)
        Me.pc3.TabIndex = 5
        Me.pc3.Visible = False
        '
        'bc2
        '
        Me.bc2.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bc2.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bc2.Image = CType(resources.GetObject("bc2.Image"), System.Drawing.Image)
        Me.bc2.Location = New System.Drawing.Point(838, 3)
        Me.bc2.Name = "bc2"
        Me.bc2.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bc2, New DevComponents.DotNetBar.SuperTooltipInfo("Cancel", "", "Cancel current calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bc2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(563, 51)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Please choose the operation you want to perform." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Available options are ad" & _
            "d and subtract."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bSubtract
        '
        Me.bSubtract.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bSubtract.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bSubtract.Image = CType(resources.GetObject("bSubtract.Image"), System.Drawing.Image)
        Me.bSubtract.Location = New System.Drawing.Point(778, 3)
        Me.bSubtract.Name = "bSubtract"
        Me.bSubtract.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bSubtract, New DevComponents.DotNetBar.SuperTooltipInfo("Subtract", "", "Perform subtraction.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bSubtract.TabIndex = 3
        '
        'bAdd
        '
        Me.bAdd.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bAdd.Image = CType(resources.GetObject("bAdd.Image"), System.Drawing.Image)
        Me.bAdd.Location = New System.Drawing.Point(718, 3)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bAdd, New DevComponents.DotNetBar.SuperTooltipInfo("Add", "", "Perform addition.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bAdd.TabIndex = 2
        '
        'pc4
        '
        Me.pc4.BackColor = System.Drawing.Color.Transparent
        Me.pc4.Controls.Add(Me.bc3)
        Me.pc4.Controls.Add(Me.Label4)
        Me.pc4.Location = New System.Drawing.Point(69, 3)
        Me.pc4.Name = "pc4"
        Me.pc4.Size = New System.Drawing.Size(893, 60)
        Me.pc4.TabIndex = 6
        Me.pc4.Visible = False
        '
        'bc3
        '
        Me.bc3.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bc3.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bc3.Image = CType(resources.GetObject("bc3.Image"), System.Drawing.Image)
        Me.bc3.Location = New System.Drawing.Point(838, 3)
        Me.bc3.Name = "bc3"
        Me.bc3.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bc3, New DevComponents.DotNetBar.SuperTooltipInfo("Cancel", "", "Cancel current calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bc3.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(563, 51)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Select the second operand by clicking on the header of either the date or time in" & _
            "terval you configured in the first step. Available operands are highlighted with" & _
            " pale yellow."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pc2
        '
        Me.pc2.BackColor = System.Drawing.Color.Transparent
        Me.pc2.Controls.Add(Me.bc1)
        Me.pc2.Controls.Add(Me.Label2)
        Me.pc2.Location = New System.Drawing.Point(69, 3)
        Me.pc2.Name = "pc2"
        Me.pc2.Size = New System.Drawing.Size(893, 60)
        Me.pc2.TabIndex = 4
        Me.pc2.Visible = False
        '
        'bc1
        '
        Me.bc1.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bc1.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bc1.Image = CType(resources.GetObject("bc1.Image"), System.Drawing.Image)
        Me.bc1.Location = New System.Drawing.Point(838, 3)
        Me.bc1.Name = "bc1"
        Me.bc1.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bc1, New DevComponents.DotNetBar.SuperTooltipInfo("Cancel", "", "Cancel current calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bc1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(563, 51)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Select the first operand by clicking on the header of either the date or time inte" & _
            "rval you configured in the first step. Available operands are highlighted with p" & _
            "ale yellow."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pc1
        '
        Me.pc1.BackColor = System.Drawing.Color.Transparent
        Me.pc1.Controls.Add(Me.Label1)
        Me.pc1.Controls.Add(Me.bStartCalc)
        Me.pc1.Location = New System.Drawing.Point(69, 3)
        Me.pc1.Name = "pc1"
        Me.pc1.Size = New System.Drawing.Size(893, 60)
        Me.pc1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(563, 51)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Customize dates and time intervals you want to perform calculations with below." & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Then, proceed by clicking the following button:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'bStartCalc
        '
        Me.bStartCalc.ColorScheme.DockSiteBackColorGradientAngle = 0
        Me.bStartCalc.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.bStartCalc.Image = CType(resources.GetObject("bStartCalc.Image"), System.Drawing.Image)
        Me.bStartCalc.Location = New System.Drawing.Point(838, 3)
        Me.bStartCalc.Name = "bStartCalc"
        Me.bStartCalc.Size = New System.Drawing.Size(54, 54)
        Me.STip.SetSuperTooltip(Me.bStartCalc, New DevComponents.DotNetBar.SuperTooltipInfo("Start", "", "Start calculation.", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Silver))
        Me.bStartCalc.TabIndex = 2
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(983, 724)
        Me.RibbonPanel2.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.RibbonPanel2.Style.BackColorBlend.AddRange(New DevComponents.DotNetBar.BackgroundColorBlend() {New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer)), 0.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer)), 15.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(237, Byte), Integer)), 15.0!), New DevComponents.DotNetBar.BackgroundColorBlend(System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(255, Byte), Integer)), 1.0!)})
        Me.RibbonPanel2.Style.BackColorGradientAngle = 90
        Me.RibbonPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.RibbonPanel2.Style.BorderBottomWidth = 1
        Me.RibbonPanel2.Style.BorderColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.RibbonPanel2.Style.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.RibbonPanel2.Style.BorderColorLight = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.RibbonPanel2.Style.BorderColorLight2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RibbonPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.RibbonPanel2.Style.BorderLeftWidth = 1
        Me.RibbonPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Double
        Me.RibbonPanel2.Style.BorderRightWidth = 1
        Me.RibbonPanel2.Style.BorderTopWidth = 1
        Me.RibbonPanel2.Style.CornerDiameter = 3
        Me.RibbonPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.RibbonPanel2.Style.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.Style.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'RibbonTabItem7
        '
        Me.RibbonTabItem7.Checked = True
        Me.RibbonTabItem7.Name = "RibbonTabItem7"
        Me.RibbonTabItem7.Panel = Me.RibbonPanel8
        Me.RibbonTabItem7.Text = "Common Calculations"
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.RibbonPanel1
        Me.RibbonTabItem1.Text = "Basic Calculations"
        '
        'rtiBD
        '
        Me.rtiBD.Name = "rtiBD"
        Me.rtiBD.Panel = Me.RibbonPanel5
        Me.rtiBD.Text = "Birth Date"
        '
        'RibbonTabItem2
        '
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Panel = Me.RibbonPanel3
        Me.RibbonTabItem2.Text = "Due Date"
        '
        'RibbonTabItem3
        '
        Me.RibbonTabItem3.Name = "RibbonTabItem3"
        Me.RibbonTabItem3.Panel = Me.RibbonPanel4
        Me.RibbonTabItem3.Text = "Mortgage"
        Me.RibbonTabItem3.Visible = False
        '
        'rtiLog
        '
        Me.rtiLog.Name = "rtiLog"
        Me.rtiLog.Panel = Me.RibbonPanel7
        Me.rtiLog.Text = "Calculations Log"
        '
        'rbOptions
        '
        Me.rbOptions.Name = "rbOptions"
        Me.rbOptions.Panel = Me.RibbonPanel2
        Me.rbOptions.Text = "Options"
        Me.rbOptions.Visible = False
        '
        'RibbonTabItem5
        '
        Me.RibbonTabItem5.Name = "RibbonTabItem5"
        Me.RibbonTabItem5.Panel = Me.RibbonPanel6
        Me.RibbonTabItem5.Text = "About"
        '
        'LabelItem1
        '
        Me.LabelItem1.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Stretch = True
        Me.LabelItem1.Text = " "
        '
        'bCancel
        '
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Text = "&Cancel"
        Me.bCancel.Visible = False
        '
        'bTaskCancel
        '
        Me.bTaskCancel.Name = "bTaskCancel"
        Me.bTaskCancel.Text = "ButtonItem21"
        Me.bTaskCancel.Visible = False
        '
        'bOrderFV
        '
        Me.bOrderFV.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.bOrderFV.Image = CType(resources.GetObject("bOrderFV.Image"), System.Drawing.Image)
        Me.bOrderFV.Name = "bOrderFV"
        Me.bOrderFV.Text = "Order Full Version..."
        '
        'ButtonItem2
        '
        Me.ButtonItem2.AutoExpandOnClick = True
        Me.ButtonItem2.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem2.HoverImage = CType(resources.GetObject("ButtonItem2.HoverImage"), System.Drawing.Image)
        Me.ButtonItem2.Image = CType(resources.GetObject("ButtonItem2.Image"), System.Drawing.Image)
        Me.ButtonItem2.ImagePaddingHorizontal = 2
        Me.ButtonItem2.ImagePaddingVertical = 2
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.PressedImage = CType(resources.GetObject("ButtonItem2.PressedImage"), System.Drawing.Image)
        Me.ButtonItem2.ShowSubItems = False
        Me.ButtonItem2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bmOrderFV, Me.bExit})
        Me.ButtonItem2.Text = "&File"
        '
        'bmOrderFV
        '
        Me.bmOrderFV.Image = CType(resources.GetObject("bmOrderFV.Image"), System.Drawing.Image)
        Me.bmOrderFV.Name = "bmOrderFV"
        Me.bmOrderFV.Text = "&Order Full Version..."
        '
        'bExit
        '
        Me.bExit.BeginGroup = True
        Me.bExit.Name = "bExit"
        Me.bExit.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.AltF4)
        Me.bExit.Text = "&Exit"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "ButtonItem3"
        Me.ButtonItem3.Visible = False
        '
        'Status
        '
        Me.Status.AccessibleDescription = "DotNetBar Bar (Status)"
        Me.Status.AccessibleName = "DotNetBar Bar"
        Me.Status.AccessibleRole = System.Windows.Forms.AccessibleRole.StatusBar
        Me.Status.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Status.GrabHandleStyle = DevComponents.DotNetBar.eGrabHandleStyle.ResizeHandle
        Me.Status.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2})
        Me.Status.Location = New System.Drawing.Point(2, 727)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(983, 17)
        Me.Status.Stretch = True
        Me.Status.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Status.TabIndex = 1
        Me.Status.TabStop = False
        Me.Status.Text = "Bar1"
        '
        'LabelItem2
        '
        Me.LabelItem2.BorderType = DevComponents.DotNetBar.eBorderType.None
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.PaddingLeft = 2
        Me.LabelItem2.Text = "Ready"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.AutoExpandOnClick = True
        Me.ButtonItem1.CanCustomize = False
        Me.ButtonItem1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem1.HoverImage = CType(resources.GetObject("ButtonItem1.HoverImage"), System.Drawing.Image)
        Me.ButtonItem1.Image = CType(resources.GetObject("ButtonItem1.Image"), System.Drawing.Image)
        Me.ButtonItem1.ImagePaddingHorizontal = 2
        Me.ButtonItem1.ImagePaddingVertical = 2
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.PressedImage = CType(resources.GetObject("ButtonItem1.PressedImage"), System.Drawing.Image)
        Me.ButtonItem1.ShowSubItems = False
        Me.ButtonItem1.Text = "&File"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.AutoExpandOnClick = True
        Me.ButtonItem16.CanCustomize = False
        Me.ButtonItem16.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem16.HoverImage = CType(resources.GetObject("ButtonItem16.HoverImage"), System.Drawing.Image)
        Me.ButtonItem16.Image = CType(resources.GetObject("ButtonItem16.Image"), System.Drawing.Image)
        Me.ButtonItem16.ImagePaddingHorizontal = 2
        Me.ButtonItem16.ImagePaddingVertical = 2
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.PressedImage = CType(resources.GetObject("ButtonItem16.PressedImage"), System.Drawing.Image)
        Me.ButtonItem16.ShowSubItems = False
        Me.ButtonItem16.Text = "&File"
        '
        'ButtonItem17
        '
        Me.ButtonItem17.AutoExpandOnClick = True
        Me.ButtonItem17.CanCustomize = False
        Me.ButtonItem17.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem17.HoverImage = CType(resources.GetObject("ButtonItem17.HoverImage"), System.Drawing.Image)
        Me.ButtonItem17.Image = CType(resources.GetObject("ButtonItem17.Image"), System.Drawing.Image)
        Me.ButtonItem17.ImagePaddingHorizontal = 2
        Me.ButtonItem17.ImagePaddingVertical = 2
        Me.ButtonItem17.Name = "ButtonItem17"
        Me.ButtonItem17.PressedImage = CType(resources.GetObject("ButtonItem17.PressedImage"), System.Drawing.Image)
        Me.ButtonItem17.ShowSubItems = False
        Me.ButtonItem17.Text = "&File"
        '
        'ButtonItem18
        '
        Me.ButtonItem18.AutoExpandOnClick = True
        Me.ButtonItem18.CanCustomize = False
        Me.ButtonItem18.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem18.HoverImage = CType(resources.GetObject("ButtonItem18.HoverImage"), System.Drawing.Image)
        Me.ButtonItem18.Image = CType(resources.GetObject("ButtonItem18.Image"), System.Drawing.Image)
        Me.ButtonItem18.ImagePaddingHorizontal = 2
        Me.ButtonItem18.ImagePaddingVertical = 2
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.PressedImage = CType(resources.GetObject("ButtonItem18.PressedImage"), System.Drawing.Image)
        Me.ButtonItem18.ShowSubItems = False
        Me.ButtonItem18.Text = "&File"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.AutoExpandOnClick = True
        Me.ButtonItem19.CanCustomize = False
        Me.ButtonItem19.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem19.HoverImage = CType(resources.GetObject("ButtonItem19.HoverImage"), System.Drawing.Image)
        Me.ButtonItem19.Image = CType(resources.GetObject("ButtonItem19.Image"), System.Drawing.Image)
        Me.ButtonItem19.ImagePaddingHorizontal = 2
        Me.ButtonItem19.ImagePaddingVertical = 2
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.PressedImage = CType(resources.GetObject("ButtonItem19.PressedImage"), System.Drawing.Image)
        Me.ButtonItem19.ShowSubItems = False
        Me.ButtonItem19.Text = "&File"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.AutoExpandOnClick = True
        Me.ButtonItem20.CanCustomize = False
        Me.ButtonItem20.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonItem20.HoverImage = CType(resources.GetObject("ButtonItem20.HoverImage"), System.Drawing.Image)
        Me.ButtonItem20.Image = CType(resources.GetObject("ButtonItem20.Image"), System.Drawing.Image)
        Me.ButtonItem20.ImagePaddingHorizontal = 2
        Me.ButtonItem20.ImagePaddingVertical = 2
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.PressedImage = CType(resources.GetObject("ButtonItem20.PressedImage"), System.Drawing.Image)
        Me.ButtonItem20.ShowSubItems = False
        Me.ButtonItem20.Text = "&File"
        '
        'STip
        '
        Me.STip.DefaultFont = New System.Drawing.Font("Tahoma", 8.25!)
        Me.STip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.STip.PositionBelowControl = False
        '
        'fMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(987, 746)
        Me.Controls.Add(Me.Ribbon)
        Me.Controls.Add(Me.Status)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "fMain"
        Me.Text = "Date & Time Calculator Trial"
        Me.Ribbon.ResumeLayout(False)
        Me.Ribbon.PerformLayout()
        Me.RibbonPanel8.ResumeLayout(False)
        Me.pac1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pa4.ResumeLayout(False)
        Me.pa2.ResumeLayout(False)
        Me.pa1.ResumeLayout(False)
        Me.pa3.ResumeLayout(False)
        Me.RibbonPanel6.ResumeLayout(False)
        Me.ExpandablePanel7.ResumeLayout(False)
        Me.ExpandablePanel6.ResumeLayout(False)
        Me.ExpandablePanel6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RibbonPanel5.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.RibbonPanel7.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.PanelEx8.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pc3.ResumeLayout(False)
        Me.pc4.ResumeLayout(False)
        Me.pc2.ResumeLayout(False)
        Me.pc1.ResumeLayout(False)
        CType(Me.Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
