' Stand-in for System.Data.SqlServerCe.SqlCeParameter (SQL Server Compact): a named parameter of a
' SqlCeCommand; its value is handed on to SQLite (Mono.Data.Sqlite). SourceColumn/SourceVersion let a data
' adapter fill it from a DataRow.
Public Class SqlCeParameter
    Inherits DbParameter

    Private _name As String = ""
    Private _sqlDbType As SqlDbType = SqlDbType.NVarChar
    Private _dbType As DbType = DbType.String

    Public Sub New()
    End Sub

    Public Sub New(ByVal parameterName As String, ByVal value As Object)
        Me.ParameterName = parameterName
        Me.Value = value
    End Sub

    Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer, ByVal direction As ParameterDirection,
                   ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String,
                   ByVal sourceVersion As DataRowVersion, ByVal value As Object)
        Me.ParameterName = parameterName
        Me.SqlDbType = dbType
        Me.Size = size
        Me.Direction = direction
        Me.IsNullable = isNullable
        Me.Precision = precision
        Me.Scale = scale
        Me.SourceColumn = sourceColumn
        Me.SourceVersion = sourceVersion
        Me.Value = value
    End Sub

    Public Overrides Property ParameterName() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = If(value, "")
        End Set
    End Property

    Public Property SqlDbType() As SqlDbType
        Get
            Return _sqlDbType
        End Get
        Set(ByVal value As SqlDbType)
            _sqlDbType = value
            _dbType = ToDbType(value)
        End Set
    End Property

    Public Overrides Property DbType() As DbType
        Get
            Return _dbType
        End Get
        Set(ByVal value As DbType)
            _dbType = value
        End Set
    End Property

    Public Overrides Sub ResetDbType()
        SqlDbType = SqlDbType.NVarChar
    End Sub

    Public Overrides Property Value() As Object

    Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input
    Public Overrides Property IsNullable() As Boolean
    Public Overrides Property Size() As Integer
    Public Overrides Property Precision() As Byte
    Public Overrides Property Scale() As Byte
    Public Overrides Property SourceColumn() As String = ""
    Public Overrides Property SourceColumnNullMapping() As Boolean
    Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current

    Private Shared Function ToDbType(ByVal t As SqlDbType) As DbType
        Select Case t
            Case SqlDbType.Bit : Return DbType.Boolean
            Case SqlDbType.TinyInt : Return DbType.Byte
            Case SqlDbType.SmallInt : Return DbType.Int16
            Case SqlDbType.Int : Return DbType.Int32
            Case SqlDbType.BigInt : Return DbType.Int64
            Case SqlDbType.Real : Return DbType.Single
            Case SqlDbType.Float : Return DbType.Double
            Case SqlDbType.Decimal, SqlDbType.Money : Return DbType.Decimal
            Case SqlDbType.DateTime : Return DbType.DateTime
            Case SqlDbType.UniqueIdentifier : Return DbType.Guid
            Case SqlDbType.Binary, SqlDbType.VarBinary, SqlDbType.Image, SqlDbType.Timestamp : Return DbType.Binary
            Case Else : Return DbType.String
        End Select
    End Function
End Class
