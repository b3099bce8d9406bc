' Stand-in for the Jet OLE DB engine behind Main.c_dbCon, which Mono's System.Data.OleDb does not
' implement. Compiled into the calculator, these classes take the place of System.Data's and
' hand the SQL on to SQLite (Mono.Data.Sqlite). The Data Source's backslashes are read as path
' separators, Jet's SELECT TOP n as LIMIT n, and a missing database file is created from the
' .sql file of the same name beside it.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim path As String = Regex.Match(connectionString, "Data Source=([^;]*)").Groups(1).Value.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim create As Boolean = Not File.Exists(path)
            Connection = New SqliteConnection("Data Source=" & path)
            If create Then
                Connection.Open()
                Using cmd As New SqliteCommand(File.ReadAllText(IO.Path.ChangeExtension(path, ".sql")), Connection)
                    cmd.ExecuteNonQuery()
                End Using
                Connection.Close()
            End If
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim m As Match = Regex.Match(CommandText, "^\s*SELECT\s+TOP\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim sql As String = If(m.Success, "SELECT " & m.Groups(2).Value & " LIMIT " & m.Groups(1).Value, CommandText)
            Return New SqliteCommand(sql, Connection.Connection)
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            SelectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        ''' <summary>
        ''' Opens and closes the connection itself, as Jet's adapter does.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Using cmd As SqliteCommand = SelectCommand.ToSqlite()
                Using da As New SqliteDataAdapter(cmd)
                    Return da.Fill(dataSet)
                End Using
            End Using
        End Function
    End Class

End Namespace
