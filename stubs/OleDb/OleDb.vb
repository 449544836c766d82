' Stand-in for OLE DB with the Access engine, which Mono does not implement ("OleDb is not
' implemented") and no package registry serves. It is compiled into the program, where these types
' take precedence over System.Data's, and hands every statement on to SQLite through
' Mono.Data.Sqlite. Only the members the program calls are here.

Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Opens the SQLite file that the connection string's Data Source names; the Provider is
    ''' ignored.
    ''' </summary>
    Public Class OleDbConnection

        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim Builder As New Common.DbConnectionStringBuilder()
            Builder.ConnectionString = connectionString
            Connection = New SqliteConnection("Data Source=" & Builder("Data Source").ToString())
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Connection.State
            End Get
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

    End Class

    ''' <summary>
    ''' Runs a statement on SQLite as written, but for the Access form "DELETE t.* FROM t", which
    ''' becomes "DELETE FROM t". Parameters bind to the ? placeholders by position.
    ''' </summary>
    Public Class OleDbCommand

        Friend ReadOnly Command As New SqliteCommand()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Command.CommandText = Text.RegularExpressions.Regex.Replace(cmdText, "^\s*DELETE\s+\S+\.\*\s+FROM\s", "DELETE FROM ", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Command.Connection = connection.Connection
        End Sub

        Public ReadOnly Property Parameters() As New OleDbParameterCollection(Command)

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Command.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        ''' <summary>
        ''' The name is dropped: as in OLE DB, the value binds to the next ? placeholder.
        ''' </summary>
        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim Parameter As New SqliteParameter()
            Parameter.Value = value
            Command.Parameters.Add(Parameter)
            Return Parameter
        End Function

    End Class

    Public Class OleDbDataReader

        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return Reader.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub

    End Class

    Public Class OleDbDataAdapter

        Private ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Adapter = New SqliteDataAdapter(selectCommand.Command)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

    End Class

End Namespace
