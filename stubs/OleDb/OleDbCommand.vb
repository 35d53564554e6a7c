' Stand-in for System.Data.OleDb's command, parameters and exception (Jet/Access through OleDb).
' The Jet SQL is translated by JetSql and run by SQLite; "?" parameters are bound by position.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Only some of the real OleDbType members, with the same values.
    ''' </summary>
    Public Class OleDbCommand
        Inherits DbCommand

        Private con As OleDbConnection
        Private pars As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            con = connection
        End Sub

        Public Overrides Property CommandText As String
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return con
            End Get
            Set(ByVal value As OleDbConnection)
                con = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return con
            End Get
            Set(ByVal value As DbConnection)
                con = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return pars
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return pars
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Does nothing here; the real Cancel tries to stop a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' A no-op here; the real Prepare prepares the command on the data source.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>Translates the statement and runs it; rows are read at once, so no lock outlives the call.</summary>
        Private Function Run(Of T)(ByVal work As Func(Of SqliteCommand, T), ByVal none As T) As T
            If con Is Nothing OrElse con.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim temp As String = Nothing
            Try
                Using c = con.Inner.CreateCommand()
                    ' Only CommandText reaches the translation. CommandType, CommandTimeout and
                    ' Transaction are stored but never used here, unlike the real command, which
                    ' honours them.
                    c.CommandText = JetSql.Translate(CommandText, con, pars, c, temp)
                    If c.CommandText Is Nothing Then Return none
                    Return work(c)
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(JetSql.Message(ex.Message, CommandText), ex)
            Finally
                If temp IsNot Nothing Then JetSql.Exec(con, "DROP TABLE IF EXISTS " & temp)
            End Try
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Return Run(Function(c) JetSql.NonQuery(c), -1)
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim t = Run(Function(c) JetSql.Load(c), New DataTable())
            ' Of the behavior flags only CloseConnection has an effect here; the real reader also
            ' honours flags such as SingleRow and SchemaOnly.
            Return New OleDbDataReader(t, If((behavior And CommandBehavior.CloseConnection) <> 0, con, Nothing))
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Dim r = ExecuteReader()
            ExecuteScalar = If(r.Read(), r.GetValue(0), Nothing)
            r.Close()
        End Function
    End Class

    ''' <summary>Parameters of an OleDbCommand; names are ignored, each binds to the next "?".</summary>
    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private l As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, Nothing) With {.OleDbType = oleDbType})
        End Function

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' Nothing and a parameter already in another collection are both added as they stand;
            ' the real collection throws ArgumentNullException and ArgumentException for them.
            l.Add(value)
            Return value
        End Function

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            l.Add(CType(value, OleDbParameter))
            Return l.Count - 1
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return l(index)
            End Get
            Set(ByVal value As OleDbParameter)
                l(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return l.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return l
            End Get
        End Property

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            l.Clear()
        End Sub

        Public Overloads Overrides Function Contains(ByVal value As Object) As Boolean
            Return l.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(l, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return l.GetEnumerator()
        End Function

        Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
            Return l.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return l.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            l.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            l.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)
            l.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal parameterName As String)
            l.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overloads Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return l(index)
        End Function

        Protected Overloads Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return l(IndexOf(parameterName))
        End Function

        Protected Overloads Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            l(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            l(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are independent here, and ResetDbType resets only DbType; in the
        ''' real class setting either one updates the other.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    Public Enum OleDbType
        BigInt = 20
        [Boolean] = 11
        [Char] = 129
        Currency = 6
        [Date] = 7
        [Decimal] = 14
        [Double] = 5
        [Integer] = 3
        [Single] = 4
        SmallInt = 2
        VarChar = 200
        VarWChar = 202
    End Enum

    ''' <summary>An error the database reported; Message says what went wrong.</summary>
    Public Class OleDbException
        Inherits DbException

        ''' <summary>
        ''' The real OleDbException has no public constructor and carries an Errors collection from
        ''' the provider, which this one lacks.
        ''' </summary>
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace
