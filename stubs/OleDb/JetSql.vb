' Stand-in for the Jet (Access) SQL engine behind System.Data.OleDb: turns the Jet SQL the
' programs send into SQLite SQL, with SQLite functions for what SQLite lacks (First, DATEDIFF,
' Date(), Now()) and small steps of its own (ALTER COLUMN, SELECT ... INTO, the text driver).
' DATE columns hold text 'yyyy-MM-dd HH:mm:ss', so they sort and compare as dates.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Class JetSql
        Const Iso As String = "yyyy-MM-dd HH:mm:ss"
        Const RO As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Friend Shared Sub RegisterFunctions()
            For Each t In {GetType(FirstFn), GetType(JetDateFn), GetType(DateFn), GetType(NowFn), GetType(DateDiffFn)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        ''' <summary>
        ''' Returns the SQLite statement for a Jet statement and binds the "?" parameters to c by
        ''' position; Nothing when the work is already done (ALTER COLUMN). A text file read through
        ''' the text driver becomes a temporary table, named in temp for the caller to drop.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String, ByVal con As OleDbConnection, ByVal pars As OleDbParameterCollection, ByVal c As SqliteCommand, ByRef temp As String) As String
            ' String literals are set aside so that nothing below changes them; #date# becomes one.
            Dim lits As New List(Of String)
            Dim s = Regex.Replace(sql, "'(?:[^']|'')*'", Function(x) Keep(lits, x.Value))
            s = Regex.Replace(s, "#([^#]+)#", Function(x) Keep(lits, "'" & DateLiteral(x.Groups(1).Value) & "'"))

            ' Jet's NUMBER is a Double: REAL affinity keeps sums and maxima Double as well.
            If Regex.IsMatch(s, "^\s*(CREATE|ALTER)\s", RO) Then s = Regex.Replace(s, "\bNUMBER\b", "DOUBLE", RegexOptions.IgnoreCase)
            Dim m = Regex.Match(s, "^\s*ALTER\s+TABLE\s+\[?(\w+)\]?\s+ALTER\s+COLUMN\s+\[?(\w+)\]?\s+(.+?)\s*;?\s*$", RO)
            If m.Success Then
                AlterColumn(con, m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value)
                Return Nothing
            End If
            m = Regex.Match(s, "\[Text;([^\]]*)\]\.\[([^\]]+)\]", RO)
            If m.Success Then
                temp = LoadText(con, m.Groups(1).Value, m.Groups(2).Value)
                s = s.Remove(m.Index, m.Length).Insert(m.Index, temp)
            End If

            ' Jet lets a column use the alias of an earlier one (SUM(Age)/Doc): put the expression in.
            m = Regex.Match(s, "^\s*SELECT\s+(.*?)\s+(INTO|FROM)\s", RO)
            If m.Success Then
                Dim items = SplitTop(m.Groups(1).Value)
                Dim al As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For k = 0 To items.Count - 1
                    Dim a = Regex.Match(items(k), "^(.*)\s+AS\s+\[?(\w+)\]?\s*$", RO)
                    Dim e = If(a.Success, a.Groups(1).Value, items(k))
                    For Each kv In al
                        e = Regex.Replace(e, "(?<![\w.\[])\[?\b" & kv.Key & "\b\]?(?!\s*\()", "(" & kv.Value & ")", RegexOptions.IgnoreCase)
                    Next
                    If a.Success Then al(a.Groups(2).Value) = e
                    items(k) = If(a.Success, e & " AS [" & a.Groups(2).Value & "]", e)
                Next
                s = s.Substring(0, m.Groups(1).Index) & String.Join(", ", items) & s.Substring(m.Groups(1).Index + m.Groups(1).Length)
            End If
            ' SELECT ... INTO [;DATABASE=<this file>].[t] FROM ... makes table t in this database.
            m = Regex.Match(s, "^\s*SELECT\s+(.*?)\s+INTO\s+(?:\[;[^\]]*\]\.)?(\[[^\]]+\]|\w+)\s+(FROM\s.*)$", RO)
            If m.Success Then s = "CREATE TABLE " & m.Groups(2).Value & " AS SELECT " & m.Groups(1).Value & " " & m.Groups(3).Value
            s = Regex.Replace(s, "^(\s*DELETE)\s+\*\s+(FROM\s)", "$1 $2", RO)
            ' Jet's / always divides as floating point.
            s = Regex.Replace(s, "\[[^\]]*\]|/", Function(x) If(x.Value = "/", "*1.0/", x.Value))

            ' A value going into or compared with a DATE column is turned into a date by JetDate().
            Dim dates As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            If Not Regex.IsMatch(s, "^\s*(CREATE|DROP)\s", RO) Then
                For Each t In con.TableNames()
                    If Regex.IsMatch(s, "(?<![\w.])\[?" & Regex.Escape(t) & "\b", RegexOptions.IgnoreCase) Then
                        For Each col In con.Columns(t)
                            If NetType(col(1)) Is GetType(DateTime) Then dates.Add(t & "." & col(0)) : dates.Add(col(0))
                        Next
                    End If
                Next
            End If
            m = Regex.Match(s, "^\s*INSERT\s+INTO\s+\[?(\w+)\]?\s*(\(([^)]*)\))?\s*VALUES\s*\((.*)\)\s*;?\s*$", RO)
            If m.Success Then
                Dim names As New List(Of String)
                If m.Groups(2).Success Then
                    For Each n In SplitTop(m.Groups(3).Value)
                        names.Add(n.Trim().Trim("["c, "]"c))
                    Next
                Else
                    For Each col In con.Columns(m.Groups(1).Value)
                        names.Add(col(0))
                    Next
                End If
                Dim items = SplitTop(m.Groups(4).Value)
                For k = 0 To Math.Min(items.Count, names.Count) - 1
                    If dates.Contains(m.Groups(1).Value & "." & names(k)) Then items(k) = "JetDate(" & items(k) & ")"
                Next
                s = s.Substring(0, m.Groups(4).Index) & String.Join(",", items) & s.Substring(m.Groups(4).Index + m.Groups(4).Length)
            End If
            m = Regex.Match(s, "^\s*UPDATE\s+\[?(\w+)\]?\s+SET\s+(.*?)(\s+WHERE\s.*)?$", RO)
            If m.Success Then
                Dim items = SplitTop(m.Groups(2).Value)
                For k = 0 To items.Count - 1
                    Dim a = Regex.Match(items(k), "^(\s*\[?(\w+)\]?\s*=\s*)(.*)$", RO)
                    If a.Success AndAlso dates.Contains(m.Groups(1).Value & "." & a.Groups(2).Value) Then items(k) = a.Groups(1).Value & "JetDate(" & a.Groups(3).Value & ")"
                Next
                s = s.Substring(0, m.Groups(2).Index) & String.Join(",", items) & s.Substring(m.Groups(2).Index + m.Groups(2).Length)
            End If
            s = Regex.Replace(s, "\[?(\w+)\]?\s*(=|<>|<=|>=|<|>)\s*\?", Function(x) If(dates.Contains(x.Groups(1).Value), x.Value.TrimEnd("?"c) & "JetDate(?)", x.Value))
            s = Regex.Replace(s, "\[?(\w+)\]?\s+BETWEEN\s+\?\s+AND\s+\?", Function(x) If(dates.Contains(x.Groups(1).Value), x.Value.Substring(0, x.Value.Length - 1).Replace("?", "JetDate(?)") & "JetDate(?)", x.Value), RegexOptions.IgnoreCase)

            Dim sb As New Text.StringBuilder()
            For Each ch In s
                If ch <> "?"c Then
                    sb.Append(ch)
                    Continue For
                End If
                If c.Parameters.Count >= pars.Count Then Throw New OleDbException("No value given for one or more required parameters.")
                Dim p = pars(c.Parameters.Count), v = If(p.Value, DBNull.Value)
                If p.OleDbType = OleDbType.Date OrElse TypeOf v Is DateTime Then v = ToDb(v)
                sb.Append("@p" & c.Parameters.Count)
                c.Parameters.AddWithValue("@p" & c.Parameters.Count, v)
            Next
            Return Regex.Replace(sb.ToString(), "\x01(\d+)\x02", Function(x) lits(CInt(x.Groups(1).Value)))
        End Function

        Private Shared Function Keep(ByVal lits As List(Of String), ByVal v As String) As String
            lits.Add(v)
            Return ChrW(1) & (lits.Count - 1) & ChrW(2)
        End Function

        ''' <summary>Splits at the commas outside brackets.</summary>
        Private Shared Function SplitTop(ByVal s As String) As List(Of String)
            Dim l As New List(Of String), depth = 0, start = 0
            For i = 0 To s.Length - 1
                Select Case s(i)
                    Case "("c, "["c : depth += 1
                    Case ")"c, "]"c : depth -= 1
                    Case ","c : If depth = 0 Then l.Add(s.Substring(start, i - start)) : start = i + 1
                End Select
            Next
            l.Add(s.Substring(start))
            Return l
        End Function

        ''' <summary>
        ''' A date given as DateTime or as text (stored form, short date of the current culture, or
        ''' invariant); a time alone falls on 30 Dec 1899, as in Jet.
        ''' </summary>
        Friend Shared Function ToDate(ByVal v As Object, ByRef d As DateTime) As Boolean
            If TypeOf v Is DateTime Then
                d = CDate(v)
                Return True
            End If
            Dim s = TryCast(v, String)
            If s Is Nothing Then Return False
            s = s.Trim()
            If Not (DateTime.TryParseExact(s, {Iso, "yyyy-MM-dd"}, Inv, DateTimeStyles.None, d) OrElse
                    DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault, d) OrElse
                    DateTime.TryParse(s, Inv, DateTimeStyles.NoCurrentDateDefault, d)) Then Return False
            If d.Date = DateTime.MinValue Then d = New DateTime(1899, 12, 30).Add(d.TimeOfDay)
            Return True
        End Function

        ''' <summary>The stored form of a date; what is no date stays as it is.</summary>
        Friend Shared Function ToDb(ByVal v As Object) As Object
            Dim d As DateTime
            If v Is Nothing Then Return DBNull.Value
            Return If(ToDate(v, d), d.ToString(Iso, Inv), v)
        End Function

        Private Shared Function DateLiteral(ByVal s As String) As String
            Dim d As DateTime
            If Not ToDate(s, d) Then Throw New OleDbException("Syntax error in date in query expression '#" & s & "#'.")
            Return d.ToString(Iso, Inv)
        End Function

        ''' <summary>The .NET type Jet gives for a declared column type (Nothing: as SQLite has it).</summary>
        Private Shared Function NetType(ByVal decl As String) As Type
            Select Case Regex.Replace(decl.ToUpperInvariant(), "\(.*", "").Trim()
                Case "DATE", "DATETIME", "TIME", "TIMESTAMP" : Return GetType(DateTime)
                Case "TEXT", "CHAR", "VARCHAR", "MEMO", "LONGTEXT" : Return GetType(String)
                Case "INT", "INTEGER", "LONG", "COUNTER", "AUTOINCREMENT", "SHORT", "SMALLINT", "BYTE" : Return GetType(Integer)
                Case "NUMBER", "DOUBLE", "FLOAT", "REAL", "SINGLE", "NUM", "NUMERIC" : Return GetType(Double)
                Case "CURRENCY", "MONEY", "DECIMAL" : Return GetType(Decimal)
                Case "YESNO", "BIT", "BOOLEAN", "LOGICAL" : Return GetType(Boolean)
            End Select
            Return Nothing
        End Function

        Private Shared Function FromDb(ByVal v As Object, ByVal t As Type) As Object
            Dim d As DateTime
            If IsDBNull(v) Then Return v
            If t Is GetType(DateTime) Then Return If(ToDate(v, d), d, v)
            If t Is Nothing Then Return If(TypeOf v Is Long AndAlso Math.Abs(CLng(v)) <= Integer.MaxValue, CInt(v), v)
            Try
                Return Convert.ChangeType(v, t, Inv)
            Catch
                Return v
            End Try
        End Function

        ''' <summary>Reads all rows at once into a table whose columns have Jet's types.</summary>
        Friend Shared Function Load(ByVal c As SqliteCommand) As DataTable
            Dim t As New DataTable(), rows As New List(Of Object())
            Using r = c.ExecuteReader()
                Dim n = r.FieldCount, ty(n - 1) As Type
                For i = 0 To n - 1
                    ty(i) = NetType(r.GetDataTypeName(i))
                Next
                While r.Read()
                    Dim v(n - 1) As Object
                    For i = 0 To n - 1
                        Try
                            v(i) = r.GetValue(i)
                        Catch ex As FormatException
                            v(i) = r.GetString(i)
                        End Try
                        v(i) = FromDb(v(i), ty(i))
                    Next
                    rows.Add(v)
                End While
                For i = 0 To n - 1
                    Dim ct As Type = Nothing, name = r.GetName(i), k = 1
                    For Each v In rows
                        If Not IsDBNull(v(i)) Then ct = If(ct Is Nothing OrElse ct Is v(i).GetType(), v(i).GetType(), GetType(Object))
                    Next
                    While t.Columns.Contains(name)
                        name = r.GetName(i) & k
                        k += 1
                    End While
                    t.Columns.Add(name, If(ct, If(ty(i), GetType(Object))))
                Next
            End Using
            For Each v In rows
                t.Rows.Add(v)
            Next
            Return t
        End Function

        ''' <summary>Rows affected by INSERT, UPDATE and DELETE; -1 for other statements.</summary>
        Friend Shared Function NonQuery(ByVal c As SqliteCommand) As Integer
            Dim n = c.ExecuteNonQuery()
            Return If(Regex.IsMatch(c.CommandText, "^\s*(INSERT|UPDATE|DELETE)\s", RO), n, -1)
        End Function

        Friend Shared Sub Exec(ByVal con As OleDbConnection, ByVal sql As String)
            Using q = con.Inner.CreateCommand()
                q.CommandText = sql
                q.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Jet's wording for the errors the code expects.</summary>
        Friend Shared Function Message(ByVal msg As String, ByVal sql As String) As String
            msg = msg.Replace("SQLite error", "").Trim()
            Dim m = Regex.Match(msg, "table [\[""]?(?:main\.)?(\w+)[\]""]? already exists")
            If m.Success Then Return "Table '" & m.Groups(1).Value & "' already exists."
            m = Regex.Match(msg, "no such table: (?:main\.)?(\w+)")
            If m.Success AndAlso Regex.IsMatch(sql, "^\s*DROP\s", RO) Then Return "Table '" & m.Groups(1).Value & "' does not exist."
            If m.Success Then Return "The Microsoft Jet database engine cannot find the input table or query '" & m.Groups(1).Value & "'.  Make sure it exists and that its name is spelled correctly."
            Return msg
        End Function

        ''' <summary>ALTER COLUMN: SQLite cannot change a column's type, so the table is rebuilt with the new type and its rows.</summary>
        Private Shared Sub AlterColumn(ByVal con As OleDbConnection, ByVal table As String, ByVal col As String, ByVal type As String)
            Dim create As String = Nothing
            For Each t In con.TableNames()
                If String.Equals(t, table, StringComparison.OrdinalIgnoreCase) Then table = t
            Next
            Using q = con.Inner.CreateCommand()
                q.CommandText = "SELECT sql FROM sqlite_master WHERE type='table' AND name=@t"
                q.Parameters.AddWithValue("@t", table)
                create = TryCast(q.ExecuteScalar(), String)
            End Using
            If create Is Nothing Then Throw New OleDbException(Message("no such table: " & table, ""))
            Dim a = create.IndexOf("("c), defs = SplitTop(create.Substring(a + 1, create.LastIndexOf(")"c) - a - 1)), found = False
            Dim cols As New List(Of String)
            For k = 0 To defs.Count - 1
                Dim name As String = Regex.Match(defs(k), "^\s*[\[""`]?(\w+)").Groups(1).Value
                If Regex.IsMatch(name, "^(PRIMARY|UNIQUE|CHECK|FOREIGN|CONSTRAINT)$", RO) Then Continue For
                cols.Add("[" & name & "]")
                If String.Equals(name, col, StringComparison.OrdinalIgnoreCase) Then
                    defs(k) = "[" & col & "] " & type
                    found = True
                    ' A whole number turned into text reads as Jet writes it: 12345, not 12345.0.
                    If Regex.IsMatch(type, "^\s*(TEXT|CHAR|VARCHAR|LONGTEXT|MEMO)", RO) Then cols(cols.Count - 1) = "CASE WHEN typeof([" & name & "])='real' AND [" & name & "]=CAST([" & name & "] AS INTEGER) THEN CAST(CAST([" & name & "] AS INTEGER) AS TEXT) ELSE [" & name & "] END"
                End If
            Next
            If Not found Then Throw New OleDbException("no such column: " & col)
            Using tr = con.Inner.BeginTransaction()
                Exec(con, "CREATE TABLE [jet_alter] (" & String.Join(", ", defs) & "); INSERT INTO [jet_alter] SELECT " & String.Join(", ", cols) & " FROM [" & table & "]; " &
                     "DROP TABLE [" & table & "]; ALTER TABLE [jet_alter] RENAME TO [" & table & "]")
                tr.Commit()
            End Using
        End Sub

        ''' <summary>
        ''' Jet's text driver: reads a delimited file as its section of schema.ini in the same
        ''' folder describes it (Format, ColNameHeader, DateTimeFormat, ColN=name type) into a
        ''' temporary table and returns its name.
        ''' </summary>
        Private Shared Function LoadText(ByVal con As OleDbConnection, ByVal spec As String, ByVal fileName As String) As String
            Dim dir = Regex.Match(spec, "Database=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Replace("\", "/")
            Dim hdr = Regex.IsMatch(spec, "HDR=Yes", RegexOptions.IgnoreCase), delim = ",", dfmt As String = Nothing, inSec = False
            Dim names As New List(Of String), types As New List(Of String)
            If File.Exists(Path.Combine(dir, "schema.ini")) Then
                For Each line In File.ReadAllLines(Path.Combine(dir, "schema.ini"))
                    Dim kv = line.Split(New Char() {"="c}, 2), key = kv(0).Trim().ToLowerInvariant(), v = kv(kv.Length - 1).Trim()
                    If key.StartsWith("[") Then
                        inSec = String.Equals(key.Trim("["c, "]"c), fileName, StringComparison.OrdinalIgnoreCase)
                    ElseIf inSec AndAlso kv.Length = 2 Then
                        If key = "format" Then delim = If(v.ToLowerInvariant() = "tabdelimited", vbTab, If(v.ToLowerInvariant().StartsWith("delimited("), v.Substring(10, 1), ","))
                        If key = "colnameheader" Then hdr = v.ToLowerInvariant() = "true"
                        If key = "datetimeformat" Then dfmt = v
                        Dim c = Regex.Match(v, "^(\S+)\s+(\w+)")
                        If Regex.IsMatch(key, "^col\d+$") AndAlso c.Success Then
                            names.Add(c.Groups(1).Value)
                            types.Add(c.Groups(2).Value.ToLowerInvariant())
                        End If
                    End If
                Next
            End If
            Dim lines = File.ReadAllLines(Path.Combine(dir, fileName))
            If names.Count = 0 AndAlso lines.Length > 0 Then
                Dim f = lines(0).Split(delim(0))
                For k = 0 To f.Length - 1
                    names.Add(If(hdr, f(k), "F" & (k + 1)))
                    types.Add("char")
                Next
            End If
            Dim defs As New List(Of String), ps As New List(Of String)
            For k = 0 To names.Count - 1
                Select Case types(k)
                    Case "datetime", "date" : defs.Add("[" & names(k) & "] DATE")
                    Case "char", "text", "memo" : defs.Add("[" & names(k) & "] TEXT")
                    Case Else : defs.Add("[" & names(k) & "] NUMERIC")
                End Select
                ps.Add("@c" & k)
            Next
            Exec(con, "DROP TABLE IF EXISTS temp.jettext; CREATE TEMP TABLE jettext (" & String.Join(", ", defs) & ")")
            For i = If(hdr, 1, 0) To lines.Length - 1
                If lines(i).Trim() = "" Then Continue For
                Dim f = lines(i).Split(delim(0))
                Using q = con.Inner.CreateCommand()
                    q.CommandText = "INSERT INTO temp.jettext VALUES (" & String.Join(", ", ps) & ")"
                    For k = 0 To names.Count - 1
                        q.Parameters.AddWithValue("@c" & k, TextValue(If(k < f.Length, f(k), ""), types(k), dfmt))
                    Next
                    q.ExecuteNonQuery()
                End Using
            Next
            Return "temp.jettext"
        End Function

        Private Shared Function TextValue(ByVal f As String, ByVal type As String, ByVal dfmt As String) As Object
            Dim s = f.Trim(), d As DateTime, x As Double
            If s = "" Then Return DBNull.Value
            Select Case type
                Case "char", "text", "memo"
                    Return f
                Case "datetime", "date"
                    If (dfmt IsNot Nothing AndAlso DateTime.TryParseExact(s, dfmt, Inv, DateTimeStyles.None, d)) OrElse ToDate(s, d) Then Return d.ToString(Iso, Inv)
                Case Else
                    If Double.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, x) Then Return If(type = "integer" OrElse type = "long" OrElse type = "short" OrElse type = "byte", CObj(CLng(x)), x)
            End Select
            Return DBNull.Value
        End Function
    End Class

    <SqliteFunction(Name:="First", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class FirstFn
        Inherits SqliteFunction
        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub
        Public Overrides Function Final(ByVal contextData As Object) As Object
            Return contextData
        End Function
    End Class

    ''' <summary>JetDate(x): x as a stored date, for values written to or compared with DATE columns.</summary>
    <SqliteFunction(Name:="JetDate", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetDateFn
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetSql.ToDb(args(0))
        End Function
    End Class

    ''' <summary>Jet's Date(): today, local time (SQLite's own date() is UTC text).</summary>
    <SqliteFunction(Name:="Date", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class DateFn
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetSql.ToDb(DateTime.Today)
        End Function
    End Class

    <SqliteFunction(Name:="Now", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class NowFn
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetSql.ToDb(DateTime.Now)
        End Function
    End Class

    ''' <summary>DATEDIFF(interval, d1, d2) as Jet (and VB's DateDiff) count it: 'm' is the number of month boundaries.</summary>
    <SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class DateDiffFn
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d1, d2 As DateTime
            If Not (JetSql.ToDate(args(1), d1) AndAlso JetSql.ToDate(args(2), d2)) Then Return DBNull.Value
            Return DateAndTime.DateDiff(CStr(args(0)), d1, d2)
        End Function
    End Class

End Namespace
