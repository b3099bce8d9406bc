' Holds part of a ribbon form built on the DotNetBar Office2007RibbonForm base: its Dispose
' override, the controls it declares, and the private fields that keep selection, panel-type and
' task state. Dispose first releases the components container and then calls the base form's
' Dispose. The WithEvents control fields let handler methods bind to control events through
' Handles clauses. The state fields are grouped into two SelectionInfo values, ten PanelType
' values, and a current DataRowView with two more SelectionInfo values.
Imports DateLib.Functions
Imports Date_and_Time_Calculator.Main

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is True only on an explicit Dispose call, so the container is
        ' released only then. The Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed last, after the container, and this call runs whatever the
        ' flag is, so the form's own resources are always handed to the base class.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one of them moves any
    ''' Handles-bound handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents c2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pac2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents bTaskCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btc1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btc2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bc2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bc3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bc1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents blCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents blClear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents blPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tLog As System.Windows.Forms.TextBox
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents bBDCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dBD As Date_and_Time_Calculator.DatePanel
    Friend WithEvents tBD As System.Windows.Forms.TextBox
    Friend WithEvents bExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents bDDCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonX4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bDDPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents tDDFetal As Date_and_Time_Calculator.TIPanel
    Friend WithEvents tDDCycle As Date_and_Time_Calculator.TIPanel
    Friend WithEvents tDDLuteal As Date_and_Time_Calculator.TIPanel
    Friend WithEvents dDD As Date_and_Time_Calculator.DatePanel
    Friend WithEvents dDDDue As Date_and_Time_Calculator.DatePanel
    Friend WithEvents ExpandablePanel7 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ExpandablePanel6 As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lPVersion As System.Windows.Forms.Label
    Friend WithEvents lPName As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents TIP2 As Date_and_Time_Calculator.TIPanel
    Friend WithEvents STip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents baOrderFV As DevComponents.DotNetBar.ButtonX
    Friend WithEvents bOrderFV As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bmOrderFV As DevComponents.DotNetBar.ButtonItem

#Region " Declarations "

#Region "Clocks / Calculators "

#Region "Selection Info"

    ''' <summary>
    ''' There are two selection slots of the same type, kept apart from the pair of task
    ''' SelectionInfo fields declared further down.
    ''' </summary>
    Private _selected1 As SelectionInfo
    Private _selected2 As SelectionInfo

#End Region

#End Region

    ''' <summary>
    ''' These ten fields form two groups of five with matching names, and the second group adds the
    ''' suffix 2. Each group has two dp fields and three tip fields, so a change to one group
    ''' usually needs the same change in the other.
    ''' </summary>
    Private _dp1pt As PanelType
    Private _dp2pt As PanelType
    Private _tip1pt As PanelType
    Private _tip2pt As PanelType
    Private _tip3pt As PanelType
    Private _dp1pt2 As PanelType
    Private _dp2pt2 As PanelType
    Private _tip1pt2 As PanelType
    Private _tip2pt2 As PanelType
    Private _tip3pt2 As PanelType

#Region "Tasks"

    ''' <summary>
    ''' A DataRowView is a view onto a row of a DataView rather than a snapshot of it, so later
    ''' edits to that row show through this field.
    ''' </summary>
    Private _curtaskrow As DataRowView
    ''' <summary>
    ''' This task pair uses the same SelectionInfo type as _selected1 and _selected2 but is stored
    ''' separately, so changing one pair leaves the other pair as it was.
    ''' </summary>
    Private _tasko1 As SelectionInfo
    Private _tasko2 As SelectionInfo

#End Region

#End Region

End Class
