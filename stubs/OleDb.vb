' Stand-in for the System.Data.OleDb types ChemMaths uses. It hands the program's SQL to SQLite through
' Mono.Data.Sqlite, because Jet/OleDb can't be had under Mono (New OleDbConnection() throws
' NotImplementedException there, and there is no Jet engine). The database\*.mdb files beside the
' program are SQLite files, built at build time from src/database/*.sql.
' Jet behaviour kept: "?" parameters bind by position; the SQL keyword True means -1 (see JetToSqlite);
' text "=" ignoring case comes from COLLATE NOCASE on the name columns in the .sql schemas.
Option Strict On
Option Explicit On

Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>Holds an OLE DB connection string; the SQLite connection underneath opens its "data source" file.
    ''' Creating one does nothing that can fail (mod_common creates them in its static initialiser).</summary>
    Public Class OleDbConnection
        Implements IDisposable

        Private _connectionString As String = ""
        Friend ReadOnly Inner As New SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Setting it also points the SQLite connection at the file, so an adapter's Fill, which opens a
        ''' closed connection by itself, finds the same file. FailIfMissing: never create an empty database.</summary>
        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
                Dim builder As New SqliteConnectionStringBuilder()
                builder.DataSource = DataSourcePath()
                builder.FailIfMissing = True
                Inner.ConnectionString = builder.ToString()
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Dim path As String = DataSourcePath()
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Database file not found: '" & path & "'.", path)
            Inner.Open()
        End Sub

        ''' <summary>Closing a closed connection does nothing.</summary>
        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub

        ''' <summary>The "data source" of "Provider=...;data source= C:\dir\database\x.mdb": trimmed, \ mapped to /.</summary>
        Private Function DataSourcePath() As String
            For Each part As String In _connectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), "data source", StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(eq + 1).Trim().Replace("\"c, "/"c)
                End If
            Next
            Return ""
        End Function
    End Class

    ''' <summary>A real DbCommand (so an IDbCommand) over a SqliteCommand; the program casts CreateCommand's
    ''' IDbCommand back to OleDbCommand.</summary>
    Public Class OleDbCommand
        Inherits DbCommand

        Friend ReadOnly Inner As SqliteCommand
        Private ReadOnly _parameters As OleDbParameterCollection

        Public Sub New()
            Me.New("", Nothing)
        End Sub

        Public Sub New(query As String, connection As OleDbConnection)
            Inner = New SqliteCommand(JetToSqlite(query), If(connection Is Nothing, Nothing, connection.Inner))
            _parameters = New OleDbParameterCollection(Inner.Parameters)
        End Sub

        ''' <summary>Jet's literal True is -1 (SQLite's is 1), and the program joins True into an INSERT
        ''' (MainForm.29.vb) then looks for intdisplay = -1. So the keyword True, outside quoted strings and
        ''' [names], becomes -1 here. False is 0 in both.</summary>
        Friend Shared Function JetToSqlite(sql As String) As String
            If sql Is Nothing Then Return ""
            Return Regex.Replace(sql, "'(?:[^']|'')*'|""[^""]*""|\[[^\]]*\]|\bTrue\b",
                                 Function(m) If(String.Equals(m.Value, "True", StringComparison.OrdinalIgnoreCase), "-1", m.Value),
                                 RegexOptions.IgnoreCase)
        End Function

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Return Inner.ExecuteScalar()
        End Function

        ' The rest of DbCommand, handed straight on to the SqliteCommand.
        Public Overrides Property CommandText As String
            Get
                Return Inner.CommandText
            End Get
            Set(value As String)
                Inner.CommandText = JetToSqlite(value)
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
            Get
                Return Inner.DesignTimeVisible
            End Get
            Set(value As Boolean)
                Inner.DesignTimeVisible = value
            End Set
        End Property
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
                Return Inner.Connection
            End Get
            Set(value As DbConnection)
                Inner.Connection = DirectCast(value, SqliteConnection)
            End Set
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Inner.Transaction
            End Get
            Set(value As DbTransaction)
                Inner.Transaction = DirectCast(value, SqliteTransaction)
            End Set
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property
        Public Overrides Sub Cancel()
            Inner.Cancel()
        End Sub
        Public Overrides Sub Prepare()
            Inner.Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return Inner.CreateParameter()
        End Function
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return Inner.ExecuteReader(behavior)
        End Function
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>OLE DB binds "?" by position whatever the name. SQLite rejects several parameters all named "?",
    ''' so each goes in unnamed and binds to the next "?" in order.</summary>
    Public Class OleDbParameterCollection
        Private ReadOnly _inner As SqliteParameterCollection

        Friend Sub New(inner As SqliteParameterCollection)
            _inner = inner
        End Sub

        Public Function AddWithValue(parameterName As String, value As Object) As SqliteParameter
            Dim p As New SqliteParameter()
            p.Value = value
            _inner.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly _inner As SqliteDataReader

        Friend Sub New(inner As SqliteDataReader)
            _inner = inner
        End Sub

        Public Function Read() As Boolean
            Return _inner.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return _inner.HasRows
            End Get
        End Property

        Public Function IsDBNull(ordinal As Integer) As Boolean
            Return _inner.IsDBNull(ordinal)
        End Function

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return _inner.GetValue(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return _inner(name)
            End Get
        End Property

        Public Sub Close()
            _inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            _inner.Dispose()
        End Sub
    End Class

    ''' <summary>Fill opens a closed connection itself and closes it again, as OleDb's does.</summary>
    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly _inner As SqliteDataAdapter

        Public Sub New()
            _inner = New SqliteDataAdapter()
        End Sub

        Public Sub New(query As String, connection As OleDbConnection)
            _inner = New SqliteDataAdapter(New SqliteCommand(OleDbCommand.JetToSqlite(query), connection.Inner))
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return _inner.Fill(dataSet, srcTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _inner.Dispose()
        End Sub
    End Class

End Namespace
