' Stand-in for System.Data.SqlServerCe.SqlCeCommand (SQL Server Compact): runs its SQL text with its
' parameters on the SQLite database behind its SqlCeConnection (Mono.Data.Sqlite).
Public Class SqlCeCommand
    Inherits DbCommand

    Private ReadOnly _parameters As New SqlCeParameterCollection()
    Private _connection As SqlCeConnection
    Private _transaction As SqlCeTransaction
    Private _commandText As String = ""
    Private _running As SqliteCommand

    Public Sub New()
    End Sub

    Public Sub New(ByVal commandText As String)
        Me.CommandText = commandText
    End Sub

    Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
        Me.CommandText = commandText
        Me.Connection = connection
    End Sub

    Public Overrides Property CommandText() As String
        Get
            Return _commandText
        End Get
        Set(ByVal value As String)
            _commandText = If(value, "")
        End Set
    End Property

    Public Overrides Property CommandTimeout() As Integer
    Public Overrides Property CommandType() As CommandType = CommandType.Text
    Public Overrides Property DesignTimeVisible() As Boolean = True
    Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.None

    Public Shadows Property Connection() As SqlCeConnection
        Get
            Return _connection
        End Get
        Set(ByVal value As SqlCeConnection)
            _connection = value
        End Set
    End Property

    Protected Overrides Property DbConnection() As DbConnection
        Get
            Return _connection
        End Get
        Set(ByVal value As DbConnection)
            _connection = CType(value, SqlCeConnection)
        End Set
    End Property

    Public Shadows Property Transaction() As SqlCeTransaction
        Get
            Return _transaction
        End Get
        Set(ByVal value As SqlCeTransaction)
            _transaction = value
        End Set
    End Property

    Protected Overrides Property DbTransaction() As DbTransaction
        Get
            Return _transaction
        End Get
        Set(ByVal value As DbTransaction)
            _transaction = CType(value, SqlCeTransaction)
        End Set
    End Property

    Public Shadows ReadOnly Property Parameters() As SqlCeParameterCollection
        Get
            Return _parameters
        End Get
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
        Get
            Return _parameters
        End Get
    End Property

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return New SqlCeParameter()
    End Function

    ' The SQLite command that runs this one: same text, each parameter's name and value.
    Private Function ToSqlite() As SqliteCommand
        If _connection Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
        If _connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("The command requires an open connection; the connection's current state is closed.")
        Dim text As String = _commandText
        Select Case CommandType
            Case CommandType.TableDirect
                text = "SELECT * FROM [" & _commandText & "]"
            Case CommandType.StoredProcedure
                Throw New NotSupportedException("SQL CE has no stored procedures.")
        End Select
        Dim cmd As New SqliteCommand(text, _connection.Inner)
        If _transaction IsNot Nothing Then cmd.Transaction = _transaction.Inner
        cmd.CommandTimeout = CommandTimeout
        For Each p As SqlCeParameter In _parameters
            Dim value As Object = If(p.Value, DBNull.Value)
            cmd.Parameters.Add(New SqliteParameter(p.ParameterName, value))
        Next
        _running = cmd
        Return cmd
    End Function

    Public Overrides Function ExecuteNonQuery() As Integer
        Using cmd As SqliteCommand = ToSqlite()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Using cmd As SqliteCommand = ToSqlite()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return ToSqlite().ExecuteReader(behavior)
    End Function

    Public Overrides Sub Prepare()
    End Sub

    Public Overrides Sub Cancel()
        If _running IsNot Nothing Then _running.Cancel()
    End Sub
End Class
