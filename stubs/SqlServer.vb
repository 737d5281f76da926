' Stand-in for the host's SQL Server: an IDbConnection that hands on to SQLite through
' Mono.Data.Sqlite and takes the T-SQL that Telbebex and its schema send. Only the members that
' Telbebex, its example and its tests call work; the rest throw NotSupportedException.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class SqlServerConnection
    Implements IDbConnection

    Private m_Connection As SqliteConnection

    ''' <summary>FileName is the SQLite database file that stands in for the server's database.</summary>
    Public Sub New(ByVal FileName As String)
        m_Connection = New SqliteConnection("Data Source=" & FileName)
    End Sub

    Public ReadOnly Property State() As ConnectionState Implements IDbConnection.State
        Get
            Return m_Connection.State
        End Get
    End Property

    Public Sub Open() Implements IDbConnection.Open
        m_Connection.Open()
    End Sub

    Public Sub Close() Implements IDbConnection.Close
        m_Connection.Close()
    End Sub

    Public Function CreateCommand() As IDbCommand Implements IDbConnection.CreateCommand
        Return New SqlServerCommand(m_Connection.CreateCommand())
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Connection.Dispose()
    End Sub

    Public Property ConnectionString() As String Implements IDbConnection.ConnectionString
        Get
            Throw New NotSupportedException
        End Get
        Set(ByVal Value As String)
            Throw New NotSupportedException
        End Set
    End Property

    Public ReadOnly Property ConnectionTimeout() As Integer Implements IDbConnection.ConnectionTimeout
        Get
            Throw New NotSupportedException
        End Get
    End Property

    Public ReadOnly Property Database() As String Implements IDbConnection.Database
        Get
            Throw New NotSupportedException
        End Get
    End Property

    ''' <summary>
    ''' SQL Server connections can begin transactions; here both BeginTransaction overloads throw
    ''' NotSupportedException.
    ''' </summary>
    Public Function BeginTransaction() As IDbTransaction Implements IDbConnection.BeginTransaction
        Throw New NotSupportedException
    End Function

    Public Function BeginTransaction(ByVal il As IsolationLevel) As IDbTransaction Implements IDbConnection.BeginTransaction
        Throw New NotSupportedException
    End Function

    Public Sub ChangeDatabase(ByVal databaseName As String) Implements IDbConnection.ChangeDatabase
        Throw New NotSupportedException
    End Sub

End Class

Public Class SqlServerCommand
    Implements IDbCommand

    Private m_Command As SqliteCommand

    Friend Sub New(ByVal Command As SqliteCommand)
        m_Command = Command
    End Sub

    ''' <summary>
    ''' T-SQL into SQLite: ISNULL as IFNULL, SUM as TOTAL (SQLite types an expression column by
    ''' its first row, TOTAL always gives a REAL as SQL Server's SUM over FLOAT does),
    ''' SELECT TOP n as LIMIT n, @@IDENTITY as last_insert_rowid() and an IDENTITY key as an
    ''' autoincrement key.
    ''' </summary>
    Private Shared Function Translate(ByVal strSQL As String) As String
        strSQL = Regex.Replace(strSQL, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
        ' SQLite's TOTAL gives 0.0 when no row has a value, where SQL Server's SUM gives NULL, so
        ' an empty sum comes back as 0 here.
        strSQL = Regex.Replace(strSQL, "\bSUM\s*\(", "TOTAL(", RegexOptions.IgnoreCase)
        strSQL = Regex.Replace(strSQL, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
        strSQL = Regex.Replace(strSQL, "\bINT\s+IDENTITY\s*\(\s*1\s*,\s*1\s*\)\s+PRIMARY\s+KEY", _
                               "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
        ' SQL Server also takes TOP in a subquery; here only a statement that starts with SELECT
        ' TOP is rewritten, with LIMIT put after the whole text, so any other TOP reaches SQLite
        ' unchanged.
        Dim m As Match = Regex.Match(strSQL, "^\s*SELECT\s+TOP\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then strSQL = "SELECT " & m.Groups(2).Value & " LIMIT " & m.Groups(1).Value
        Return strSQL
    End Function

    Public Property CommandText() As String Implements IDbCommand.CommandText
        Get
            Return m_Command.CommandText
        End Get
        Set(ByVal Value As String)
            m_Command.CommandText = Translate(Value)
        End Set
    End Property

    Public ReadOnly Property Parameters() As IDataParameterCollection Implements IDbCommand.Parameters
        Get
            Return m_Command.Parameters
        End Get
    End Property

    Public Function CreateParameter() As IDbDataParameter Implements IDbCommand.CreateParameter
        Return m_Command.CreateParameter()
    End Function

    Public Function ExecuteNonQuery() As Integer Implements IDbCommand.ExecuteNonQuery
        Return m_Command.ExecuteNonQuery()
    End Function

    Public Function ExecuteReader() As IDataReader Implements IDbCommand.ExecuteReader
        Return m_Command.ExecuteReader()
    End Function

    Public Function ExecuteScalar() As Object Implements IDbCommand.ExecuteScalar
        Return m_Command.ExecuteScalar()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_Command.Dispose()
    End Sub

    ''' <summary>
    ''' Only the parameterless ExecuteReader works; this overload with a CommandBehavior throws,
    ''' which a SQL Server command does not.
    ''' </summary>
    Public Function ExecuteReader(ByVal behavior As CommandBehavior) As IDataReader Implements IDbCommand.ExecuteReader
        Throw New NotSupportedException
    End Function

    Public Property CommandTimeout() As Integer Implements IDbCommand.CommandTimeout
        Get
            Throw New NotSupportedException
        End Get
        Set(ByVal Value As Integer)
            Throw New NotSupportedException
        End Set
    End Property

    Public Property CommandType() As CommandType Implements IDbCommand.CommandType
        Get
            Throw New NotSupportedException
        End Get
        Set(ByVal Value As CommandType)
            Throw New NotSupportedException
        End Set
    End Property

    Public Property Connection() As IDbConnection Implements IDbCommand.Connection
        Get
            Throw New NotSupportedException
        End Get
        Set(ByVal Value As IDbConnection)
            Throw New NotSupportedException
        End Set
    End Property

    Public Property Transaction() As IDbTransaction Implements IDbCommand.Transaction
        Get
            Throw New NotSupportedException
        End Get
        Set(ByVal Value As IDbTransaction)
            Throw New NotSupportedException
        End Set
    End Property

    Public Property UpdatedRowSource() As UpdateRowSource Implements IDbCommand.UpdatedRowSource
        Get
            Throw New NotSupportedException
        End Get
        Set(ByVal Value As UpdateRowSource)
            Throw New NotSupportedException
        End Set
    End Property

    Public Sub Cancel() Implements IDbCommand.Cancel
        Throw New NotSupportedException
    End Sub

    Public Sub Prepare() Implements IDbCommand.Prepare
        Throw New NotSupportedException
    End Sub

End Class
