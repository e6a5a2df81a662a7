' Stand-in for System.Data.SqlServerCe.SqlCeTransaction (SQL Server Compact): a transaction on the SQLite
' connection behind a SqlCeConnection (Mono.Data.Sqlite).
Public Class SqlCeTransaction
    Inherits DbTransaction

    Private ReadOnly _connection As SqlCeConnection
    Friend ReadOnly Inner As SqliteTransaction

    Friend Sub New(ByVal connection As SqlCeConnection, ByVal inner As SqliteTransaction)
        _connection = connection
        Me.Inner = inner
    End Sub

    Public Shadows ReadOnly Property Connection() As SqlCeConnection
        Get
            Return _connection
        End Get
    End Property

    Protected Overrides ReadOnly Property DbConnection() As DbConnection
        Get
            Return _connection
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
        Get
            Return Inner.IsolationLevel
        End Get
    End Property

    Public Overrides Sub Commit()
        Inner.Commit()
    End Sub

    Public Overrides Sub Rollback()
        Inner.Rollback()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Inner.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
