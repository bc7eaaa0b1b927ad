' Stand-in for System.Data.OleDb, compiled into the program only off Windows: Mono implements no
' OLE DB and no Access engine can be had there. It holds only the members that Class_access_bd
' calls and hands the work to SQLite through Mono.Data.Sqlite, so greensmeta.mdb is an SQLite file.
' Declared in the program's own source, these classes are taken over System.Data's of the same name.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly file As String = ""
        ' As in OLE DB, a reader that is still open keeps the connection from any other command.
        Friend OpenReader As OleDbDataReader

        ''' <summary>
        ''' Takes the file (data source) and the mode (read, or read-write) from an OLE DB
        ''' connection string; provider and password mean nothing to SQLite.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim read_only As Boolean = False
            For Each part In connectionString.Split(";"c)
                Dim kv = part.Split({"="c}, 2)
                If kv.Length = 2 AndAlso kv(0).Trim().ToLower() = "data source" Then file = kv(1).Trim()
                If kv.Length = 2 AndAlso kv(0).Trim().ToLower() = "mode" Then read_only = kv(1).Trim().ToLower() = "read"
            Next
            Sqlite = New SqliteConnection("Data Source=" & file & ";Read Only=" & read_only)
        End Sub

        ' As Jet does, a file that isn't there is not opened (SQLite would create it).
        Public Sub Open()
            If Not IO.File.Exists(file) Then Throw New FileNotFoundException("Could not find file '" & file & "'.", file)
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The same command for SQLite. OLE DB binds ? markers by position, and so do unnamed SQLite
        ''' parameters. Jet takes TO as a column name and SQLite doesn't: outside quoted literals it
        ''' is bracketed, as Jet's dialect also allows.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            If Connection.OpenReader IsNot Nothing Then Throw New InvalidOperationException("The connection is busy: a data reader on it is still open.")
            Dim parts = CommandText.Split("'"c)
            For i = 0 To parts.Length - 1 Step 2
                parts(i) = Regex.Replace(parts(i), "\bTO\b", "[TO]")
            Next
            Dim cmd As New SqliteCommand(String.Join("'", parts), Connection.Sqlite)
            For Each value In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Connection.OpenReader = New OleDbDataReader(ToSqlite().ExecuteReader(), Connection)
            Return Connection.OpenReader
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return ToSqlite().ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader
        Private ReadOnly connection As OleDbConnection

        Friend Sub New(ByVal reader As SqliteDataReader, ByVal connection As OleDbConnection)
            Me.reader = reader
            Me.connection = connection
        End Sub

        Public Sub Close()
            reader.Close()
            connection.OpenReader = Nothing
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly selectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.selectCommand = selectCommand
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return New SqliteDataAdapter(selectCommand.ToSqlite()).Fill(dataTable)
        End Function
    End Class

End Namespace
