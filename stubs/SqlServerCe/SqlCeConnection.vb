' Stand-in for System.Data.SqlServerCe.SqlCeConnection (SQL Server Compact), handing on to SQLite
' through Mono.Data.Sqlite. The Data Source of the SQL CE connection string ("Data Source=|DataDirectory|\X.sdf;...")
' names the database file, which holds a SQLite database here (|DataDirectory| is the AppDomain's DataDirectory or
' the program's folder; backslashes become the path separator). Password and the other SQL CE keys are not used.
Public Class SqlCeConnection
    Inherits DbConnection

    Private _connectionString As String = ""
    Friend Inner As SqliteConnection

    Public Sub New()
    End Sub

    Public Sub New(ByVal connectionString As String)
        Me.ConnectionString = connectionString
    End Sub

    Public Overrides Property ConnectionString() As String
        Get
            Return _connectionString
        End Get
        Set(ByVal value As String)
            If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is open.")
            _connectionString = If(value, "")
        End Set
    End Property

    ' The database file the connection string names.
    Public Overrides ReadOnly Property DataSource() As String
        Get
            Dim b As New DbConnectionStringBuilder()
            b.ConnectionString = _connectionString
            Dim src As Object = Nothing
            If Not b.TryGetValue("Data Source", src) AndAlso Not b.TryGetValue("DataSource", src) Then Return ""
            Dim file As String = CStr(src)
            Const DataDirectory As String = "|DataDirectory|"
            If file.StartsWith(DataDirectory, StringComparison.OrdinalIgnoreCase) Then
                Dim dir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(dir) Then dir = AppDomain.CurrentDomain.BaseDirectory
                file = Path.Combine(dir, file.Substring(DataDirectory.Length).TrimStart("\"c, "/"c))
            End If
            Return file.Replace("\"c, Path.DirectorySeparatorChar)
        End Get
    End Property

    Public Overrides ReadOnly Property Database() As String
        Get
            Return DataSource
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion() As String
        Get
            If Inner Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            Return Inner.ServerVersion
        End Get
    End Property

    Public Overrides ReadOnly Property State() As ConnectionState
        Get
            If Inner Is Nothing Then Return ConnectionState.Closed
            Return Inner.State
        End Get
    End Property

    Public Overrides Sub Open()
        If State <> ConnectionState.Closed Then Throw New InvalidOperationException("The connection is already open.")
        Dim file As String = DataSource
        If file = "" Then Throw New ArgumentException("The connection string names no Data Source.")
        Dim b As New SqliteConnectionStringBuilder()
        b.DataSource = file
        Inner = New SqliteConnection(b.ConnectionString)
        Try
            Inner.Open()
        Catch
            Inner.Dispose()
            Inner = Nothing
            Throw
        End Try
    End Sub

    Public Overrides Sub Close()
        If Inner Is Nothing Then Return
        Inner.Dispose()
        Inner = Nothing
    End Sub

    Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
        Throw New NotSupportedException("A SQL CE connection has one database.")
    End Sub

    Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
        If State <> ConnectionState.Open Then Throw New InvalidOperationException("BeginTransaction requires an open connection.")
        If isolationLevel <> IsolationLevel.Serializable Then isolationLevel = IsolationLevel.ReadCommitted
        Return New SqlCeTransaction(Me, Inner.BeginTransaction(isolationLevel))
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New SqlCeCommand() With {.Connection = Me}
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub
End Class
