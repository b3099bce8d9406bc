''' <summary>
''' The trial reminder: a message, the seconds left and an order button. At zero it closes the
''' window it is in.
''' </summary>
Public Class TM
    Inherits UserControl

    ''' <summary>
    ''' Seconds still to show. Prepare sets it and each tick lowers it by one.
    ''' </summary>
    Private _countdown As Integer
    Private lMessage As New Label With {.Location = New Point(10, 10), .Size = New Size(400, 90)}
    Private lCountDown As New Label With {.Location = New Point(10, 112), .Size = New Size(250, 20)}
    Private WithEvents bOrder As New DevComponents.DotNetBar.ButtonX With {.Text = "Order Full Version...", .Location = New Point(270, 106), .Size = New Size(140, 26)}
    Private WithEvents T As New Timer With {.Interval = 1000}

    Public Sub New()
        Size = New Size(420, 140)
        BackColor = Color.FromArgb(227, 239, 255)
        Controls.AddRange(New Control() {lMessage, lCountDown, bOrder})
    End Sub

    ''' <summary>
    ''' The control should sit in a form before the count ends, because the last tick passes
    ''' FindForm() to Main.CloseTranslucentForm.
    ''' </summary>
    Public Sub Prepare(ByVal aMessage As String, ByVal aCountDown As Integer)
        lMessage.Text = aMessage
        _countdown = aCountDown
        ' Shows the starting value at once, so the label is filled before the first tick.
        ShowCountDown()
        T.Start()
    End Sub

    Private Sub ShowCountDown()
        lCountDown.Text = "This window closes in " & _countdown & " seconds."
    End Sub

    Private Sub T_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T.Tick
        _countdown -= 1
        ShowCountDown()
        ' <= means a start of 0 or less still closes on the first tick. A start of 10 closes after
        ' ten ticks, about ten seconds.
        If _countdown <= 0 Then
            T.Stop()
            Main.CloseTranslucentForm(FindForm())
        End If
    End Sub

    Private Sub bOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOrder.Click
        Main.DoOrder()
    End Sub
End Class
