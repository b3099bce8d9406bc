Imports System.Threading

''' <summary>
''' Runs the calculator's main form as the program does, on a UI thread of its own, and runs the
''' tests' steps on that thread.
''' </summary>
Public Module App
    Private _form As fMain
    Public StartReminderSeen As Boolean
    Public StartSeconds As Double

    Public ReadOnly Property Form() As fMain
        Get
            If _form Is Nothing Then Start()
            Return _form
        End Get
    End Property

    Private Sub Start()
        ' The calculator reads Data and Graphics beside the running executable, here the test host.
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        If Application.StartupPath <> here Then
            For Each folder As String In New String() {"Data", "Graphics"}
                FileIO.FileSystem.CopyDirectory(IO.Path.Combine(here, folder), IO.Path.Combine(Application.StartupPath, folder), True)
            Next
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, "Data", "DTC.mdb"))
        End If
        Dim shown As New ManualResetEvent(False)
        Dim failure As Exception = Nothing
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Dim t As New Thread(Sub()
                                Try
                                    Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
                                    _form = New fMain()
                                    AddHandler _form.Shown, Sub() shown.Set()
                                    Application.Run(_form)
                                Catch ex As Exception
                                    failure = ex
                                    shown.Set()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Do Until shown.WaitOne(100)
            If ReminderOpen() Then StartReminderSeen = True
        Loop
        If failure IsNot Nothing Then Throw New Exception("The main form did not start.", failure)
        StartSeconds = watch.Elapsed.TotalSeconds
    End Sub

    Public Function ReminderOpen() As Boolean
        Try
            Return Application.OpenForms.OfType(Of ContainerWindow)().Any(Function(w) w.Controls.OfType(Of TM)().Any())
        Catch ex As InvalidOperationException
            ' The UI thread changed the open forms while they were read.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a step on the UI thread and tells whether the trial reminder showed meanwhile.
    ''' </summary>
    Public Function ShowsReminder(ByVal action As Action) As Boolean
        Dim seen As Boolean = False
        Dim r As IAsyncResult = Form.BeginInvoke(action)
        Do Until r.AsyncWaitHandle.WaitOne(100)
            If ReminderOpen() Then seen = True
        Loop
        Form.EndInvoke(r)
        Return seen
    End Function

    Public Sub UI(ByVal action As Action)
        Form.Invoke(action)
    End Sub

    ''' <summary>
    ''' Clicks the button the user sees under that name, for a control or an item.
    ''' </summary>
    Public Sub Click(ByVal host As Control, ByVal name As String)
        host.Controls.Find(name, True).OfType(Of Button)().First().PerformClick()
    End Sub

    Public Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>
    ''' Hovers over a panel's header and presses it, as when an operand is picked.
    ''' </summary>
    Public Sub Pick(ByVal header As Control)
        Raise(header, "OnMouseEnter", EventArgs.Empty)
        Raise(header, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    ''' <summary>
    ''' Clicks a day of the shown month in a calendar: a header, the weekday names, six weeks.
    ''' </summary>
    Public Sub PickDay(ByVal mc As Pabo.Calendar.MonthCalendar, ByVal day As Date)
        Dim first As New Date(day.Year, day.Month, 1)
        Dim index As Integer = (day - first.AddDays(-CInt(first.DayOfWeek))).Days
        Dim head As Integer = mc.Font.Height + 6
        Dim w As Integer = mc.Width \ 7, h As Integer = (mc.Height - head) \ 7
        Raise(mc, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, (index Mod 7) * w + w \ 2, head + (1 + index \ 7) * h + h \ 2, 0))
    End Sub

    Public Function LastLogLine() As String
        Return Form.tLog.Lines.Where(Function(l) l <> "").LastOrDefault()
    End Function
End Module
