Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Instrumentation
Partial Class fMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents Ribbon As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rbOptions As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents Clocks As System.Windows.Forms.Timer
    Friend WithEvents DP1 As Date_and_Time_Calculator.DatePanel
    Friend WithEvents DP2 As Date_and_Time_Calculator.DatePanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TIP3 As Date_and_Time_Calculator.TIPanel
    Friend WithEvents TIP1 As Date_and_Time_Calculator.TIPanel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents bStartCalc As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pc3 As System.Windows.Forms.Panel
    Friend WithEvents pc2 As System.Windows.Forms.Panel
    Friend WithEvents pc1 As System.Windows.Forms.Panel
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents bCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pc4 As System.Windows.Forms.Panel
    Friend WithEvents bSubtract As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem2 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem3 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rtiBD As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Status As DevComponents.DotNetBar.Bar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RibbonPanel8 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel7 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem7 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents rtiLog As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem5 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pa2 As System.Windows.Forms.Panel
    Friend WithEvents l2 As System.Windows.Forms.Label
    Friend WithEvents c1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pa1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pa4 As System.Windows.Forms.Panel
    Friend WithEvents l4 As System.Windows.Forms.Label
    Friend WithEvents btHome As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btRestart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pac1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lDescr As System.Windows.Forms.Label
    Friend WithEvents lTitle As System.Windows.Forms.Label
    Friend WithEvents TP As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents IP As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pa3 As System.Windows.Forms.Panel
    Friend WithEvents l3 As System.Windows.Forms.Label

End Class
