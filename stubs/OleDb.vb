' A stand-in for the Jet OLE DB provider: the System.Data.OleDb members the program calls, handing
' the work to SQLite through Mono.Data.Sqlite. Each .mdb file is an SQLite database; a connection
' opens the file named by the Data Source of its Jet connection string and ignores the other keys.
' Commands keep the designer's SQL and positional ? parameters; DbDataAdapter does Fill and Update.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Each type carries the value of the DbType its parameter is bound as.
    ''' </summary>
    Public Enum OleDbType
        SmallInt = DbType.Int16
        [Integer] = DbType.Int32
        UnsignedTinyInt = DbType.Byte
        VarWChar = DbType.String
        DBDate = DbType.Date
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Friend ReadOnly Sqlite As New SqliteConnection
        Private jet As String

        ''' <summary>
        ''' Keeps the Jet string and points the SQLite connection at its Data Source. Backslashes
        ''' become the platform's separator, and a missing file fails to open, as it does in Jet.
        ''' </summary>
        Public Overrides Property ConnectionString() As String
            Get
                Return jet
            End Get
            Set(ByVal value As String)
                jet = value
                Dim keys As New DbConnectionStringBuilder
                keys.ConnectionString = value
                Dim file As New SqliteConnectionStringBuilder
                file.DataSource = CStr(keys("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
                file.FailIfMissing = True
                Sqlite.ConnectionString = file.ConnectionString
            End Set
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return Sqlite.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return Sqlite.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return Sqlite.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Overrides Sub Open()
            Sqlite.Open()
        End Sub

        Public Overrides Sub Close()
            Sqlite.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Sqlite.ChangeDatabase(databaseName)
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return Sqlite.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Dim cmd As New OleDbCommand
            cmd.Connection = Me
            Return cmd
        End Function
    End Class

    ''' <summary>
    ''' The SQLite parameter built from the designer's arguments; Parameters.Add takes it as that.
    ''' </summary>
    Public Class OleDbParameter
        Private ReadOnly sqlite As SqliteParameter

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            sqlite = New SqliteParameter(name, CType(dataType, DbType), size, sourceColumn)
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            sqlite = New SqliteParameter(name, CType(dataType, DbType), size, direction, isNullable, precision, scale, sourceColumn, sourceVersion, value)
        End Sub

        Public Shared Widening Operator CType(ByVal parameter As OleDbParameter) As SqliteParameter
            Return parameter.sqlite
        End Operator
    End Class

    ''' <summary>
    ''' An SQLite command on its connection's file. The parameters bind to the ? marks in order.
    ''' </summary>
    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly sqlite As New SqliteCommand
        Private conn As OleDbConnection

        Public Overrides Property CommandText() As String
            Get
                Return sqlite.CommandText
            End Get
            Set(ByVal value As String)
                sqlite.CommandText = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return conn
            End Get
            Set(ByVal value As DbConnection)
                conn = CType(value, OleDbConnection)
                sqlite.Connection = conn.Sqlite
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return sqlite.Parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return sqlite.Parameters
            End Get
        End Property

        Protected Overrides Property DbTransaction() As DbTransaction
            Get
                Return sqlite.Transaction
            End Get
            Set(ByVal value As DbTransaction)
                sqlite.Transaction = CType(value, SqliteTransaction)
            End Set
        End Property

        Public Overrides Property CommandTimeout() As Integer
            Get
                Return sqlite.CommandTimeout
            End Get
            Set(ByVal value As Integer)
                sqlite.CommandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType() As CommandType
            Get
                Return sqlite.CommandType
            End Get
            Set(ByVal value As CommandType)
                sqlite.CommandType = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible() As Boolean
            Get
                Return sqlite.DesignTimeVisible
            End Get
            Set(ByVal value As Boolean)
                sqlite.DesignTimeVisible = value
            End Set
        End Property

        Public Overrides Property UpdatedRowSource() As UpdateRowSource
            Get
                Return sqlite.UpdatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                sqlite.UpdatedRowSource = value
            End Set
        End Property

        Public Overrides Sub Cancel()
            sqlite.Cancel()
        End Sub

        Public Overrides Sub Prepare()
            sqlite.Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return sqlite.CreateParameter()
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return sqlite.ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return sqlite.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return sqlite.ExecuteScalar()
        End Function
    End Class

    ''' <summary>
    ''' DbDataAdapter's own Fill and Update over the commands above.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
    End Class

End Namespace
