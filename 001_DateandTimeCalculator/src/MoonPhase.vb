''' <summary>
''' Holds one moon phase's name, descriptions and database ID, and writes each later change to Name,
''' Description or DescriptionEx back to the MoonPhases table row whose [id] equals ID. The
''' constructor fills the fields directly and sets _dbbound only at its end, so building an object
''' sends no UPDATE. Setting ID changes only the field, which decides which row later text changes
''' go to.
''' </summary>
Public Class MoonPhase
    Private _name As String
    Private _description As String
    Private _descriptionex As String
    Private _id As Integer

    Private _dbbound As Boolean = False

    Public Sub New(ByVal aName As String, ByVal aDescription As String, ByVal aDescriptionEx As String, ByVal aID As Integer)
        _dbbound = False
        _name = aName
        _description = aDescription
        _descriptionex = aDescriptionEx
        _id = aID
        _dbbound = True
    End Sub

    Public Property ID() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            ' No UPDATE is sent here; AddDB uses this to store the ID the database gave a newly
            ' inserted row.
            _id = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            Me._name = value
            ' Each single quote is doubled so the value stays inside the SQL string literal, e.g.
            ' O'Neil becomes O''Neil.
            If _dbbound Then OleExecuteNoQuery(c_dbCon, "UPDATE MoonPhases SET [Name]='" & Replace(value, "'", "''") & "' WHERE [id]=" & ID)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            Me._description = value
            If _dbbound Then OleExecuteNoQuery(c_dbCon, "UPDATE MoonPhases SET [Description]='" & Replace(value, "'", "''") & "' WHERE [id]=" & ID)
        End Set
    End Property

    Public Property DescriptionEx() As String
        Get
            Return _descriptionex
        End Get
        Set(ByVal value As String)
            Me._descriptionex = value
            If _dbbound Then OleExecuteNoQuery(c_dbCon, "UPDATE MoonPhases SET [DescriptionEx]='" & Replace(value, "'", "''") & "' WHERE [id]=" & ID)
        End Set
    End Property
End Class
