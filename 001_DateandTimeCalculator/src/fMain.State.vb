' Holds the main ribbon form's flags, its chosen operation (default Add) and a log counter, and
' builds the form.
Imports DateLib
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class fMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Dim _calc As Boolean = False
    Dim _selection1 As Boolean = False
    Dim _opselection As Boolean = False
    Dim _selection2 As Boolean = False
    Dim _operationtype As Main.OperationType = Main.OperationType.Add


    Dim _logentry As Integer = 0

    Public Sub New()
        InitializeComponent()
        ' This runs after InitializeComponent, so the designer-created controls already exist.
        LoadTasks()
    End Sub

End Class
