' Stand-in for the Jet OLE DB provider (System.Data.OleDb): Mono's OleDb is not implemented and
' no Jet provider exists on Linux. The data file is an SQLite database, opened through
' Mono.Data.Sqlite with dates stored as Julian day numbers, so that date minus date gives days as
' in Jet. The program's Jet SQL is turned into SQLite's dialect by JetSql, the Jet functions
' SQLite lacks are SQLite functions below, and a TRANSFORM ... PIVOT crosstab is computed here
' from the plain grouped query. Only the members the program calls are here.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        Public Sub New(connectionString As String)
            ' "Provider=...; Data Source=<path>": the path's backslashes are made this system's.
            Dim path As String = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            ' Only the Data Source value is read; Provider and every other key, such as a database
            ' password, are ignored, whereas System.Data.OleDb hands the whole string to the named
            ' provider.
            Inner = New SqliteConnection("Data Source=" & path.Replace("\"c, IO.Path.DirectorySeparatorChar) & ";DateTimeFormat=JulianDay")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' OleDb parameters are positional: the name is not used, the order of the ? marks is.
        Public Function AddWithValue(name As String, value As Object) As Object
            ' Returns the value itself, not the new OleDbParameter that System.Data.OleDb's
            ' AddWithValue returns, so a caller cannot set the parameter's type or other
            ' properties through the result.
            Values.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly CommandText As String
        Friend ReadOnly Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(sql As String, connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        Friend Function Create(sql As String) As SqliteCommand
            Dim cmd As New SqliteCommand(JetSql.Translate(sql), Connection.Inner)
            For Each v As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(v, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Create(CommandText)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = Create(CommandText)
                Return JetSql.JetValue(cmd.ExecuteScalar())
            End Using
        End Function

        ''' <summary>
        ''' Does nothing here, while System.Data.OleDb's command releases its resources on Dispose;
        ''' the SqliteCommand behind each call is made and disposed inside that call.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public ReadOnly Property SelectCommand As OleDbCommand
        Friend Inner As SqliteDataAdapter

        Public Sub New(sql As String, connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub

        ''' <summary>Fills table tableName of ds, opening and closing a closed connection as Jet's adapter does.</summary>
        Public Function Fill(ds As DataSet, tableName As String) As Integer
            Dim conn As SqliteConnection = SelectCommand.Connection.Inner
            Dim wasClosed As Boolean = conn.State <> ConnectionState.Open
            If wasClosed Then conn.Open()
            Try
                Dim t As DataTable = JetSql.Run(SelectCommand)
                ' An existing table gets every row appended with ImportRow, whereas
                ' System.Data.OleDb's Fill updates the rows that match the table's primary key
                ' instead of adding them again.
                If ds.Tables.Contains(tableName) Then
                    For Each r As DataRow In t.Rows
                        ds.Tables(tableName).ImportRow(r)
                    Next
                Else
                    t.TableName = tableName
                    ds.Tables.Add(t)
                End If
                Return t.Rows.Count
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Function

        Public Function Update(ds As DataSet, tableName As String) As Integer
            ' Goes through Inner, which only an OleDbCommandBuilder made for this adapter sets;
            ' System.Data.OleDb's adapter updates through its own Insert, Update and Delete
            ' commands, which a builder fills in.
            Return Inner.Update(ds, tableName)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Inner IsNot Nothing Then Inner.Dispose()
        End Sub
    End Class

    ''' <summary>Gives the adapter INSERT, UPDATE and DELETE commands for its SELECT; rows are found by key alone.</summary>
    Public Class OleDbCommandBuilder
        Public Sub New(adapter As OleDbDataAdapter)
            adapter.Inner = New SqliteDataAdapter(adapter.SelectCommand.Create(adapter.SelectCommand.CommandText))
            Dim b As New SqliteCommandBuilder(adapter.Inner)
            ' OleDbCommandBuilder's default ConflictOption is CompareAllSearchableValues, so
            ' System.Data.OleDb fails a concurrency check when another writer changed the row;
            ' this builder does not.
            b.ConflictOption = ConflictOption.OverwriteChanges
        End Sub
    End Class

    ''' <summary>Turns Jet SQL into SQLite SQL and reads results with Jet's types.</summary>
    Friend Module JetSql

        Private ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "IN", "AS", "HAVING", "BY", "UNION", "SET", "WHEN", "THEN", "ELSE"}

        Private ReadOnly Renamed As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"Year", "jetyear"}, {"Month", "jetmonth"}, {"Format", "jetformat"}, {"DateDiff", "jetdatediff"},
            {"First", "jetfirst"}, {"IIf", "iif"}, {"Round", "jetround"}}

        ''' <summary>Jet gives Long (Int32) where SQLite gives Int64.</summary>
        Friend Function JetValue(v As Object) As Object
            If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
            Return v
        End Function

        Private Function Tokenize(sql As String) As List(Of String)
            Dim toks As New List(Of String)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer = i + 1
                If Char.IsWhiteSpace(c) Then
                    While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j))
                        j += 1
                    End While
                ElseIf c = "'"c Then
                    While j < sql.Length
                        j += 1
                        If sql(j - 1) = "'"c Then
                            If j < sql.Length AndAlso sql(j) = "'"c Then j += 1 Else Exit While
                        End If
                    End While
                ElseIf c = "["c OrElse Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c Then
                    ' A name, possibly qualified (tbl.col, [a].[b]), or a number.
                    j = i
                    Do
                        If sql(j) = "["c Then
                            j = sql.IndexOf("]"c, j) + 1
                        Else
                            While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c)
                                j += 1
                            End While
                        End If
                        If j < sql.Length - 1 AndAlso sql(j) = "."c AndAlso (sql(j + 1) = "["c OrElse Char.IsLetterOrDigit(sql(j + 1)) OrElse sql(j + 1) = "_"c) Then j += 1 Else Exit Do
                    Loop
                ElseIf (c = "<"c OrElse c = ">"c OrElse c = "!"c) AndAlso j < sql.Length AndAlso (sql(j) = "="c OrElse sql(j) = ">"c) Then
                    j += 1
                End If
                toks.Add(sql.Substring(i, j - i))
                i = j
            End While
            Return toks
        End Function

        Private Function IsWord(t As String) As Boolean
            Return t.Length > 0 AndAlso (Char.IsLetter(t(0)) OrElse t(0) = "_"c OrElse t(0) = "["c)
        End Function

        Private Function NextTok(toks As List(Of String), i As Integer, dir As Integer) As Integer
            i += dir
            While i >= 0 AndAlso i < toks.Count AndAlso toks(i).Trim() = ""
                i += dir
            End While
            Return i
        End Function

        Private Function Match(toks As List(Of String), i As Integer, dir As Integer) As Integer
            Dim depth As Integer = 0
            Do
                If toks(i) = "(" Then depth += dir
                If toks(i) = ")" Then depth -= dir
                If depth = 0 Then Return i
                i += dir
            Loop
        End Function

        ' The operand before or after a binary operator: a name, literal, function call or (...).
        Private Function OperandStart(toks As List(Of String), op As Integer) As Integer
            Dim i As Integer = NextTok(toks, op, -1)
            If toks(i) = ")" Then
                i = Match(toks, i, -1)
                If i > 0 AndAlso IsWord(toks(i - 1)) AndAlso Not Keywords.Contains(toks(i - 1)) Then i -= 1
            End If
            Return i
        End Function

        Private Function OperandEnd(toks As List(Of String), op As Integer) As Integer
            Dim i As Integer = NextTok(toks, op, 1)
            If i + 1 < toks.Count AndAlso toks(i + 1) = "(" AndAlso IsWord(toks(i)) Then i += 1
            If toks(i) = "(" Then i = Match(toks, i, 1)
            Return i
        End Function

        Friend Function Translate(sql As String) As String
            Dim toks As List(Of String) = Tokenize(sql)
            Dim pre(toks.Count) As String, post(toks.Count) As String
            Dim isUpdate As Boolean = toks.Count > 0 AndAlso toks(0).Equals("UPDATE", StringComparison.OrdinalIgnoreCase)
            Dim inSet As Boolean = False
            For i As Integer = 0 To toks.Count - 1
                Dim t As String = toks(i)
                Dim nxt As Integer = NextTok(toks, i, 1)
                Dim nt As String = If(nxt < toks.Count, toks(nxt), "")
                If t = ";" Then
                    ' Jet takes a ";" only at the end of the statement.
                    If nxt < toks.Count Then Throw New InvalidOperationException("Characters found after end of SQL statement.")
                    ' Jet reports this as an OleDbException; here it is an
                    ' InvalidOperationException, so a Catch for OleDbException does not see it.
                    toks(i) = " "
                ElseIf t.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then
                    toks(i) = "last_insert_rowid()"
                ElseIf t.Equals("DELETE", StringComparison.OrdinalIgnoreCase) AndAlso nt = "*" Then
                    toks(nxt) = ""
                ElseIf (t.Equals("Date", StringComparison.OrdinalIgnoreCase) OrElse t.Equals("Now", StringComparison.OrdinalIgnoreCase)) AndAlso nt = "(" AndAlso toks(NextTok(toks, nxt, 1)) = ")" Then
                    toks(i) = If(t.Length = 4 AndAlso t.ToUpperInvariant() = "DATE", "julianday('now','localtime','start of day')", "julianday('now','localtime')")
                    toks(nxt) = ""
                    toks(NextTok(toks, nxt, 1)) = ""
                ElseIf t.Equals("IsNull", StringComparison.OrdinalIgnoreCase) AndAlso nt = "(" Then
                    toks(i) = "("
                    post(Match(toks, nxt, 1)) &= " IS NULL)"
                ElseIf Renamed.ContainsKey(t) AndAlso i + 1 < toks.Count AndAlso toks(i + 1) = "(" Then
                    toks(i) = Renamed(t)
                ElseIf t = "&" Then
                    ' Jet joins text with &, taking Null as empty.
                    toks(i) = "||"
                    pre(OperandStart(toks, i)) &= "jetstr("
                    post(NextTok(toks, i, -1)) &= ")"
                    pre(NextTok(toks, i, 1)) &= "jetstr("
                    post(OperandEnd(toks, i)) &= ")"
                ElseIf t = "/" Then
                    ' Jet's division is never an integer division, and a zero divisor is an error.
                    pre(OperandStart(toks, i)) &= "jetdiv("
                    toks(i) = ","
                    post(OperandEnd(toks, i)) &= ")"
                ElseIf t.Equals("TOP", StringComparison.OrdinalIgnoreCase) AndAlso i > 1 AndAlso toks(NextTok(toks, i, -1)).Equals("SELECT", StringComparison.OrdinalIgnoreCase) Then
                    ' SELECT TOP n ... becomes SELECT * FROM (SELECT ... LIMIT n), up to the end of that SELECT.
                    Dim depth As Integer = 0, e As Integer = i
                    While e + 1 < toks.Count AndAlso Not (depth = 0 AndAlso (toks(e + 1) = ")" OrElse toks(e + 1).Equals("UNION", StringComparison.OrdinalIgnoreCase) OrElse toks(e + 1) = ";"))
                        e += 1
                        If toks(e) = "(" Then depth += 1
                        If toks(e) = ")" Then depth -= 1
                    End While
                    pre(NextTok(toks, i, -1)) &= "SELECT * FROM ("
                    post(e) &= " LIMIT " & nt & ")"
                    toks(i) = ""
                    toks(nxt) = ""
                ElseIf isUpdate AndAlso t.Equals("SET", StringComparison.OrdinalIgnoreCase) Then
                    inSet = True
                ElseIf isUpdate AndAlso t.Equals("WHERE", StringComparison.OrdinalIgnoreCase) Then
                    inSet = False
                ElseIf inSet AndAlso nt = "=" AndAlso t.Contains(".") Then
                    ' SQLite takes no table name before the columns that UPDATE sets.
                    toks(i) = t.Substring(t.LastIndexOf("."c) + 1)
                End If
            Next
            Dim sb As New Text.StringBuilder
            For i As Integer = 0 To toks.Count - 1
                sb.Append(pre(i)).Append(toks(i)).Append(post(i))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Runs a SELECT or a TRANSFORM ... PIVOT crosstab into a new table.</summary>
        Friend Function Run(cmd As OleDbCommand) As DataTable
            Dim m As Match = Regex.Match(cmd.CommandText, "^\s*TRANSFORM\s+(.+?)\s+SELECT\s+(.+?)\s+(FROM\s.+)\s+PIVOT\s+(.+?)[\s;]*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then
                Using c As SqliteCommand = cmd.Create(cmd.CommandText)
                    Return Read(c)
                End Using
            End If
            ' The plain grouped query gives the row headings, the pivot value and the value.
            Dim agg As String = Regex.Replace(m.Groups(1).Value, "\s+AS\s+\S+$", "", RegexOptions.IgnoreCase)
            Dim body As String = m.Groups(3).Value, order As String = ""
            Dim o As Integer = body.LastIndexOf("ORDER BY", StringComparison.OrdinalIgnoreCase)
            If o >= 0 Then
                order = " " & body.Substring(o)
                body = body.Substring(0, o)
            End If
            Dim pivot As String = m.Groups(4).Value
            Dim raw As DataTable
            Using c As SqliteCommand = cmd.Create("SELECT " & m.Groups(2).Value & ", " & pivot & ", " & agg & " " & body & ", " & pivot & order)
                raw = Read(c)
            End Using
            ' One row per row heading, one column per pivot value (Null is <>), in ascending order.
            Dim heads As Integer = raw.Columns.Count - 2
            Dim result As New DataTable
            For i As Integer = 0 To heads - 1
                result.Columns.Add(raw.Columns(i).ColumnName, raw.Columns(i).DataType)
            Next
            Dim values As List(Of Object) = raw.Rows.Cast(Of DataRow)().Select(Function(r) r(heads)).Distinct().ToList()
            values.Sort(AddressOf ComparePivot)
            For Each v As Object In values
                result.Columns.Add(PivotName(v), raw.Columns(heads + 1).DataType)
            Next
            Dim rows As New Dictionary(Of String, DataRow)
            For Each r As DataRow In raw.Rows
                Dim key As String = String.Join(ChrW(1), Enumerable.Range(0, heads).Select(Function(i) r(i).ToString()))
                If Not rows.ContainsKey(key) Then
                    rows(key) = result.NewRow()
                    For i As Integer = 0 To heads - 1
                        rows(key)(i) = r(i)
                    Next
                    result.Rows.Add(rows(key))
                End If
                rows(key)(PivotName(r(heads))) = r(heads + 1)
            Next
            result.AcceptChanges()
            Return result
        End Function

        Private Function PivotName(v As Object) As String
            Return If(IsDBNull(v), "<>", Convert.ToString(v))
        End Function

        Private Function ComparePivot(a As Object, b As Object) As Integer
            If IsDBNull(a) OrElse IsDBNull(b) Then Return IsDBNull(b).CompareTo(IsDBNull(a))
            If TypeOf a Is String OrElse TypeOf b Is String Then Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
            Return Comparer.Default.Compare(a, b)
        End Function

        ''' <summary>Reads all rows; a column with a declared type keeps its type, another takes the widest of its values; Int64 becomes Jet's Int32.</summary>
        Private Function Read(cmd As SqliteCommand) As DataTable
            Dim t As New DataTable
            Using r As SqliteDataReader = cmd.ExecuteReader()
                Dim declared(r.FieldCount - 1) As Type
                For i As Integer = 0 To r.FieldCount - 1
                    If r.GetDataTypeName(i) <> "" Then declared(i) = r.GetFieldType(i)
                Next
                Dim rows As New List(Of Object())
                While r.Read()
                    Dim vals(r.FieldCount - 1) As Object
                    r.GetValues(vals)
                    rows.Add(vals)
                End While
                For i As Integer = 0 To r.FieldCount - 1
                    Dim ty As Type = declared(i)
                    If ty Is Nothing Then
                        For Each vals As Object() In rows
                            Dim vt As Type = vals(i).GetType()
                            If vt Is GetType(DBNull) OrElse vt Is ty Then Continue For
                            If ty Is Nothing OrElse vt Is GetType(String) OrElse (vt Is GetType(Double) AndAlso ty IsNot GetType(String)) Then ty = vt
                        Next
                    End If
                    If ty Is Nothing Then ty = GetType(String)
                    Dim col As Integer = i
                    If ty Is GetType(Long) AndAlso rows.All(Function(v) IsDBNull(v(col)) OrElse JetValue(v(col)).GetType() Is GetType(Integer)) Then ty = GetType(Integer)
                    Dim name As String = r.GetName(i), n As Integer = 0
                    While t.Columns.Contains(name)
                        n += 1
                        name = r.GetName(i) & n
                    End While
                    t.Columns.Add(name, ty)
                Next
                For Each vals As Object() In rows
                    t.Rows.Add(vals)
                Next
            End Using
            t.AcceptChanges()
            Return t
        End Function

        Friend Function ToDate(v As Object) As DateTime
            If TypeOf v Is String Then Return DateTime.Parse(CStr(v), CultureInfo.InvariantCulture)
            Return DateTime.FromOADate(Convert.ToDouble(v) - 2415018.5)
        End Function
    End Module

    <SqliteFunction(Name:="jetstr", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetStrFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return If(IsDBNull(args(0)), "", CStr(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="jetdiv", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetDivFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            If Convert.ToDouble(args(1)) = 0 Then Throw New DivideByZeroException("Division by zero")
            Return Convert.ToDouble(args(0)) / Convert.ToDouble(args(1))
        End Function
    End Class

    <SqliteFunction(Name:="jetround", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Public Class JetRoundFunction
        Inherits SqliteFunction
        ' Jet's Round (VBA's): a half goes to the even digit.
        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return Math.Round(Convert.ToDouble(args(0)), If(args.Length > 1, Convert.ToInt32(args(1)), 0))
        End Function
    End Class

    <SqliteFunction(Name:="jetyear", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetYearFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return If(IsDBNull(args(0)), DBNull.Value, CObj(CLng(JetSql.ToDate(args(0)).Year)))
        End Function
    End Class

    <SqliteFunction(Name:="jetmonth", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetMonthFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return If(IsDBNull(args(0)), DBNull.Value, CObj(CLng(JetSql.ToDate(args(0)).Month)))
        End Function
    End Class

    <SqliteFunction(Name:="jetdatediff", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Public Class JetDateDiffFunction
        Inherits SqliteFunction
        ' Only the day interval ('d') is used: the number of midnights between the two dates.
        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(1)) OrElse IsDBNull(args(2)) Then Return DBNull.Value
            Return CLng((JetSql.ToDate(args(2)).Date - JetSql.ToDate(args(1)).Date).TotalDays)
        End Function
    End Class

    <SqliteFunction(Name:="jetformat", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetFormatFunction
        Inherits SqliteFunction
        ' Jet date formats (case-insensitive m, y, d runs) with the current culture's month names.
        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Dim fmt As String = Regex.Replace(CStr(args(1)).ToLowerInvariant(), "m+", Function(x) x.Value.ToUpperInvariant())
            ' Every value is turned into a date, a number taken as a Julian day, whereas Jet's
            ' Format also formats numbers and text by the given format.
            Return JetSql.ToDate(args(0)).ToString(If(fmt.Length = 1, "%" & fmt, fmt), CultureInfo.CurrentCulture)
        End Function
    End Class

    <SqliteFunction(Name:="jetfirst", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Public Class JetFirstFunction
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub
        Public Overrides Function Final(contextData As Object) As Object
            Return contextData
        End Function
    End Class

End Namespace
