' Stand-in for SQL Server: LINQ to SQL writes T-SQL into these classes, which rewrite it for
' PostgreSQL and hand it on to Npgsql. Parameters, readers and values are Npgsql's own.
Public NotInheritable Class StandInFactory
    Inherits DbProviderFactory

    Public Shared ReadOnly Instance As New StandInFactory

    Public Overrides Function CreateConnection() As DbConnection
        Return New StandInConnection
    End Function
End Class

Public Class StandInConnection
    Inherits DbConnection

    Friend ReadOnly Inner As New NpgsqlConnection

    Public Overrides Property ConnectionString As String
        Get
            Return Inner.ConnectionString
        End Get
        Set(value As String)
            Inner.ConnectionString = value
        End Set
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return Inner.Database
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return Inner.DataSource
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return Inner.ServerVersion
        End Get
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return Inner.State
        End Get
    End Property

    Public Overrides Sub ChangeDatabase(databaseName As String)
        Inner.ChangeDatabase(databaseName)
    End Sub

    Public Overrides Sub Open()
        Inner.Open()
    End Sub

    Public Overrides Sub Close()
        Inner.Close()
    End Sub

    Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
        Return New StandInTransaction(Me, Inner.BeginTransaction(isolationLevel))
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return New StandInCommand(Me)
    End Function
End Class

Public Class StandInTransaction
    Inherits DbTransaction

    Private ReadOnly _connection As StandInConnection
    Friend ReadOnly Inner As NpgsqlTransaction

    Friend Sub New(connection As StandInConnection, inner As NpgsqlTransaction)
        _connection = connection
        Me.Inner = inner
    End Sub

    Protected Overrides ReadOnly Property DbConnection As DbConnection
        Get
            Return _connection
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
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
End Class

Public Class StandInCommand
    Inherits DbCommand

    Private ReadOnly Inner As New NpgsqlCommand
    Private _connection As StandInConnection
    Private _transaction As StandInTransaction

    Friend Sub New(connection As StandInConnection)
        Me.DbConnection = connection
    End Sub

    ' T-SQL into PostgreSQL: the identity read after an insert, then [name] quoting.
    Public Overrides Property CommandText As String
        Get
            Return Inner.CommandText
        End Get
        Set(value As String)
            ' Unlike SqlCommand, which keeps the text as set, this setter rewrites it, so the
            ' getter returns the PostgreSQL form. The identity read becomes lastval(), the
            ' session's last sequence value, behind a semicolon that ends the statement before it.
            ' Then every bracketed name, [value] included, is double-quoted, so [dbo].[Orders]
            ' becomes "dbo"."Orders".
            value = value.Replace("SELECT CONVERT(Int,SCOPE_IDENTITY()) AS [value]", ";SELECT CAST(lastval() AS int) AS [value]")
            Inner.CommandText = Regex.Replace(value, "\[([^\]]*)\]", """$1""")
        End Set
    End Property

    Public Overrides Property CommandTimeout As Integer
        Get
            Return Inner.CommandTimeout
        End Get
        Set(value As Integer)
            Inner.CommandTimeout = value
        End Set
    End Property

    Public Overrides Property CommandType As CommandType
        Get
            Return Inner.CommandType
        End Get
        Set(value As CommandType)
            Inner.CommandType = value
        End Set
    End Property

    Public Overrides Property DesignTimeVisible As Boolean

    Public Overrides Property UpdatedRowSource As UpdateRowSource
        Get
            Return Inner.UpdatedRowSource
        End Get
        Set(value As UpdateRowSource)
            Inner.UpdatedRowSource = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return _connection
        End Get
        Set(value As DbConnection)
            _connection = DirectCast(value, StandInConnection)
            Inner.Connection = If(_connection Is Nothing, Nothing, _connection.Inner)
        End Set
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return Inner.Parameters
        End Get
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return _transaction
        End Get
        Set(value As DbTransaction)
            _transaction = DirectCast(value, StandInTransaction)
            Inner.Transaction = If(_transaction Is Nothing, Nothing, _transaction.Inner)
        End Set
    End Property

    Public Overrides Sub Cancel()
        Inner.Cancel()
    End Sub

    Public Overrides Sub Prepare()
        Inner.Prepare()
    End Sub

    Public Overrides Function ExecuteNonQuery() As Integer
        Return Inner.ExecuteNonQuery()
    End Function

    Public Overrides Function ExecuteScalar() As Object
        Return Inner.ExecuteScalar()
    End Function

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return Inner.CreateParameter()
    End Function

    Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
        Return Inner.ExecuteReader(behavior)
    End Function
End Class
