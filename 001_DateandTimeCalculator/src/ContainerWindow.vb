''' <summary>
''' A translucent borderless window, on top of the program, that holds one content control.
''' </summary>
Public Class ContainerWindow
    Inherits Form

    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        TopMost = True
        Opacity = 0.9
        BackColor = Color.FromArgb(175, 210, 255)
    End Sub

    ''' <summary>
    ''' Sets aContent into the window at aLocation and sizes the window to keep the same margin
    ''' around it.
    ''' </summary>
    Public Sub Prepare(ByVal aLocation As Point, ByVal aContent As Control)
        aContent.Location = aLocation
        Controls.Add(aContent)
        ClientSize = New Size(aContent.Right + aLocation.X, aContent.Bottom + aLocation.X)
    End Sub
End Class
