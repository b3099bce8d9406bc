''' <summary>
''' Checks the program's start and end. Before the first test, App has recorded that the reminder
''' was seen and how many seconds start took. The main window then shows six visible ribbon tabs
''' whose clicks switch panels. A new fMain raises the reminder both on showing and on closing. The
''' order button writes its page line to the console.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_ShowsTheReminderThenTheMainWindowWithItsTabs()
        Dim f As fMain = App.Form
        Assert.True(App.StartReminderSeen)
        ' The seconds are passed as the failure message.
        Assert.True(App.StartSeconds >= 10, App.StartSeconds.ToString)
        UI(Sub()
               Assert.True(f.Visible)
               Assert.False(ReminderOpen())
               Assert.Equal(New String() {"Common Calculations", "Basic Calculations", "Birth Date", "Due Date", "Calculations Log", "About"}, _
                            f.Ribbon.Items.OfType(Of DevComponents.DotNetBar.RibbonTabItem)().Where(Function(t) t.Visible).Select(Function(t) t.Text).ToArray())
               Click(f.Ribbon, "RibbonTabItem5")
               Assert.True(f.RibbonPanel6.Visible)
               Assert.False(f.RibbonPanel8.Visible)
               Click(f.Ribbon, "RibbonTabItem7")
               Assert.True(f.RibbonPanel8.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheWindow_ShowsTheReminderThenCloses()
        Dim f2 As fMain = Nothing
        ' As in a new run of the program, the form loads its defaults first.
        Main._loading = True
        Assert.True(ShowsReminder(Sub()
                                      f2 = New fMain()
                                      f2.Show()
                                  End Sub))
        Assert.True(ShowsReminder(Sub() f2.Close()))
        UI(Sub() Assert.True(f2.IsDisposed))
    End Sub

    <Fact>
    Public Sub OrderFullVersion_HandsTheOrderAddressToProcessStart()
        Dim out As New IO.StringWriter()
        Dim stdout As IO.TextWriter = Console.Out
        ' Captures console output, and Finally restores it even if the click throws.
        Console.SetOut(out)
        Try
            UI(Sub() Click(App.Form.Ribbon, "bOrderFV"))
        Finally
            Console.SetOut(stdout)
        End Try
        ' Trim drops the newline that WriteLine adds.
        Assert.Equal("Order page: http://www.valmelor.com/Order/sworder.aspx?id=21&t=u&ref=menu", out.ToString().Trim())
        ' Ordering leaves the main window open.
        UI(Sub() Assert.True(App.Form.Visible))
    End Sub
End Class
