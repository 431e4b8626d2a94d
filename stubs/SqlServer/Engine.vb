' Stand-in for Microsoft SQL Server: the storage side. Runs the translated statements on SQLite
' (Microsoft.Data.Sqlite), keeps the declared SQL Server column types, types result columns from them, and
' provides what T-SQL has and SQLite lacks: case- and trailing-space-insensitive text comparison, dates
' compared as dates whatever text they were written in, text assigned to or compared with number and datetime
' columns converted as SQL Server converts it (with its conversion errors), numeric values kept at their scale,
' division by zero as an error, and the T-SQL functions the program calls.
Imports System.Data
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>
''' Runs translated T-SQL statements on a SQLite file and imitates SQL Server's typing on top of it.
''' A Catalog of declared column types is reloaded after DDL. It feeds two things: the typing of
''' result columns in ReadResult, and the AFTER INSERT and AFTER UPDATE triggers that rewrite text
''' stored in number and date columns. The Engine's shared functions are registered on every
''' connection as SQLite functions and as the SQLSRV collation. Each EngineSession owns one
''' connection, runs a batch one statement at a time and turns SQLite errors into SQL Server error
''' numbers. Decimal values are held as doubles here, not as exact decimals as in SQL Server.
''' </summary>
Friend Class TableInfo
    Public Name As String
    Public ReadOnly Decl As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
End Class

' Declared columns of every table, kept in step with the DDL.
Friend Class Catalog
    Private ReadOnly _tables As New Dictionary(Of String, TableInfo)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _identity As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly _lock As New Object()

    Public Sub Load(conn As SqliteConnection)
        Dim names As New List(Of String)
        Using cmd = conn.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%' AND name NOT LIKE 'sqlsrv%'"
            Using r = cmd.ExecuteReader()
                While r.Read() : names.Add(r.GetString(0)) : End While
            End Using
            cmd.CommandText = "SELECT tbl, col, decl FROM sqlsrv_identity"
            Using r = cmd.ExecuteReader()
                SyncLock _lock
                    While r.Read() : _identity(r.GetString(0) & "." & r.GetString(1)) = r.GetString(2) : _identity(r.GetString(1)) = r.GetString(2) : End While
                End SyncLock
            End Using
        End Using
        For Each n In names : Reload(conn, n) : Next
    End Sub

    Public Sub Reload(conn As SqliteConnection, table As String)
        Dim info As New TableInfo With {.Name = table}
        Using cmd = conn.CreateCommand()
            cmd.CommandText = "SELECT name, type FROM pragma_table_info($t)"
            cmd.Parameters.AddWithValue("$t", table)
            Using r = cmd.ExecuteReader()
                While r.Read() : info.Decl(r.GetString(0)) = r.GetString(1) : End While
            End Using
        End Using
        SyncLock _lock
            If info.Decl.Count = 0 Then _tables.Remove(table) Else _tables(table) = info
        End SyncLock
    End Sub

    Public Sub AddIdentity(table As String, col As String, decl As String)
        SyncLock _lock
            _identity(table & "." & col) = decl
            _identity(col) = decl
        End SyncLock
    End Sub

    Public Function HasTable(t As String) As Boolean
        SyncLock _lock
            Return _tables.ContainsKey(t)
        End SyncLock
    End Function

    Public Function HasColumn(t As String, c As String) As Boolean
        SyncLock _lock
            Dim info As TableInfo = Nothing
            Return _tables.TryGetValue(t, info) AndAlso info.Decl.ContainsKey(c)
        End SyncLock
    End Function

    ' The declared type of a table's column (identity columns as declared in the DDL), or Nothing.
    Public Function ColumnDecl(t As String, c As String) As String
        Dim d As String = Nothing
        SyncLock _lock
            Dim info As TableInfo = Nothing
            If Not _tables.TryGetValue(t, info) OrElse Not info.Decl.TryGetValue(c, d) Then Return Nothing
        End SyncLock
        If d.Equals("integer", StringComparison.OrdinalIgnoreCase) Then d = IdentityDecl(t & "." & c)
        Return d
    End Function

    ' Columns whose stored text the server converts as SQL Server would on assignment: {column, fix-up function}.
    Public Function ConvertedColumns(t As String) As List(Of String())
        Dim res As New List(Of String())
        SyncLock _lock
            Dim info As TableInfo = Nothing
            If Not _tables.TryGetValue(t, info) Then Return res
            For Each kv In info.Decl
                Dim sc As Integer
                Select Case TSql.KindOf(kv.Value, sc)
                    Case ColType.DateTime : res.Add({kv.Key, "sqlsrv_date(" & TSql.Quote(kv.Key) & ")"})
                    Case ColType.Dec
                        Dim name = If(kv.Value.StartsWith("money") OrElse kv.Value.StartsWith("smallmoney"), "money", "numeric")
                        res.Add({kv.Key, "sqlsrv_numcol(" & TSql.Quote(kv.Key) & ", '" & name & "', " & sc & ")", "real"})
                    Case ColType.Int4, ColType.Int8 : res.Add({kv.Key, "sqlsrv_numcol(" & TSql.Quote(kv.Key) & ", 'int')"})
                    Case ColType.Float : res.Add({kv.Key, "sqlsrv_numcol(" & TSql.Quote(kv.Key) & ", 'float')"})
                    Case ColType.Bit : res.Add({kv.Key, "sqlsrv_numcol(" & TSql.Quote(kv.Key) & ", 'bit')"})
                End Select
            Next
        End SyncLock
        Return res
    End Function

    ' The declared type of a column of that name in any table (numeric and date types first).
    Public Function AnyColumnDecl(c As String) As String
        Dim found As String = Nothing
        SyncLock _lock
            For Each info In _tables.Values
                Dim d As String = Nothing
                If info.Decl.TryGetValue(c, d) Then
                    If d.Equals("integer", StringComparison.OrdinalIgnoreCase) Then d = IdentityDecl(info.Name & "." & c)
                    Dim sc As Integer
                    If TSql.KindOf(d, sc) <> ColType.NVarChar Then Return d
                    If found Is Nothing Then found = d
                End If
            Next
        End SyncLock
        Return found
    End Function

    Public Function IdentityDecl(col As String) As String
        Dim d As String = Nothing
        SyncLock _lock
            If _identity.TryGetValue(col, d) Then Return d
        End SyncLock
        Return "numeric_18_0"
    End Function
End Class

