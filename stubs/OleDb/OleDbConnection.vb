' Stand-in for System.Data.OleDb's connection to a Jet (Access) database: Mono's OleDb only
' throws "not implemented". clientDB.mdb is an SQLite file here; Mono.Data.Sqlite does the work.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private cs As String = ""
        Friend Inner As SqliteConnection

        Shared Sub New()
            JetSql.RegisterFunctions()
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            cs = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return cs
            End Get
            Set(ByVal value As String)
                cs = value
            End Set
        End Property

        ''' <summary>The data source= file, backslashes turned into slashes; provider and password are ignored.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim m = Text.RegularExpressions.Regex.Match(cs, "data source\s*=\s*([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase)
                Return m.Groups(1).Value.Trim().Replace("\", "/")
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed string here; the real property reports the version of the provider's
                ' data source.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>Like Jet, fails on an open connection and on a missing file (it never creates one).</summary>
        Public Overrides Sub Open()
            If Inner IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            If Not File.Exists(DataSource) Then Throw New OleDbException("Could not find file '" & DataSource & "'.")
            Dim c As New SqliteConnection("Data Source=" & DataSource)
            c.Open()
            Inner = c
        End Sub

        Public Overrides Sub Close()
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' On a closed connection Inner is Nothing, so this throws NullReferenceException,
            ' where the real class throws InvalidOperationException.
            Return Inner.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>GetSchema("Tables"): one row per user table, its name in TABLE_NAME.</summary>
        Public Overrides Function GetSchema(ByVal collectionName As String) As DataTable
            ' The collection name only names the table here: any name gives the table list, and
            ' only two of the real Tables columns are filled.
            Dim t As New DataTable(collectionName)
            t.Columns.Add("TABLE_NAME")
            t.Columns.Add("TABLE_TYPE")
            For Each n In TableNames()
                t.Rows.Add(n, "TABLE")
            Next
            Return t
        End Function

        Friend Function TableNames() As List(Of String)
            Dim l As New List(Of String)
            Using c = Inner.CreateCommand()
                c.CommandText = "SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' ORDER BY name"
                Using r = c.ExecuteReader()
                    While r.Read()
                        l.Add(r.GetString(0))
                    End While
                End Using
            End Using
            Return l
        End Function

        ''' <summary>Name and declared type of each column of a table, in table order.</summary>
        Friend Function Columns(ByVal table As String) As List(Of String())
            Dim l As New List(Of String())
            Using c = Inner.CreateCommand()
                c.CommandText = "PRAGMA table_info([" & table & "])"
                Using r = c.ExecuteReader()
                    While r.Read()
                        l.Add({r("name").ToString(), r("type").ToString()})
                    End While
                End Using
            End Using
            Return l
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
