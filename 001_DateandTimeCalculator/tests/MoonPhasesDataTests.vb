''' <summary>
''' The moon phase data calls, run on a copy of the shipped data.
''' </summary>
Public Class MoonPhasesDataTests
    Implements IDisposable
    ''' <summary>
    ''' Keeps the connection string so Dispose can put it back, because every other caller of
    ''' Main.c_dbCon sees the change made in the constructor.
    ''' </summary>
    Private ReadOnly _con As String = Main.c_dbCon
    ''' <summary>
    ''' Each instance gets a random folder, and xUnit makes one instance per test, so no two tests
    ''' share a copy.
    ''' </summary>
    Private ReadOnly _dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        IO.Directory.CreateDirectory(_dir)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "DTC.sql"), IO.Path.Combine(_dir, "DTC.sql"))
        ' The Jet 4.0 OLE DB provider runs only in a 32-bit process.
        Main.c_dbCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _dir & "\DTC.mdb"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.c_dbCon = _con
        ' Deletes the copy recursively once the test is done.
        IO.Directory.Delete(_dir, True)
    End Sub

    Private Function Rows(ByVal sql As String) As DataRowCollection
        Return Main.OleReturnQuery(Main.c_dbCon, sql).Rows
    End Function

    Private Function Loaded() As MoonPhases
        Dim phases As New MoonPhases
        ' Ordering by ID makes list positions follow IDs, so after ID 3 is removed, ID 4 sits at
        ' index 2.
        For Each r As DataRow In Rows("SELECT * FROM MoonPhases ORDER BY ID")
            phases.Add(New MoonPhase(r("Name"), r("Description"), r("DescriptionEx"), r("ID")))
        Next
        Return phases
    End Function

    <Fact>
    Public Sub AddDB_InsertsTheRowAndTakesItsID_RemoveDBDeletesIt()
        Dim phases As New MoonPhases
        Dim changes As Integer = 0
        AddHandler phases.MoonPhasesChanged, Sub() changes += 1
        ' The ID passed in is 0. After the insert, the item carries the ID that the database gave
        ' the row (9, after the eight shipped phases).
        phases.AddDB(New MoonPhase("Blue Moon", "It's the second full moon", "Rare", 0))
        Assert.Equal(9, phases(0).ID)
        Assert.Equal("It's the second full moon", Rows("SELECT [Description] FROM MoonPhases WHERE [ID]=9")(0)(0))
        phases.RemoveDB(0)
        Assert.Equal(0, phases.Count)
        Assert.Equal(0, Rows("SELECT * FROM MoonPhases WHERE [ID]=9").Count)
        ' One change is counted for AddDB and one for RemoveDB.
        Assert.Equal(2, changes)
    End Sub

    <Fact>
    Public Sub RemoveByIDDB_RemovesThatRowAndTellsOnce_AndLookupsFollow()
        Dim phases As MoonPhases = Loaded()
        Dim changes As Integer = 0
        AddHandler phases.MoonPhasesChanged, Sub() changes += 1
        phases.RemoveByIDDB(3)
        Assert.Equal(1, changes)
        Assert.Equal(7, phases.Count)
        Assert.Equal(7, Rows("SELECT * FROM MoonPhases").Count)
        Assert.Null(phases.GetByDBID(3))
        Assert.Equal("Waxing Gibbous", phases.GetByDBID(4).Name)
        Assert.Equal(2, phases.GetIndexByDBID(4))
        Assert.Equal(-1, phases.GetIndexByDBID(3))
    End Sub

    <Fact>
    Public Sub Setters_UpdateTheRowOfTheirID()
        Dim phase As MoonPhase = Loaded().GetByDBID(1)
        ' Each setter writes its column at once. The last check shows that other rows are left
        ' alone.
        phase.Name = "Dark Moon"
        phase.Description = "Unlit"
        phase.DescriptionEx = "Age 0"
        Dim row As DataRow = Rows("SELECT * FROM MoonPhases WHERE [ID]=1")(0)
        Assert.Equal(New Object() {"Dark Moon", "Unlit", "Age 0"}, New Object() {row("Name"), row("Description"), row("DescriptionEx")})
        Assert.Equal("Waxing Crescent", Rows("SELECT [Name] FROM MoonPhases WHERE [ID]=2")(0)(0))
    End Sub
End Class
