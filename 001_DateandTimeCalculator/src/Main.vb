Imports System.Data.OleDb



Public Module [Main]

    ''' <summary>
    ''' Phase, age, the date they were computed for and an image index, carried together for one
    ''' moon calculation.
    ''' </summary>
    Public Structure MoonInfo
        Dim Phase As MoonPhase
        Dim Age As TimeSpan
        Dim CalculationDate As Date
        Dim ImageIndex As Integer
    End Structure

    ''' <summary>
    ''' One operand of a calculation: a date or a time interval, as SelectionType tells.
    ''' </summary>
    Public Structure SelectionInfo
        Dim SelectionType As SelectionType
        Dim DateTime As Date
        Dim TimeInterval As TimeSpan
    End Structure

    Public Sub CloseTranslucentForm(ByVal aForm As Form)
        aForm.Close()
        aForm.Dispose()
        aForm = Nothing
    End Sub

    ''' <summary>
    ''' The trial reminder text is always appended to aMessage on a new line.
    ''' </summary>
    Public Sub STM(ByVal aMessage As String, ByVal aCountDown As Integer)
        Dim fTranslusentMessageForm As ContainerWindow
        fTranslusentMessageForm = New ContainerWindow()

        Dim Content As New TM

        Content.Prepare(aMessage & vbCrLf & "You should order full version of this program to unlock all features and experience complete functionality!", aCountDown)
        fTranslusentMessageForm.Prepare(New Point(10, 20), Content)

        fTranslusentMessageForm.ShowDialog()
    End Sub
    ''' <summary>
    ''' These three differ only in the ref value of the order page address, which they hand to
    ''' Process.Start (here the stand-in in stubs/Shell/Process.vb).
    ''' </summary>
    Public Sub DoOrder()
        System.Diagnostics.Process.Start("http://www.valmelor.com/Order/sworder.aspx?id=21&t=u&ref=orderreminder")
    End Sub
    Public Sub DoOrderAbout()
        System.Diagnostics.Process.Start("http://www.valmelor.com/Order/sworder.aspx?id=21&t=u&ref=about")
    End Sub
    Public Sub DoOrderMenu()
        System.Diagnostics.Process.Start("http://www.valmelor.com/Order/sworder.aspx?id=21&t=u&ref=menu")
    End Sub

#Region "Astronomic"
    Public c_SynodicMonthDays As Double = 29.530588853
    ''' <summary>
    ''' Built once, when the module initializes, from the executable's folder. The Jet 4.0 provider
    ''' loads only into 32-bit processes.
    ''' </summary>
    Public c_dbCon As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
     New IO.DirectoryInfo(Application.ExecutablePath).Parent.FullName & _
     "\Data\DTC.mdb"

    Public vMoonPhases As New MoonPhases
    Public vTasks As DataTable

    Public Function JulianDay(ByVal aDate As Date) As Double
        Dim ld As Integer = aDate.Day
        Dim lm As Integer = aDate.Month
        Dim ly As Integer = aDate.Year
        ' January and February count as months 13 and 14 of the year before.
        If lm <= 2 Then
            ly -= 1
            lm += 12
        End If

        Return (2 - (ly \ 100) + ((ly \ 100) \ 4) + ld + Int(365.25 * (ly + 4716)) + Int(30.6001 * (lm + 1))) - 1524.5
    End Function

    Public Function SynodicMonth(ByVal aDate As Date) As Double
        ' Grows slightly with the year. For the year 2000: 29.530588853 + 0.000004324 =
        ' 29.530593177 days.
        Return c_SynodicMonthDays + 0.000000002162 * aDate.Year
    End Function
    Public Function MoonAge(ByVal aDate As Date) As Double
        ' Counts from the new moon of 6 January 2000, 18:14 UT (Julian day 2451550.26). Mod keeps
        ' the sign of the dividend, so dates before the reference Julian day give a negative age.
        Return (JulianDay(aDate) - 2451550.26) Mod SynodicMonth(aDate)
    End Function

    ''' <summary>
    ''' The phase is the eighth of the synodic month the age falls in, NewMoon centred on age 0;
    ''' the image index is the whole days of age, 0 to 29.
    ''' </summary>
    Public Function GetMoonInfo(ByVal aDate As Date) As MoonInfo
        Dim vmi As MoonInfo
        Dim age As Double = MoonAge(aDate)
        If age < 0 Then age += SynodicMonth(aDate)
        vmi.Age = TimeSpan.FromDays(age)
        vmi.Phase = vMoonPhases.GetByDBID(CInt(Math.Floor(age / SynodicMonth(aDate) * 8 + 0.5)) Mod 8 + MoonPhaseType.NewMoon)
        vmi.ImageIndex = CInt(Math.Floor(age))
        vmi.CalculationDate = aDate
        Return vmi
    End Function

    Public Enum MoonPhaseType
        NewMoon = 1
        WaxingCrescent
        FirstQuarter
        WaxingGibbous
        FullMoon
        WanningGibbous
        LastQuarter
        WanningCrescent
    End Enum

    ''' <summary>
    ''' Appends without clearing vMoonPhases, so a second call duplicates every phase.
    ''' </summary>
    Public Sub LoadMoonPhases()
        Dim DT As DataTable
        Dim DR As DataRow
        DT = OleReturnQuery(c_dbCon, "SELECT * FROM MoonPhases")
        For Each DR In DT.Rows
            vMoonPhases.Add(New MoonPhase(DR("Name"), DR("Description"), DR("DescriptionEx"), DR("ID")))
        Next
    End Sub
#End Region

#Region "Data access"
    ''' <summary>
    ''' Fill opens and closes the connection itself. A query that matches no rows still yields a
    ''' table with zero rows.
    ''' </summary>
    Public Function OleReturnQuery(ByVal conString As String, ByVal sqlString As String) As DataTable
        Dim oda As New OleDbDataAdapter("", conString)
        Dim ds As New DataSet("RSet")

        oda.SelectCommand.CommandText = sqlString

        oda.Fill(ds)

        Return ds.Tables(0)

    End Function
    ''' <summary>
    ''' Opens a separate connection for each statement.
    ''' </summary>
    Public Sub OleExecuteNoQuery(ByVal conString As String, ByVal sqlString As String)
        Dim moleConn As OleDbConnection
        Dim moleCMD As OleDbCommand
        moleConn = New OleDbConnection(conString)
        moleConn.Open()
        Try
            moleCMD = New OleDbCommand(sqlString, moleConn)
            moleCMD.ExecuteNonQuery()
        Finally
            moleConn.Close()
        End Try
    End Sub

#End Region

#Region "Window rendering objects"
    Public Enum PlayDirection
        None = 0
        Forward
        Backward
    End Enum

    Public Enum PanelType
        Normal = 0
        Active
        Selected
        Available
        Disabled
        Result
    End Enum

    Public Enum SelectionType
        DateTime = 1
        TimeInterval
    End Enum

    Public Enum OperationType
        Add = 1
        Subtract
    End Enum

    Public _loading As Boolean = True
#End Region

End Module
