' Stand-in for System.Data.OleDb with the Jet provider, which can't be had off Windows: only the
' members that main.vb calls. The SQL runs as given on SQLite (Mono.Data.Sqlite), in the file that
' the connection string's Data Source names; the "?" values are bound by position.
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbConnection

        Friend ReadOnly Connection As SqliteConnection
        ' As with OLE DB, a connection serves one open reader at a time.
        Friend OpenReader As OleDbDataReader

        Public Sub New(ByVal connectionString As String)
            ' SQLite takes the Data Source and passes over the Provider key.
            Connection = New SqliteConnection(connectionString)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

    End Class

    Public Class OleDbCommand

        Private ReadOnly Command As SqliteCommand
        Private ReadOnly Connection As OleDbConnection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Command = New SqliteCommand(sql, connection.Connection)
            Me.Connection = connection
        End Sub

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Command)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            If Connection.OpenReader IsNot Nothing Then
                Throw New InvalidOperationException("A reader is still open on this connection: close it first.")
            End If
            ' The rows are read at once, so no statement stays open on the file.
            Dim table As New DataTable
            Using reader As SqliteDataReader = Command.ExecuteReader()
                table.Load(reader)
            End Using
            Connection.OpenReader = New OleDbDataReader(table, Connection)
            Return Connection.OpenReader
        End Function

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        ' OLE DB ignores the name; an unnamed SQLite parameter binds to the next "?".
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Command.Parameters.Add(New SqliteParameter With {.Value = value})
        End Sub

    End Class

    Public Class OleDbDataReader

        Private ReadOnly Table As DataTable
        Private ReadOnly Connection As OleDbConnection
        Private Row As Integer = -1

        Friend Sub New(ByVal table As DataTable, ByVal connection As OleDbConnection)
            Me.Table = table
            Me.Connection = connection
        End Sub

        Public Sub Close()
            Connection.OpenReader = Nothing
        End Sub

        Public Function Read() As Boolean
            Row += 1
            Return Row < Table.Rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Table.Rows(Row)(name)
            End Get
        End Property

    End Class

End Namespace
