' Stand-in for System.Data.OleDb and the Access engine, which Mono does not implement. It holds
' only the members the admission form calls and hands the work to SQLite through Mono.Data.Sqlite.
' A database file that does not exist yet is created from schema.sql beside the program.

Namespace OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection
        Private ReadOnly DataSource As String

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            ' Only the Data Source is read from the connection string and the Provider is ignored,
            ' so no Jet engine is involved, unlike the real OleDbConnection, which opens through
            ' the provider it names.
            DataSource = CStr(builder("Data Source"))
            Connection = New SqliteConnection("Data Source=" & DataSource)
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Connection.State
            End Get
        End Property

        Public Sub Open()
            Dim isNew As Boolean = Not IO.File.Exists(DataSource)
            Connection.Open()
            If isNew Then
                Dim schema As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")), Connection)
                schema.ExecuteNonQuery()
            End If
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Command As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Command = New SqliteCommand(sql, connection.Connection)
            Parameters = New OleDbParameterCollection(Command)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Command.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function
    End Class

    ''' <summary>
    ''' As in OLE DB, each "?" takes the parameter at its position, and the name is ignored.
    ''' </summary>
    Public Class OleDbParameterCollection
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Command.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return Reader(index)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Adapter = New SqliteDataAdapter(sql, connection.Connection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal table As String) As Integer
            Return Adapter.Fill(dataSet, table)
        End Function
    End Class

End Namespace