Friend Class Engine
    Public ReadOnly Path As String
    Public ReadOnly Catalog As New Catalog()
    Public Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public Shared ReadOnly Us As CultureInfo = CultureInfo.GetCultureInfo("en-US")

    Public Sub New(path As String)
        Me.Path = path
        Using s = NewSession()
            s.Exec("CREATE TABLE IF NOT EXISTS sqlsrv_identity (tbl TEXT, col TEXT, decl TEXT, PRIMARY KEY (tbl, col))")
            s.Exec("CREATE TABLE IF NOT EXISTS sqlsrv_procs (name TEXT PRIMARY KEY COLLATE NOCASE)")
            s.Exec("PRAGMA journal_mode = WAL")
            Catalog.Load(s.Connection)
        End Using
    End Sub

    Public Function NewSession() As EngineSession
        Dim conn As New SqliteConnection("Data Source=" & Path & ";Pooling=False;Default Timeout=60")
        conn.Open()
        Setup(conn)
        Return New EngineSession(Me, conn)
    End Function

    ' ---------- dates ----------

    Private Shared ReadOnly DateFormats As String() = {
        "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss",
        "M/d/yyyy h:mm:ss tt", "M/d/yyyy h:mm tt", "M/d/yyyy H:mm:ss", "M/d/yyyy H:mm", "M/d/yyyy",
        "d MMM yyyy", "d MMM yyyy H:mm:ss", "d MMM yyyy h:mm:ss tt", "d MMM yyyy H:mm", "d MMMM yyyy", "MMM d yyyy h:mmtt", "MMM d yyyy",
        "d/M/yyyy h:mm:ss tt", "d/M/yyyy H:mm:ss", "d/M/yyyy", "d-MMM-yyyy", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss"}

    Public Shared Function ParseDate(s As String, ByRef d As Date) As Boolean
        If s Is Nothing Then Return False
        s = s.Trim()
        If s.Length < 6 OrElse s.Length > 40 Then Return False
        ' "00:00:00 AM" as the program writes it: hour 0 with a 12-hour marker
        s = Regex.Replace(s, "\b00:(\d\d(:\d\d)?)\s*AM$", "12:$1 AM", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\s+", " ")
        ' Any of these formats is accepted whatever the session settings, and a US month-first
        ' reading is tried before the invariant one; in SQL Server the reading of an ambiguous
        ' date depends on SET DATEFORMAT and the language.
        If DateTime.TryParseExact(s, DateFormats, Us, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
        If s.IndexOfAny({"/"c, ":"c, "-"c}) < 0 Then Return False
        Return DateTime.TryParse(s, Us, DateTimeStyles.AllowWhiteSpaces, d) OrElse DateTime.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d)
    End Function

    Public Shared Function Canon(d As Date) As String
        ' Keeps the exact millisecond and any year from 1 to 9999, whereas SQL Server's datetime
        ' rounds milliseconds to .000, .003 or .007 and rejects years before 1753.
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Private Shared Function AsDate(v As Object, ByRef d As Date) As Boolean
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
        If TypeOf v Is String Then Return ParseDate(CStr(v), d)
        If TypeOf v Is Long OrElse TypeOf v Is Double Then d = New Date(1900, 1, 1).AddDays(CDbl(v)) : Return True
        Return False
    End Function

    Private Shared Function DateOf(s As String, ByRef d As Date) As Boolean
        If s.Length < 6 OrElse s.Length > 40 OrElse Not Char.IsDigit(s(0)) Then Return False
        If s.IndexOfAny({"/"c, "-"c, ":"c}) < 0 AndAlso Not s.Any(Function(ch) Char.IsLetter(ch)) Then Return False
        Return ParseDate(s, d)
    End Function

    ' The collation of text and date columns: dates (whatever text they were written in) in time order,
    ' other text case-insensitively without trailing spaces.
    Private Shared Function Compare(a As String, b As String) As Integer
        If a.Length = 23 AndAlso b.Length = 23 AndAlso a(4) = "-"c AndAlso b(4) = "-"c AndAlso a(13) = ":"c AndAlso b(13) = ":"c Then Return String.CompareOrdinal(a, b)
        Dim da, db As Date
        Dim pa = DateOf(a, da), pb = DateOf(b, db)
        ' Two strings that both parse as dates are ordered as dates even in text columns, and
        ' dates sort before other text; SQL Server orders nvarchar values by collation only, so
        ' '2/1/2020' and '2020-01-15' compare as plain text there.
        If pa AndAlso pb Then Return da.CompareTo(db)
        If pa <> pb Then Return If(pa, -1, 1)
        Return String.Compare(a.TrimEnd(" "c), b.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function

    ' ---------- numbers ----------

    Public Shared Function IsNull(v As Object) As Boolean
        Return v Is Nothing OrElse TypeOf v Is DBNull
    End Function

    Public Shared Function TryNumber(v As Object, ByRef d As Double) As Boolean
        If TypeOf v Is Long Then d = CLng(v) : Return True
        If TypeOf v Is Double Then d = CDbl(v) : Return True
        If TypeOf v Is String Then Return Double.TryParse(CStr(v).Trim(), NumberStyles.Float Or NumberStyles.AllowThousands, Inv, d)
        Return False
    End Function

    Private Shared Function NumResult(d As Double) As Object
        If d = Math.Floor(d) AndAlso Math.Abs(d) < 9.0E+15 Then Return CLng(d)
        Return d
    End Function

    Private Shared Function Add(a As Object, b As Object) As Object
        If IsNull(a) OrElse IsNull(b) Then Return DBNull.Value
        If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return DirectCast(a, Byte()).Concat(DirectCast(b, Byte())).ToArray()
        If TypeOf a Is String AndAlso TypeOf b Is String Then Return CStr(a) & CStr(b)
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return CLng(a) + CLng(b)
        Dim x, y As Double
        If TryNumber(a, x) AndAlso TryNumber(b, y) Then
            If TypeOf a Is Long AndAlso TypeOf b Is String AndAlso Not CStr(b).Contains("."c) Then Return NumResult(x + y)
            If TypeOf b Is Long AndAlso TypeOf a Is String AndAlso Not CStr(a).Contains("."c) Then Return NumResult(x + y)
            Return x + y
        End If
        Return Str(a) & Str(b)
    End Function

    Public Shared Function Str(v As Object) As String
        If IsNull(v) Then Return Nothing
        If TypeOf v Is Double Then Return CDbl(v).ToString("G15", Inv)
        If TypeOf v Is Long Then Return CLng(v).ToString(Inv)
        If TypeOf v Is Byte() Then Return Encoding.Unicode.GetString(DirectCast(v, Byte()))
        Return CStr(v)
    End Function

    ' CAST / CONVERT to a T-SQL type.
    Public Shared Function CastTo(v As Object, typeText As String, tryOnly As Boolean, Optional source As String = Nothing) As Object
        If IsNull(v) Then Return DBNull.Value
        Dim decl = TSql.TypeDecl(typeText)
        Dim scale As Integer
        Dim kind = TSql.KindOf(decl, scale)
        Dim d As Double
        Select Case kind
            Case ColType.NVarChar
                Dim s As String
                Dim srcScale As Integer
                If source IsNot Nothing AndAlso Not TypeOf v Is String AndAlso TSql.KindOf(source, srcScale) = ColType.Dec AndAlso TryNumber(v, d) Then
                    s = d.ToString("F" & srcScale, Inv)
                Else
                    s = Str(v)
                End If
                Dim parts = decl.Split("_"c)
                Dim n As Integer
                If parts.Length > 1 AndAlso Integer.TryParse(parts(1), n) AndAlso s.Length > n Then s = s.Substring(0, n)
                If parts.Length = 1 AndAlso (parts(0) = "char" OrElse parts(0) = "varchar" OrElse parts(0) = "nchar" OrElse parts(0) = "nvarchar") AndAlso s.Length > 30 Then s = s.Substring(0, 30)
                Return s
            Case ColType.Int4, ColType.Int8, ColType.Bit, ColType.Float, ColType.Dec
                If TypeOf v Is String AndAlso CStr(v).Trim() = "" AndAlso kind <> ColType.Dec Then Return 0L
                ' Text such as '1.5' cast to int is parsed here and truncated to 1, and 'true'
                ' cast to bit fails; SQL Server rejects the first with a conversion error and
                ' turns 'true' into 1.
                If Not TryNumber(v, d) Then
                    If tryOnly Then Return DBNull.Value
                    Throw New InvalidOperationException("Conversion failed when converting the value '" & Str(v) & "' to data type " & typeText & ".")
                End If
                Select Case kind
                    Case ColType.Float : Return d
                    Case ColType.Bit : Return If(d <> 0, 1L, 0L)
                    Case ColType.Dec
                        ' Rounds to the scale but keeps a Double and never checks the declared
                        ' precision; SQL Server raises an arithmetic overflow error instead, for
                        ' example for 1000 cast to decimal(5,2).
                        d = Math.Round(d, scale, MidpointRounding.AwayFromZero)
                        Return If(scale = 0, CObj(CLng(d)), d)
                    Case Else : Return CLng(Math.Truncate(d))
                End Select
            Case ColType.DateTime
                Dim dt As Date
                If AsDate(v, dt) Then Return Canon(dt)
                If tryOnly Then Return DBNull.Value
                Throw New InvalidOperationException("Conversion failed when converting date and/or time from character string.")
            Case ColType.VarBinary
                If TypeOf v Is Byte() Then Return v
                Return Encoding.Unicode.GetBytes(Str(v))
        End Select
        Return v
    End Function

    ' ---------- date functions ----------

    Private Shared Function Part(p As Object) As String
        Select Case CStr(p).ToLowerInvariant()
            Case "year", "yyyy", "yy" : Return "y"
            Case "quarter", "qq", "q" : Return "q"
            Case "month", "mm", "m" : Return "m"
            Case "dayofyear", "dy", "y" : Return "dy"
            Case "day", "dd", "d" : Return "d"
            Case "week", "wk", "ww" : Return "wk"
            Case "weekday", "dw", "w" : Return "dw"
            Case "hour", "hh" : Return "h"
            Case "minute", "mi", "n" : Return "mi"
            Case "second", "ss", "s" : Return "s"
            Case "millisecond", "ms" : Return "ms"
        End Select
        Throw New InvalidOperationException("'" & CStr(p) & "' is not a recognized datepart option.")
    End Function

    Private Shared Function DateAdd(p As Object, n As Object, v As Object) As Object
        Dim d As Date, x As Double
        If IsNull(n) OrElse Not AsDate(v, d) OrElse Not TryNumber(n, x) Then Return DBNull.Value
        Dim k = CInt(Math.Truncate(x))
        Select Case Part(p)
            Case "y" : d = d.AddYears(k)
            Case "q" : d = d.AddMonths(3 * k)
            Case "m" : d = d.AddMonths(k)
            Case "d", "dy", "dw" : d = d.AddDays(k)
            Case "wk" : d = d.AddDays(7 * k)
            Case "h" : d = d.AddHours(k)
            Case "mi" : d = d.AddMinutes(k)
            Case "s" : d = d.AddSeconds(k)
            Case "ms" : d = d.AddMilliseconds(k)
        End Select
        Return Canon(d)
    End Function

    Private Shared Function DateDiff(p As Object, a As Object, b As Object) As Object
        Dim x, y As Date
        If Not AsDate(a, x) OrElse Not AsDate(b, y) Then Return DBNull.Value
        Select Case Part(p)
            Case "y" : Return CLng(y.Year - x.Year)
            Case "q" : Return CLng((y.Year - x.Year) * 4 + (y.Month - 1) \ 3 - (x.Month - 1) \ 3)
            Case "m" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "d", "dy", "dw" : Return CLng((y.Date - x.Date).TotalDays)
            Case "wk" : Return CLng((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).TotalDays / 7)
            Case "h" : Return CLng(Math.Floor((y - New Date(1900, 1, 1)).TotalHours) - Math.Floor((x - New Date(1900, 1, 1)).TotalHours))
            Case "mi" : Return CLng(Math.Floor((y - New Date(1900, 1, 1)).TotalMinutes) - Math.Floor((x - New Date(1900, 1, 1)).TotalMinutes))
            Case "s" : Return CLng(Math.Floor((y - New Date(1900, 1, 1)).TotalSeconds) - Math.Floor((x - New Date(1900, 1, 1)).TotalSeconds))
            Case Else : Return CLng((y - x).TotalMilliseconds)
        End Select
    End Function

    Private Shared Function DatePart(p As Object, v As Object, asName As Boolean) As Object
        Dim d As Date
        If Not AsDate(v, d) Then Return DBNull.Value
        Dim r As Long
        Select Case Part(p)
            Case "y" : r = d.Year
            Case "q" : r = (d.Month - 1) \ 3 + 1
            Case "m"
                If asName Then Return d.ToString("MMMM", Us)
                r = d.Month
            Case "dy" : r = d.DayOfYear
            Case "d" : r = d.Day
            ' Weeks always start on Sunday and weekday 1 is always Sunday, as under SQL Server's
            ' us_english default; SQL Server shifts both with SET DATEFIRST.
            Case "wk" : r = Us.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday)
            Case "dw"
                If asName Then Return d.ToString("dddd", Us)
                r = CInt(d.DayOfWeek) + 1
            Case "h" : r = d.Hour
            Case "mi" : r = d.Minute
            Case "s" : r = d.Second
            Case "ms" : r = d.Millisecond
        End Select
        If asName Then Return r.ToString(Inv)
        Return r
    End Function

    ''' <summary>
    ''' Always formats with en-US, and the registered function passes on only two arguments, so a
    ''' culture given as FORMAT's third argument is ignored, unlike SQL Server.
    ''' </summary>
    Private Shared Function Format(v As Object, f As Object) As Object
        If IsNull(v) OrElse IsNull(f) Then Return DBNull.Value
        Dim x As Double
        If TypeOf v Is Long OrElse TypeOf v Is Double Then
            TryNumber(v, x)
            Return x.ToString(CStr(f), Us)
        End If
        Dim d As Date
        If AsDate(v, d) Then Return d.ToString(CStr(f), Us)
        Return Str(v)
    End Function

    ' ---------- strings ----------

    Private Shared Function LikeToRegex(p As String) As String
        Dim sb As New StringBuilder()
        Dim i = 0
        While i < p.Length
            Dim c = p(i)
            If c = "%"c Then
                sb.Append(".*")
            ElseIf c = "_"c Then
                sb.Append(".")
            ElseIf c = "["c Then
                Dim e = p.IndexOf("]"c, i + 1)
                ' A leading ^ inside brackets is escaped into a literal, so [^a] matches '^' or
                ' 'a' here, while in SQL Server LIKE it matches any single character other than a.
                If e < 0 Then sb.Append("\[") Else sb.Append("[" & p.Substring(i + 1, e - i - 1).Replace("\", "\\").Replace("^", "\^") & "]") : i = e
            Else
                sb.Append(Regex.Escape(c.ToString()))
            End If
            i += 1
        End While
        Return sb.ToString()
    End Function

    Private Shared Function PatIndex(p As Object, s As Object) As Object
        If IsNull(p) OrElse IsNull(s) Then Return DBNull.Value
        Dim pat = CStr(p)
        Dim lead = pat.StartsWith("%")
        Dim trail = pat.EndsWith("%")
        Dim core = LikeToRegex(pat.Substring(If(lead, 1, 0), pat.Length - If(lead, 1, 0) - If(trail AndAlso pat.Length > 1, 1, 0)))
        Dim m = Regex.Match(Str(s), If(lead, "", "^") & core & If(trail, "", "$"), RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Return If(m.Success, CLng(m.Index + 1), 0L)
    End Function

    Private Shared Function IsNumeric(v As Object) As Long
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return 1
        If Not TypeOf v Is String Then Return 0
        Dim s = CStr(v).Trim()
        Dim d As Double
        ' Returns 0 for '.', '-', '+' and a lone '$', which SQL Server's ISNUMERIC reports as 1.
        If s = "" OrElse s = "." OrElse s = "-" OrElse s = "+" Then Return 0
        Return If(Double.TryParse(s.TrimStart("$"c), NumberStyles.Float Or NumberStyles.AllowThousands, Inv, d), 1, 0)
    End Function

    ' Text compared with a number or datetime column: converted to the column's type as SQL Server does, or the
    ' conversion error SQL Server raises.
    Public Shared Function CompareValue(v As Object, kind As String) As Object
        If Not TypeOf v Is String Then Return v
        Dim s = CStr(v).Trim()
        Dim d As Double, dt As Date
        Select Case kind
            Case "datetime"
                If s = "" Then Return Canon(New Date(1900, 1, 1))
                If ParseDate(s, dt) Then Return Canon(dt)
                Throw New InvalidOperationException("Conversion failed when converting date and/or time from character string.")
            Case "numeric"
                If s <> "" AndAlso TryNumber(s, d) Then Return NumResult(d)
                Throw New InvalidOperationException("Error converting data type nvarchar to numeric.")
            Case Else
                If s = "" Then Return 0L
                If TryNumber(s, d) Then Return NumResult(d)
                If kind = "bit" AndAlso (s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("false", StringComparison.OrdinalIgnoreCase)) Then Return If(s.Length = 4, 1L, 0L)
                If kind = "float" Then Throw New InvalidOperationException("Error converting data type nvarchar to float.")
                Throw New InvalidOperationException("Conversion failed when converting the nvarchar value '" & CStr(v) & "' to data type " & kind & ".")
        End Select
    End Function

    ' A value assigned to a number column: SQL Server's implicit conversion of text ('' is 0 except for
    ' numeric/decimal), and numeric/decimal values kept to the column's scale.
    Private Shared Function NumColumn(v As Object, type As String, scale As Integer) As Object
        Dim d As Double
        If TypeOf v Is Double AndAlso scale >= 0 Then Return Rounded(CDbl(v), scale)
        If Not TypeOf v Is String Then Return v
        Dim s = CStr(v).Trim()
        If s = "" AndAlso type <> "numeric" Then Return 0L
        If s <> "" AndAlso TryNumber(s, d) Then
            If type = "bit" Then Return If(d <> 0, 1L, 0L)
            If scale >= 0 Then Return Rounded(d, scale)
            Return NumResult(d)
        End If
        If type = "bit" AndAlso (s.Equals("true", StringComparison.OrdinalIgnoreCase) OrElse s.Equals("false", StringComparison.OrdinalIgnoreCase)) Then Return If(s.Length = 4, 1L, 0L)
        If type = "int" OrElse type = "bit" Then Throw New InvalidOperationException("Conversion failed when converting the nvarchar value '" & CStr(v) & "' to data type " & type & ".")
        Throw New InvalidOperationException("Error converting data type nvarchar to " & type & ".")
    End Function

    Private Shared Function Rounded(d As Double, scale As Integer) As Object
        Try
            Return NumResult(CDbl(Math.Round(CDec(d), scale, MidpointRounding.AwayFromZero)))
        Catch ex As OverflowException
            Return d
        End Try
    End Function

    Private Shared Function Round0(v As Object, up As Boolean) As Object
        Dim d As Double
        If IsNull(v) OrElse Not TryNumber(v, d) Then Return DBNull.Value
        d = If(up, Math.Ceiling(d), Math.Floor(d))
        If TypeOf v Is Long OrElse Math.Abs(d) < 9.0E+15 Then Return CLng(d)
        Return d
    End Function

    Private Shared Function Arg(a As Object(), i As Integer) As Object
        If a Is Nothing OrElse i >= a.Length OrElse a(i) Is Nothing Then Return DBNull.Value
        Return a(i)
    End Function

    Private Sub Setup(conn As SqliteConnection)
        conn.CreateCollation("SQLSRV", AddressOf Compare)
        Dim det As New Dictionary(Of String, Func(Of Object(), Object)) From {
            {"sqlsrv_add", Function(a) Add(Arg(a, 0), Arg(a, 1))},
            {"sqlsrv_num", Function(a)
                               Dim d As Double
                               Return If(TypeOf Arg(a, 0) Is String AndAlso TryNumber(a(0), d), NumResult(d), Arg(a, 0))
                           End Function},
            {"sqlsrv_cast", Function(a) CastTo(Arg(a, 0), CStr(a(1)), False, If(a.Length > 2, CStr(a(2)), Nothing))},
            {"sqlsrv_trycast", Function(a) CastTo(Arg(a, 0), CStr(a(1)), True)},
            {"sqlsrv_date", Function(a)
                                Dim d As Date
                                If TypeOf Arg(a, 0) Is String AndAlso CStr(a(0)).Trim() = "" Then Return "1900-01-01 00:00:00.000"
                                Return If(TypeOf Arg(a, 0) Is String AndAlso ParseDate(CStr(a(0)), d), CObj(Canon(d)), Arg(a, 0))
                            End Function},
            {"sqlsrv_nz", Function(a)
                              Dim d As Double
                              If TryNumber(Arg(a, 0), d) AndAlso d = 0 AndAlso Not IsNull(Arg(a, 1)) Then Throw New InvalidOperationException("Divide by zero error encountered.")
                              Return Arg(a, 0)
                          End Function},
            {"sqlsrv_cmpval", Function(a) CompareValue(Arg(a, 0), CStr(a(1)))},
            {"sqlsrv_numcol", Function(a) NumColumn(Arg(a, 0), CStr(a(1)), If(a.Length > 2, CInt(CLng(a(2))), -1))},
            {"sqlsrv_xmlvalue", Function(a)
                                    Dim v = Arg(a, 0)
                                    If IsNull(v) Then Return DBNull.Value
                                    Dim text = If(TypeOf v Is Byte(), Encoding.UTF8.GetString(DirectCast(v, Byte())), Str(v))
                                    Try
                                        Return Convert.FromBase64String(text.Trim())
                                    Catch
                                        Return DBNull.Value
                                    End Try
                                End Function},
            {"sqlsrv_left", Function(a)
                                ' A negative length gives an empty string here, where SQL Server's
                                ' LEFT and RIGHT raise an invalid length error.
                                Dim s = Str(Arg(a, 0)) : Dim n As Double
                                If s Is Nothing OrElse Not TryNumber(Arg(a, 1), n) Then Return DBNull.Value
                                Return s.Substring(0, CInt(Math.Max(0, Math.Min(n, s.Length))))
                            End Function},
            {"sqlsrv_right", Function(a)
                                 Dim s = Str(Arg(a, 0)) : Dim n As Double
                                 If s Is Nothing OrElse Not TryNumber(Arg(a, 1), n) Then Return DBNull.Value
                                 Dim k = CInt(Math.Max(0, Math.Min(n, s.Length)))
                                 Return s.Substring(s.Length - k)
                             End Function},
            {"sqlsrv_replace", Function(a)
                                   Dim s = Str(Arg(a, 0)), f = Str(Arg(a, 1)), r = Str(Arg(a, 2))
                                   If s Is Nothing OrElse f Is Nothing OrElse r Is Nothing Then Return DBNull.Value
                                   If f = "" Then Return s
                                   Return Regex.Replace(s, Regex.Escape(f), r.Replace("$", "$$"), RegexOptions.IgnoreCase)
                               End Function},
            {"len", Function(a) If(IsNull(Arg(a, 0)), DBNull.Value, CObj(CLng(Str(a(0)).TrimEnd(" "c).Length)))},
            {"datalength", Function(a)
                               Dim v = Arg(a, 0)
                               If IsNull(v) Then Return DBNull.Value
                               If TypeOf v Is Byte() Then Return CLng(DirectCast(v, Byte()).Length)
                               ' Counts two bytes per character for all text, as for nvarchar,
                               ' whereas SQL Server gives one byte per character for a varchar
                               ' value.
                               Return CLng(Str(v).Length * 2)
                           End Function},
            {"charindex", Function(a)
                              Dim f = Str(Arg(a, 0)), s = Str(Arg(a, 1))
                              If f Is Nothing OrElse s Is Nothing Then Return DBNull.Value
                              Dim st As Double = 1
                              If a.Length > 2 Then TryNumber(a(2), st)
                              Dim from = CInt(Math.Max(0, st - 1))
                              If from > s.Length Then Return 0L
                              Return CLng(s.IndexOf(f, from, StringComparison.OrdinalIgnoreCase) + 1)
                          End Function},
            {"patindex", Function(a) PatIndex(Arg(a, 0), Arg(a, 1))},
            {"isnumeric", Function(a) IsNumeric(Arg(a, 0))},
            {"ceiling", Function(a) Round0(Arg(a, 0), True)},
            {"floor", Function(a) Round0(Arg(a, 0), False)},
            {"space", Function(a)
                          ' A negative count gives an empty string here, while SQL Server's SPACE
                          ' and REPLICATE return NULL.
                          Dim n As Double
                          Return If(TryNumber(Arg(a, 0), n), CObj(New String(" "c, CInt(Math.Max(0, n)))), DBNull.Value)
                      End Function},
            {"replicate", Function(a)
                              Dim n As Double
                              Dim s = Str(Arg(a, 0))
                              If s Is Nothing OrElse Not TryNumber(Arg(a, 1), n) Then Return DBNull.Value
                              Return String.Concat(Enumerable.Repeat(s, CInt(Math.Max(0, n))))
                          End Function},
            {"dateadd", Function(a) DateAdd(Arg(a, 0), Arg(a, 1), Arg(a, 2))},
            {"datediff", Function(a) DateDiff(Arg(a, 0), Arg(a, 1), Arg(a, 2))},
            {"datepart", Function(a) DatePart(Arg(a, 0), Arg(a, 1), False)},
            {"datename", Function(a) DatePart(Arg(a, 0), Arg(a, 1), True)},
            {"year", Function(a) DatePart("year", Arg(a, 0), False)},
            {"month", Function(a) DatePart("month", Arg(a, 0), False)},
            {"day", Function(a) DatePart("day", Arg(a, 0), False)},
            {"format", Function(a) Format(Arg(a, 0), Arg(a, 1))}}
        For Each kv In det
            conn.CreateFunction(kv.Key, kv.Value, True)
        Next
        ' sysdatetime gives milliseconds only, whereas SQL Server's SYSDATETIME returns a
        ' datetime2(7) with seven fractional digits.
        Dim nondet As New Dictionary(Of String, Func(Of Object(), Object)) From {
            {"getdate", Function(a) Canon(Date.Now)},
            {"sysdatetime", Function(a) Canon(Date.Now)},
            {"getutcdate", Function(a) Canon(Date.UtcNow)},
            {"newid", Function(a) Guid.NewGuid().ToString().ToUpperInvariant()}}
        For Each kv In nondet
            conn.CreateFunction(kv.Key, kv.Value, False)
        Next
    End Sub
End Class

' One client session: its own SQLite connection, its own transaction.
Friend Class EngineSession
    Implements IDisposable
    Private ReadOnly _engine As Engine
    Public ReadOnly Connection As SqliteConnection

    Public Sub New(engine As Engine, conn As SqliteConnection)
        _engine = engine
        Connection = conn
        Exec("PRAGMA busy_timeout = 60000")
    End Sub

    Public Sub Exec(sql As String)
        Using cmd = Connection.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public ReadOnly Property InTransaction As Boolean
        Get
            Return SQLitePCL.raw.sqlite3_get_autocommit(Connection.Handle) = 0
        End Get
    End Property

    Public Sub Begin()
        ' A second BEGIN TRANSACTION fails here; SQL Server nests it, raising @@TRANCOUNT, and
        ' needs one COMMIT per BEGIN.
        If InTransaction Then Throw New InvalidOperationException("A transaction is already open on this session.")
        Exec("BEGIN IMMEDIATE")
    End Sub

    Public Sub Commit()
        If Not InTransaction Then Throw New InvalidOperationException("The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Exec("COMMIT")
    End Sub

    Public Sub Rollback()
        If Not InTransaction Then Throw New InvalidOperationException("The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
        Exec("ROLLBACK")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If InTransaction Then Exec("ROLLBACK")
        Catch
        End Try
        Connection.Dispose()
    End Sub

    Public Function ExecuteBatch(sql As String, params As Dictionary(Of String, Object)) As List(Of StatementResult)
        Dim results As New List(Of StatementResult)
        Dim stmts As List(Of List(Of Tok))
        Try
            stmts = TSql.SplitStatements(TSql.Tokenize(sql))
        Catch ex As Exception
            results.Add(New StatementResult With {.ErrorNumber = 102, .ErrorMessage = "Incorrect syntax: " & ex.Message})
            Return results
        End Try
        Dim bound As New Dictionary(Of String, Object)
        If params IsNot Nothing Then
            For Each kv In params
                bound(kv.Key.ToLowerInvariant()) = ParamValue(kv.Value)
            Next
        End If
        Dim skipTo = -1
        For n = 0 To stmts.Count - 1
            Dim st = stmts(n)
            If n <= skipTo OrElse st.Count = 0 Then Continue For
            ' IF <condition> [BEGIN ... END]: the condition runs as a SELECT; when it is false, the next statement,
            ' or the block up to the statement that ends with END, is skipped.
            If st(0).IsW("IF") Then
                Dim b = st.FindIndex(Function(x) x.IsW("BEGIN"))
                Dim test = Run(TSql.Translate(TSql.Tokenize("SELECT CASE WHEN " & TSql.Emit(st, 1, If(b < 0, st.Count, b)) & " THEN 1 ELSE 0 END"), _engine.Catalog), bound)
                If test.ErrorMessage IsNot Nothing Then results.Add(test) : Exit For
                Dim last = n + 1
                If b >= 0 Then
                    last = n
                    ' The block ends at the first later statement that ends in END, so a nested
                    ' BEGIN...END closes it early, unlike SQL Server.
                    While last < stmts.Count - 1 AndAlso Not stmts(last)(stmts(last).Count - 1).IsW("END") : last += 1 : End While
                    stmts(last).RemoveAt(stmts(last).Count - 1)
                End If
                If CLng(test.Rows(0)(0)) = 0 Then skipTo = last
                Continue For
            End If
            Dim original = TSql.Emit(st)
            Dim plan As Plan
            Try
                plan = TSql.Translate(st, _engine.Catalog)
            Catch ex As Exception
                Console.Error.WriteLine("[sqlserver] translation failed: " & ex.ToString())
                plan = Plan.Failed(102, "Incorrect syntax near '" & original & "'.")
            End Try
            Dim res = Run(plan, bound)
            ' After a failed statement the batch goes on with the next one; SQL Server ends the
            ' whole batch for batch-aborting errors such as a failed conversion.
            If res.ErrorMessage IsNot Nothing Then
                Console.Error.WriteLine("[sqlserver] error " & res.ErrorNumber & ": " & res.ErrorMessage & ControlChars.Lf &
                                        "    T-SQL:  " & original & ControlChars.Lf & "    SQLite: " & String.Join(" ; ", plan.Sql))
            End If
            results.Add(res)
        Next
        Return results
    End Function

    Private Shared Function ParamValue(v As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        If TypeOf v Is Decimal Then Return CDbl(v)
        If TypeOf v Is Date Then Return Engine.Canon(CDate(v))
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        Return v
    End Function

    Private Function Run(plan As Plan, bound As Dictionary(Of String, Object)) As StatementResult
        Dim res As New StatementResult With {.CurCmd = plan.CurCmd}
        Try
            Select Case plan.Kind
                Case PlanKind.Fail
                    res.ErrorNumber = plan.ErrorNumber : res.ErrorMessage = plan.ErrorMessage
                Case PlanKind.NoOp
                Case PlanKind.BeginTran : Begin() : res.EnvChange = 8
                Case PlanKind.CommitTran : Commit() : res.EnvChange = 9
                Case PlanKind.RollbackTran : Rollback() : res.EnvChange = 10
                Case PlanKind.Proc : RunProc(plan)
                Case PlanKind.Run
                    For Each c In plan.Checks
                        Dim v As Object = Nothing
                        If c(0).Kind = TK.Str Then v = c(0).Text Else If Not bound.TryGetValue(c(0).Text, v) Then Continue For
                        Engine.CompareValue(v, c(1).Text)
                    Next
                    Dim several = plan.Sql.Count > 1
                    If several Then Exec("SAVEPOINT sqlsrv_stmt")
                    Try
                        For Each s In plan.Sql
                            RunOne(s, plan, bound, res)
                        Next
                        If plan.Table IsNot Nothing Then AfterDdl(plan)
                        If several Then Exec("RELEASE sqlsrv_stmt")
                    Catch
                        If several Then Exec("ROLLBACK TO sqlsrv_stmt") : Exec("RELEASE sqlsrv_stmt")
                        If plan.Table IsNot Nothing Then _engine.Catalog.Reload(Connection, plan.Table)
                        Throw
                    End Try
            End Select
        Catch ex As SqliteException
            MapError(ex.Message, res)
        Catch ex As Exception
            MapError(ex.Message, res)
        End Try
        If res.ErrorMessage IsNot Nothing Then res.Columns = Nothing : res.Count = -1
        Return res
    End Function

    ''' <summary>
    ''' Only the procedure name is kept: CREATE records it, ALTER only checks that it exists and
    ''' changes nothing, and no body is stored or run; SQL Server stores the procedure's definition.
    ''' </summary>
    Private Sub RunProc(plan As Plan)
        Dim exists As Boolean
        Using cmd = Connection.CreateCommand()
            cmd.CommandText = "SELECT count(*) FROM sqlsrv_procs WHERE name = $n"
            cmd.Parameters.AddWithValue("$n", plan.ProcName)
            exists = CLng(cmd.ExecuteScalar()) > 0
            Select Case plan.ProcOp
                Case "CREATE"
                    If exists Then Throw New InvalidOperationException("There is already an object named '" & plan.ProcName & "' in the database.")
                    cmd.CommandText = "INSERT INTO sqlsrv_procs (name) VALUES ($n)"
                Case "ALTER"
                    If Not exists Then Throw New InvalidOperationException("Invalid object name '" & plan.ProcName & "'.")
                    Return
                Case Else
                    If Not exists Then Throw New InvalidOperationException("Cannot drop the procedure '" & plan.ProcName & "', because it does not exist or you do not have permission.")
                    cmd.CommandText = "DELETE FROM sqlsrv_procs WHERE name = $n"
            End Select
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Keeps the catalogue, the identity types and the date-normalising triggers in step with the DDL.
    Private Sub AfterDdl(plan As Plan)
        Dim t = plan.Table
        _engine.Catalog.Reload(Connection, t)
        If plan.Identity IsNot Nothing Then
            Using cmd = Connection.CreateCommand()
                cmd.CommandText = "INSERT OR REPLACE INTO sqlsrv_identity (tbl, col, decl) VALUES ($t, $c, $d)"
                cmd.Parameters.AddWithValue("$t", plan.Identity(0))
                cmd.Parameters.AddWithValue("$c", plan.Identity(1))
                cmd.Parameters.AddWithValue("$d", plan.Identity(2))
                cmd.ExecuteNonQuery()
            End Using
            _engine.Catalog.AddIdentity(plan.Identity(0), plan.Identity(1), plan.Identity(2))
        End If
        If Not _engine.Catalog.HasTable(t) Then Return
        Dim q = TSql.Quote(t)
        Exec("DROP TRIGGER IF EXISTS " & TSql.Quote("sqlsrv_di_" & t))
        Exec("DROP TRIGGER IF EXISTS " & TSql.Quote("sqlsrv_du_" & t))
        Dim cols = _engine.Catalog.ConvertedColumns(t)
        If cols.Count = 0 Then Return
        Dim sets = String.Join(", ", cols.Select(Function(c) TSql.Quote(c(0)) & " = " & c(1)))
        Dim body = " WHEN " & String.Join(" OR ", cols.Select(Function(c) "typeof(NEW." & TSql.Quote(c(0)) & ") IN ('text'" & If(c.Length > 2, ", '" & c(2) & "'", "") & ")")) &
                   " BEGIN UPDATE " & q & " SET " & sets & " WHERE rowid = NEW.rowid; END"
        Exec("CREATE TRIGGER " & TSql.Quote("sqlsrv_di_" & t) & " AFTER INSERT ON " & q & body)
        Exec("CREATE TRIGGER " & TSql.Quote("sqlsrv_du_" & t) & " AFTER UPDATE OF " & String.Join(", ", cols.Select(Function(c) TSql.Quote(c(0)))) & " ON " & q & body)
    End Sub

    Private Sub RunOne(sql As String, plan As Plan, bound As Dictionary(Of String, Object), res As StatementResult)
        If sql.StartsWith("ALTER TABLE ", StringComparison.Ordinal) AndAlso sql.Contains(" DROP COLUMN ") Then
            Exec("DROP TRIGGER IF EXISTS " & TSql.Quote("sqlsrv_di_" & plan.Table))
            Exec("DROP TRIGGER IF EXISTS " & TSql.Quote("sqlsrv_du_" & plan.Table))
        End If
        Using cmd = Connection.CreateCommand()
            cmd.CommandText = sql
            For Each kv In bound
                If sql.Contains(kv.Key) Then cmd.Parameters.AddWithValue(kv.Key, kv.Value)
            Next
            Using r = cmd.ExecuteReader()
                If r.FieldCount = 0 Then
                    If plan.CurCmd <> 0 Then res.Count = Math.Max(res.Count, 0) + Math.Max(r.RecordsAffected, 0)
                    Return
                End If
                ReadResult(r, plan, res)
            End Using
        End Using
    End Sub

    Private Sub ReadResult(r As SqliteDataReader, plan As Plan, res As StatementResult)
        Dim n = r.FieldCount
        Dim names(n - 1) As String
        Dim decls(n - 1) As String
        For i = 0 To n - 1
            names(i) = r.GetName(i)
            Try
                decls(i) = r.GetDataTypeName(i)
            Catch
            End Try
            If decls(i) = "INTEGER" Then decls(i) = IdentityDecl(r, i)
        Next
        _schemaReader = Nothing
        Dim rows As New List(Of Object())
        While r.Read()
            Dim row(n - 1) As Object
            For i = 0 To n - 1
                row(i) = r.GetValue(i)
            Next
            rows.Add(row)
        End While
        Dim cols As New List(Of ResultColumn)
        For i = 0 To n - 1
            Dim decl = decls(i)
            If decl IsNot Nothing AndAlso decl = decl.ToUpperInvariant() Then decl = Nothing   ' SQLite storage class: an expression
            If decl Is Nothing AndAlso plan.Hints IsNot Nothing AndAlso i < plan.Hints.Count Then decl = plan.Hints(i)
            Dim col As New ResultColumn With {.Name = If(names(i).StartsWith("__col"), "", names(i))}
            If decl IsNot Nothing Then
                col.Type = TSql.KindOf(decl, col.Scale)
            Else
                col.Type = KindByValue(rows, i)
            End If
            ' An int column whose values leave the int range becomes bigint here, whereas SQL
            ' Server raises an arithmetic overflow error for such int results.
            If col.Type = ColType.Int4 AndAlso rows.Any(Function(rw) TypeOf rw(i) Is Long AndAlso (CLng(rw(i)) > Integer.MaxValue OrElse CLng(rw(i)) < Integer.MinValue)) Then col.Type = ColType.Int8
            For Each row In rows
                row(i) = Convert(row(i), col.Type)
            Next
            cols.Add(col)
        Next
        res.Columns = cols
        res.Rows = rows
        res.Count = rows.Count
        res.CurCmd = &HC1
    End Sub

    ' SQLite reports its rowid alias (the identity column) and integer expressions alike as INTEGER: the base
    ' column tells them apart, and the catalogue gives the identity column's declared type.
    Private _schema As DataTable
    Private _schemaReader As SqliteDataReader
    Private Function IdentityDecl(r As SqliteDataReader, i As Integer) As String
        Try
            If _schemaReader IsNot r Then _schema = r.GetSchemaTable() : _schemaReader = r
            Dim row = _schema.Rows(i)
            Dim t = TryCast(row("BaseTableName"), String), c = TryCast(row("BaseColumnName"), String)
            If Not String.IsNullOrEmpty(t) AndAlso Not String.IsNullOrEmpty(c) Then Return _engine.Catalog.IdentityDecl(t & "." & c)
        Catch
        End Try
        Return Nothing
    End Function

    Private Shared Function KindByValue(rows As List(Of Object()), i As Integer) As ColType
        Dim anyText = False, anyReal = False, anyInt = False
        For Each row In rows
            Dim v = row(i)
            If TypeOf v Is Byte() Then Return ColType.VarBinary
            If TypeOf v Is String Then anyText = True
            If TypeOf v Is Double Then anyReal = True
            If TypeOf v Is Long Then anyInt = True
        Next
        If anyText Then Return ColType.NVarChar
        If anyReal Then Return ColType.Float
        Return ColType.Int4
    End Function

    Private Shared Function Convert(v As Object, kind As ColType) As Object
        If Engine.IsNull(v) Then Return DBNull.Value
        Dim d As Double
        Select Case kind
            Case ColType.NVarChar
                If TypeOf v Is String Then Return v
                Return Engine.Str(v)
            Case ColType.VarBinary
                If TypeOf v Is Byte() Then Return v
                Return Encoding.Unicode.GetBytes(Engine.Str(v))
            Case ColType.DateTime
                Dim dt As Date
                If TypeOf v Is String AndAlso Engine.ParseDate(CStr(v), dt) Then Return dt
                If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return New Date(1900, 1, 1)
                Return DBNull.Value
            Case ColType.Dec
                If TypeOf v Is Long Then Return CDec(CLng(v))
                If Not Engine.TryNumber(v, d) Then Return 0D
                Try
                    Return CDec(d)
                Catch
                    Return DBNull.Value
                End Try
            Case ColType.Float
                If Not Engine.TryNumber(v, d) Then Return 0.0
                ' Floats come back rounded to 15 significant digits; SQL Server returns the full
                ' double value.
                Return Double.Parse(d.ToString("G15", Engine.Inv), Engine.Inv)
            Case ColType.Bit
                If TypeOf v Is String Then Return CStr(v).Trim() = "1" OrElse CStr(v).Trim().Equals("true", StringComparison.OrdinalIgnoreCase)
                Return Engine.TryNumber(v, d) AndAlso d <> 0
            Case Else
                If TypeOf v Is Long Then Return v
                Return If(Engine.TryNumber(v, d), CObj(CLng(Math.Truncate(d))), 0L)
        End Select
    End Function

    Private Shared Sub MapError(msg As String, res As StatementResult)
        Dim m As Match
        m = Regex.Match(msg, "^SQLite Error \d+: '(.*)'\.?$", RegexOptions.Singleline)
        If m.Success Then msg = m.Groups(1).Value
        m = Regex.Match(msg, "no such table: (?:\w+\.)?(.+)$")
        If m.Success Then res.ErrorNumber = 208 : res.ErrorMessage = "Invalid object name '" & m.Groups(1).Value.Trim("'"c) & "'." : Return
        m = Regex.Match(msg, "no such column: (?:.+\.)?([^.]+)$")
        If m.Success Then res.ErrorNumber = 207 : res.ErrorMessage = "Invalid column name '" & m.Groups(1).Value.Trim("'"c) & "'." : Return
        m = Regex.Match(msg, "table ""?(.+?)""? already exists")
        If m.Success Then res.ErrorNumber = 2714 : res.ErrorMessage = "There is already an object named '" & m.Groups(1).Value & "' in the database." : Return
        m = Regex.Match(msg, "duplicate column name: (.+)")
        If m.Success Then res.ErrorNumber = 2705 : res.ErrorMessage = "Column names in each table must be unique. Column name '" & m.Groups(1).Value.Trim("'"c) & "' is specified more than once." : Return
        m = Regex.Match(msg, "near ""(.+?)"": syntax error")
        If m.Success Then res.ErrorNumber = 102 : res.ErrorMessage = "Incorrect syntax near '" & m.Groups(1).Value & "'." : Return
        m = Regex.Match(msg, "NOT NULL constraint failed: (.+)\.(.+)")
        If m.Success Then res.ErrorNumber = 515 : res.ErrorMessage = "Cannot insert the value NULL into column '" & m.Groups(2).Value & "', table '" & m.Groups(1).Value & "'; column does not allow nulls. INSERT fails." : Return
        ' Every UNIQUE failure becomes 2627 with a PRIMARY KEY message; SQL Server names the
        ' constraint, words a unique-constraint violation as a UNIQUE KEY one, and reports a
        ' unique index violation as 2601.
        If msg.Contains("UNIQUE constraint failed") Then res.ErrorNumber = 2627 : res.ErrorMessage = "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & msg & ")" : Return
        If msg.StartsWith("Error converting data type") Then res.ErrorNumber = 8114 : res.ErrorMessage = msg : Return
        If msg.StartsWith("Conversion failed when converting") Then res.ErrorNumber = 245 : res.ErrorMessage = msg : Return
        If msg.StartsWith("Conversion failed when converting date") Then res.ErrorNumber = 241 : res.ErrorMessage = msg : Return
        If msg.StartsWith("Divide by zero") Then res.ErrorNumber = 8134 : res.ErrorMessage = msg : Return
        res.ErrorNumber = 50000 : res.ErrorMessage = msg
    End Sub
End Class
