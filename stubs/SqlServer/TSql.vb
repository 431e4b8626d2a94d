' Stand-in for Microsoft SQL Server: the T-SQL side. A small tokenizer splits a batch into statements and
' rewrites each one into SQLite's dialect (TOP, + on strings, CAST/CONVERT, ISNULL, date functions,
' STUFF..FOR XML PATH, DELETE/INSERT without FROM/INTO, dbo. prefixes, CREATE/ALTER TABLE, ...).
Imports System.Text
Imports System.Text.RegularExpressions

Friend Enum TK
    Word
    Ident
    Str
    Num
    Hex
    Param
    Op
    Raw
End Enum

Friend Class Tok
    Public Kind As TK
    Public Text As String
    Public Sub New(kind As TK, text As String)
        Me.Kind = kind : Me.Text = text
    End Sub
    Public Function IsW(ParamArray words As String()) As Boolean
        If Kind <> TK.Word Then Return False
        For Each w In words
            If String.Equals(Text, w, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function
    Public Function IsOp(s As String) As Boolean
        Return Kind = TK.Op AndAlso Text = s
    End Function
    ' A bare or quoted name (not a keyword)
    Public ReadOnly Property IsName As Boolean
        Get
            Return Kind = TK.Ident OrElse (Kind = TK.Word AndAlso Not TSql.Keywords.Contains(Text))
        End Get
    End Property
    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

Friend Enum PlanKind
    Run
    NoOp
    BeginTran
    CommitTran
    RollbackTran
    Proc
    Fail
End Enum

Friend Class Plan
    Public Kind As PlanKind = PlanKind.Run
    Public Sql As New List(Of String)
    Public Hints As List(Of String)
    Public CurCmd As Integer
    Public Table As String                  ' table whose catalogue entry changes (DDL)
    Public Identity As String()              ' {table, column, declared type}
    Public ProcOp As String
    Public ProcName As String
    Public ErrorNumber As Integer = 102
    Public ErrorMessage As String
    Public Checks As New List(Of Tok())               ' {value (parameter or literal), kind}: converted before the run
    Public Shared Function Failed(number As Integer, msg As String) As Plan
        Return New Plan With {.Kind = PlanKind.Fail, .ErrorNumber = number, .ErrorMessage = msg}
    End Function
End Class

Friend Module TSql
    Friend ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "ON", "AS", "THEN", "ELSE", "WHEN", "END", "CASE", "LIKE",
        "BETWEEN", "IN", "IS", "BY", "ORDER", "GROUP", "HAVING", "UNION", "ALL", "DISTINCT", "SET", "VALUES", "INTO",
        "JOIN", "INNER", "LEFT", "RIGHT", "OUTER", "CROSS", "FULL", "DESC", "ASC", "TOP", "EXISTS", "WITH", "LIMIT",
        "ESCAPE", "COLLATE", "INSERT", "UPDATE", "DELETE", "EXCEPT", "INTERSECT", "OVER", "PARTITION", "NULL",
        "DEFAULT", "TABLE", "CREATE", "ALTER", "DROP", "ADD", "COLUMN", "PRIMARY", "KEY", "FOR", "ANY", "SOME",
        "USING", "PERCENT", "TIES", "OFFSET", "FETCH", "UNIQUE", "INDEX", "CONSTRAINT", "REFERENCES", "CHECK"}

    ' SQLite keywords that T-SQL code uses as plain names: emitted quoted.
    Private ReadOnly SqliteOnly As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "ABORT", "ACTION", "AFTER", "ANALYZE", "ATTACH", "AUTOINCREMENT", "CONFLICT", "DEFERRED", "DETACH", "EACH",
        "EXCLUSIVE", "FAIL", "GLOB", "IGNORE", "IMMEDIATE", "INDEXED", "INSTEAD", "ISNULL", "NOTNULL", "PLAN",
        "PRAGMA", "QUERY", "RAISE", "RECURSIVE", "REGEXP", "REINDEX", "RELEASE", "RENAME", "ROW", "SAVEPOINT",
        "TEMP", "TEMPORARY", "VACUUM", "VIRTUAL", "WITHOUT", "GENERATED", "ALWAYS", "MATERIALIZED", "NOTHING",
        "OTHERS", "EXCLUDE", "GROUPS", "WINDOW", "FILTER", "RETURNING", "NULLS", "DO", "FIRST", "LAST", "REPLACE"}

    ' ---------- tokenizer ----------

    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "$"c OrElse c = "#"c OrElse c = "@"c
    End Function

    Public Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i = 0
        Dim n = s.Length
        While i < n
            Dim c = s(i)
            Dim nx = If(i + 1 < n, s(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                While i < n AndAlso s(i) <> ControlChars.Lf
                    i += 1
                End While
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim e = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
                i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder()
                i += 1
                While i < n
                    If s(i) = "'"c Then
                        If i + 1 < n AndAlso s(i + 1) = "'"c Then
                            sb.Append("'"c) : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                End While
                r.Add(New Tok(TK.Str, sb.ToString()))
            ElseIf c = "["c OrElse c = """"c Then
                ' Double-quoted text is always an identifier here, and SET QUOTED_IDENTIFIER OFF
                ' is ignored, while SQL Server reads double-quoted text as a string literal under
                ' that setting.
                Dim close = If(c = "["c, "]"c, """"c)
                Dim sb As New StringBuilder()
                i += 1
                While i < n
                    If s(i) = close Then
                        If i + 1 < n AndAlso s(i + 1) = close Then
                            sb.Append(close) : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        sb.Append(s(i)) : i += 1
                    End If
                End While
                r.Add(New Tok(TK.Ident, sb.ToString()))
            ElseIf c = "0"c AndAlso (nx = "x"c OrElse nx = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(s(j))
                    j += 1
                End While
                r.Add(New Tok(TK.Hex, s.Substring(i + 2, j - i - 2)))
                i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c)
                    j += 1
                End While
                If j < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(s(j + 1)) OrElse ((s(j + 1) = "-"c OrElse s(j + 1) = "+"c) AndAlso j + 2 < n AndAlso Char.IsDigit(s(j + 2)))) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(s(j))
                        j += 1
                    End While
                End If
                r.Add(New Tok(TK.Num, s.Substring(i, j - i)))
                i = j
            ElseIf c = "@"c AndAlso nx <> "@"c AndAlso IsWordChar(nx) Then
                Dim j = i + 1
                While j < n AndAlso IsWordChar(s(j))
                    j += 1
                End While
                r.Add(New Tok(TK.Param, s.Substring(i, j - i).ToLowerInvariant()))
                i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "@"c Then
                Dim j = i + 1
                While j < n AndAlso IsWordChar(s(j))
                    j += 1
                End While
                r.Add(New Tok(TK.Word, s.Substring(i, j - i)))
                i = j
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "!<" OrElse two = "!>" OrElse
                   two = "+=" OrElse two = "-=" OrElse two = "*=" OrElse two = "/=" OrElse two = "||" Then
                    r.Add(New Tok(TK.Op, two)) : i += 2
                Else
                    r.Add(New Tok(TK.Op, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    ' ---------- statement splitting ----------

    Private Function HasWordAtDepth0(cur As List(Of Tok), ParamArray words As String()) As Boolean
        Dim d = 0
        For Each t In cur
            If t.IsOp("(") Then d += 1
            If t.IsOp(")") Then d -= 1
            If d = 0 AndAlso t.IsW(words) Then Return True
        Next
        Return False
    End Function

    Private Function StartsNew(cur As List(Of Tok), toks As List(Of Tok), i As Integer) As Boolean
        Dim t = toks(i)
        If t.Kind <> TK.Word Then Return False
        Dim first = cur(0)
        If first.IsW("CREATE", "ALTER") AndAlso cur.Count > 1 AndAlso cur(1).IsW("PROCEDURE", "PROC", "VIEW", "FUNCTION", "TRIGGER") Then Return False
        Dim prev = cur(cur.Count - 1)
        Dim nx = If(i + 1 < toks.Count, toks(i + 1), Nothing)
        Select Case t.Text.ToUpperInvariant()
            Case "SELECT"
                If prev.IsW("UNION", "ALL", "EXCEPT", "INTERSECT") Then Return False
                If first.IsW("INSERT") Then Return HasWordAtDepth0(cur, "VALUES", "SELECT")
                If first.IsW("WITH") Then Return HasWordAtDepth0(cur, "SELECT", "INSERT", "UPDATE", "DELETE")
                Return True
            Case "INSERT", "DELETE", "UPDATE"
                If prev.IsW("ON") AndAlso Not first.IsW("SET") Then Return False
                If first.IsW("WITH") Then Return HasWordAtDepth0(cur, "SELECT", "INSERT", "UPDATE", "DELETE")
                Return True
            Case "ALTER"
                Return Not (nx IsNot Nothing AndAlso nx.IsW("COLUMN"))
            Case "DROP"
                Return Not first.IsW("ALTER")
            Case "CREATE", "TRUNCATE", "DECLARE", "EXEC", "EXECUTE", "USE", "PRINT", "COMMIT", "ROLLBACK", "GO"
                Return True
            Case "BEGIN"
                Return nx IsNot Nothing AndAlso nx.IsW("TRAN", "TRANSACTION")
            Case "SET"
                If first.IsW("UPDATE") OrElse (first.IsW("WITH") AndAlso HasWordAtDepth0(cur, "UPDATE")) Then Return nx IsNot Nothing AndAlso nx.IsW("IDENTITY_INSERT", "NOCOUNT", "ANSI_NULLS", "QUOTED_IDENTIFIER", "DATEFORMAT", "XACT_ABORT", "ANSI_PADDING", "ANSI_WARNINGS", "ARITHABORT", "LANGUAGE", "TRANSACTION", "ROWCOUNT")
                Return True
            Case "WITH"
                If nx Is Nothing OrElse Not nx.IsName OrElse i + 2 >= toks.Count Then Return False
                Return toks(i + 2).IsW("AS") OrElse toks(i + 2).IsOp("(")
        End Select
        Return False
    End Function

    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth = 0
        For i = 0 To toks.Count - 1
            Dim t = toks(i)
            Dim body = cur.Count > 1 AndAlso cur(0).IsW("CREATE", "ALTER") AndAlso cur(1).IsW("PROCEDURE", "PROC", "VIEW", "FUNCTION", "TRIGGER")
            If depth = 0 AndAlso t.IsOp(";") AndAlso Not body Then
                If cur.Count > 0 Then res.Add(cur) : cur = New List(Of Tok)
                Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso StartsNew(cur, toks, i) Then
                res.Add(cur) : cur = New List(Of Tok)
            End If
            If t.IsOp("(") Then depth += 1
            If t.IsOp(")") Then depth -= 1
            cur.Add(t)
        Next
        If cur.Count > 0 Then res.Add(cur)
        Return res
    End Function

    ' ---------- helpers ----------

    Private Function Raw(s As String) As Tok
        Return New Tok(TK.Raw, s)
    End Function
    Private Function Op(s As String) As Tok
        Return New Tok(TK.Op, s)
    End Function

    Public Function CloseOf(t As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For k = open To t.Count - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then
                d -= 1
                If d = 0 Then Return k
            End If
        Next
        Return t.Count - 1
    End Function

    Private Function OpenOf(t As List(Of Tok), close As Integer) As Integer
        Dim d = 0
        For k = close To 0 Step -1
            If t(k).IsOp(")") Then d += 1
            If t(k).IsOp("(") Then
                d -= 1
                If d = 0 Then Return k
            End If
        Next
        Return 0
    End Function

    Private Function EndOfCase(t As List(Of Tok), k As Integer) As Integer
        Dim d = 0
        For j = k To t.Count - 1
            If t(j).IsW("CASE") Then d += 1
            If t(j).IsW("END") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return -1
    End Function

    Private Function StartOfCase(t As List(Of Tok), k As Integer) As Integer
        Dim d = 0
        For j = k To 0 Step -1
            If t(j).IsW("END") Then d += 1
            If t(j).IsW("CASE") Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return -1
    End Function

    Private Function IsFuncName(t As Tok) As Boolean
        Return t.Kind = TK.Raw OrElse (t.Kind = TK.Word AndAlso Not Keywords.Contains(t.Text)) OrElse t.IsW("LEFT", "RIGHT")
    End Function

    Private Function IsOperand(t As Tok) As Boolean
        Select Case t.Kind
            Case TK.Ident, TK.Str, TK.Num, TK.Hex, TK.Param : Return True
            Case TK.Word : Return Not Keywords.Contains(t.Text) OrElse t.IsW("NULL")
        End Select
        Return False
    End Function

    ' Ends an operand: a name, literal, closing paren or END of a CASE.
    Private Function EndsOperand(t As Tok) As Boolean
        Return IsOperand(t) OrElse t.IsOp(")") OrElse t.IsW("END")
    End Function

    Private Function IsUnaryAt(t As List(Of Tok), k As Integer) As Boolean
        If k >= t.Count OrElse t(k).Kind <> TK.Op Then Return False
        If t(k).Text <> "-" AndAlso t(k).Text <> "+" AndAlso t(k).Text <> "~" Then Return False
        Return k = 0 OrElse Not EndsOperand(t(k - 1))
    End Function

    Private Function PrimaryStart(t As List(Of Tok), j As Integer) As Integer
        If j < 0 Then Return -1
        Dim tok = t(j)
        If tok.IsOp(")") Then
            Dim o = OpenOf(t, j)
            If o >= 2 AndAlso t(o - 1).IsW("OVER") AndAlso t(o - 2).IsOp(")") Then o = OpenOf(t, o - 2)
            If o >= 1 AndAlso IsFuncName(t(o - 1)) Then Return o - 1
            Return o
        End If
        If tok.IsW("END") Then Return StartOfCase(t, j)
        If IsOperand(tok) Then
            Dim k = j
            While k >= 2 AndAlso t(k - 1).IsOp(".") AndAlso (t(k - 2).Kind = TK.Ident OrElse t(k - 2).Kind = TK.Word)
                k -= 2
            End While
            Return k
        End If
        Return -1
    End Function

    Private Function PrimaryEnd(t As List(Of Tok), j As Integer) As Integer
        If j >= t.Count Then Return -1
        Dim tok = t(j)
        If tok.IsOp("(") Then Return CloseOf(t, j)
        If tok.IsW("CASE") Then Return EndOfCase(t, j)
        If IsFuncName(tok) AndAlso j + 1 < t.Count AndAlso t(j + 1).IsOp("(") Then
            Dim c = CloseOf(t, j + 1)
            If c + 2 < t.Count AndAlso t(c + 1).IsW("OVER") AndAlso t(c + 2).IsOp("(") Then c = CloseOf(t, c + 2)
            Return c
        End If
        If IsOperand(tok) Then
            Dim k = j
            While k + 2 < t.Count AndAlso t(k + 1).IsOp(".") AndAlso (t(k + 2).Kind = TK.Ident OrElse t(k + 2).Kind = TK.Word)
                k += 2
            End While
            Return k
        End If
        Return -1
    End Function

    Private Function ScanLeft(t As List(Of Tok), j As Integer) As Integer
        Do
            Dim k = PrimaryStart(t, j)
            If k < 0 Then Return -1
            While k >= 1 AndAlso IsUnaryAt(t, k - 1)
                k -= 1
            End While
            If k >= 2 AndAlso t(k - 1).Kind = TK.Op AndAlso "*/%-+&|^".Contains(t(k - 1).Text) AndAlso t(k - 1).Text.Length = 1 AndAlso EndsOperand(t(k - 2)) Then
                j = k - 2
                Continue Do
            End If
            Return k
        Loop
    End Function

    Private Function ScanRight(t As List(Of Tok), j As Integer) As Integer
        Do
            While j < t.Count AndAlso IsUnaryAt(t, j)
                j += 1
            End While
            Dim e = PrimaryEnd(t, j)
            If e < 0 Then Return -1
            If e + 2 < t.Count AndAlso (t(e + 1).IsOp("*") OrElse t(e + 1).IsOp("/") OrElse t(e + 1).IsOp("%")) Then
                j = e + 2
                Continue Do
            End If
            Return e
        Loop
    End Function

    ' a + b  ->  sqlsrv_add(a, b): adds numbers, joins strings, decided on the values at run time.
    Private Sub RewritePlus(t As List(Of Tok))
        Dim i = 0
        While i < t.Count
            If t(i).IsOp("+") AndAlso i > 0 AndAlso EndsOperand(t(i - 1)) Then
                Dim ls = ScanLeft(t, i - 1)
                Dim re = ScanRight(t, i + 1)
                If ls >= 0 AndAlso re > i Then
                    Dim repl As New List(Of Tok) From {Raw("sqlsrv_add"), Op("(")}
                    repl.AddRange(t.GetRange(ls, i - ls))
                    repl.Add(Op(","))
                    repl.AddRange(t.GetRange(i + 1, re - i))
                    repl.Add(Op(")"))
                    t.RemoveRange(ls, re - ls + 1)
                    t.InsertRange(ls, repl)
                    i = ls + 2
                    Continue While
                End If
            End If
            i += 1
        End While
    End Sub

    ' a / b  ->  a / sqlsrv_nz(b, a): dividing a non-NULL value by zero is an error, as in SQL Server (SQLite gives NULL).
    Private Sub RewriteDivide(t As List(Of Tok))
        Dim i = 1
        While i < t.Count - 1
            If Not t(i).IsOp("/") OrElse Not EndsOperand(t(i - 1)) Then i += 1 : Continue While
            Dim j = i + 1
            While j < t.Count AndAlso IsUnaryAt(t, j)
                j += 1
            End While
            Dim e = If(j < t.Count, PrimaryEnd(t, j), -1)
            Dim ls = PrimaryStart(t, i - 1)
            While ls >= 2 AndAlso (t(ls - 1).IsOp("*") OrElse t(ls - 1).IsOp("/") OrElse t(ls - 1).IsOp("%")) AndAlso EndsOperand(t(ls - 2))
                ls = PrimaryStart(t, ls - 2)
            End While
            If e < 0 OrElse ls < 0 OrElse (t(j).Kind = TK.Num AndAlso Val(t(j).Text) <> 0) Then i += 1 : Continue While
            Dim dividend = t.GetRange(ls, i - ls)
            Dim repl As New List(Of Tok) From {Op(",")}
            repl.AddRange(dividend)
            repl.Add(Op(")"))
            t.InsertRange(e + 1, repl)
            t.InsertRange(i + 1, {Raw("sqlsrv_nz"), Op("(")})
            i += 3
        End While
    End Sub

    Private Function TypeText(t As List(Of Tok), a As Integer, b As Integer) As String
        Dim sb As New StringBuilder()
        For k = a To b
            sb.Append(t(k).Text)
        Next
        Return sb.ToString()
    End Function

    ' Declared type as kept in SQLite: lower case, arguments joined by "_" (numeric(18,2) -> numeric_18_2), so
    ' that SQLite keeps the whole name and gives the right affinity.
    Public Function TypeDecl(typeText As String) As String
        Dim s = typeText.ToLowerInvariant().Replace(" ", "").Replace("[", "").Replace("]", "")
        Dim name = s
        Dim args = ""
        Dim p = s.IndexOf("("c)
        If p >= 0 Then
            name = s.Substring(0, p)
            args = s.Substring(p + 1).TrimEnd(")"c).Replace(",", "_")
        End If
        Select Case name
            Case "integer" : name = "int"
            Case "dec" : name = "decimal"
            Case "xml", "uniqueidentifier", "sql_variant", "time", "hierarchyid"
                name &= "_text"
            Case "sysname" : name = "nvarchar" : args = "128"
        End Select
        Dim decl = If(args = "", name, name & "_" & args)
        ' numeric/decimal/money columns get SQLite's REAL affinity, so that 15 / 2 gives 7.5 as in SQL Server
        Select Case name
            ' Columns with REAL affinity hold 8-byte floats, so digits beyond about 15 significant
            ' ones are lost and decimal sums are not exact, unlike SQL Server's exact numeric,
            ' decimal and money types.
            Case "numeric", "decimal" : decl = name & "_" & If(args = "", "18_0", args) & "_real"
            Case "money", "smallmoney" : decl = name & "_real"
        End Select
        Return decl
    End Function

    Public Function KindOf(decl As String, ByRef scale As Integer) As ColType
        scale = 0
        Dim parts = decl.Split("_"c)
        Select Case parts(0)
            Case "numeric", "decimal"
                If parts.Length > 2 Then Integer.TryParse(parts(2), scale)
                Return ColType.Dec
            Case "money", "smallmoney"
                scale = 4 : Return ColType.Dec
            Case "int", "smallint", "tinyint" : Return ColType.Int4
            Case "bigint" : Return ColType.Int8
            Case "bit" : Return ColType.Bit
            Case "float", "real" : Return ColType.Float
            Case "datetime", "datetime2", "smalldatetime", "date", "datetimeoffset" : Return ColType.DateTime
            Case "image", "varbinary", "binary", "timestamp", "rowversion" : Return ColType.VarBinary
        End Select
        Return ColType.NVarChar
    End Function

    Private Sub StripDbo(t As List(Of Tok))
        Dim k = 0
        While k + 1 < t.Count
            If (t(k).Kind = TK.Word OrElse t(k).Kind = TK.Ident) AndAlso t(k).Text.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso t(k + 1).IsOp(".") Then
                Dim from = k
                If k >= 2 AndAlso t(k - 1).IsOp(".") AndAlso (t(k - 2).Kind = TK.Word OrElse t(k - 2).Kind = TK.Ident) Then from = k - 2
                t.RemoveRange(from, k + 2 - from)
                k = from
            Else
                k += 1
            End If
        End While
    End Sub

    ' FROM T WITH (UPDLOCK), WITH (NOLOCK), ...: SQLite has no table hints; it locks the whole database on a write.
    Private Sub StripTableHints(t As List(Of Tok))
        Dim k = 0
        While k + 2 < t.Count
            If t(k).IsW("WITH") AndAlso t(k + 1).IsOp("(") AndAlso t(k + 2).IsW("NOLOCK", "UPDLOCK", "ROWLOCK", "HOLDLOCK", "XLOCK", "READPAST", "TABLOCK", "TABLOCKX", "PAGLOCK", "SERIALIZABLE", "READCOMMITTED", "READUNCOMMITTED", "REPEATABLEREAD") Then
                t.RemoveRange(k, CloseOf(t, k + 1) - k + 1)
            Else
                k += 1
            End If
        End While
    End Sub

    ' ---------- expression rewrites ----------

    Private Sub RewriteFunctions(t As List(Of Tok), cat As Catalog)
        Dim i = 0
        While i < t.Count
            Dim tok = t(i)
            If tok.IsW("@@IDENTITY") Then
                ' last_insert_rowid gives 0 when the connection has made no insert, where SQL
                ' Server's @@IDENTITY and SCOPE_IDENTITY give NULL. An insert into a table without
                ' an identity column still changes it, while SQL Server does not count such an
                ' insert as an identity insert.
                t(i) = Raw("last_insert_rowid") : t.InsertRange(i + 1, {Op("("), Op(")")})
            ElseIf tok.Kind = TK.Hex Then
                t(i) = Raw("X'" & If(tok.Text.Length Mod 2 = 1, "0", "") & tok.Text & "'")
            ElseIf tok.Kind = TK.Word AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp("(") Then
                Select Case tok.Text.ToUpperInvariant()
                    ' SQL Server types ISNULL's result as its first argument and cuts a longer
                    ' replacement to that length; SQLite's ifnull returns the second value whole.
                    Case "ISNULL" : t(i) = Raw("ifnull")
                    Case "LEFT" : t(i) = Raw("sqlsrv_left")
                    Case "RIGHT" : t(i) = Raw("sqlsrv_right")
                    Case "SCOPE_IDENTITY" : t(i) = Raw("last_insert_rowid")
                    Case "REPLACE" : t(i) = Raw("sqlsrv_replace")
                    Case "DATEADD", "DATEDIFF", "DATENAME", "DATEPART"
                        If i + 2 < t.Count AndAlso (t(i + 2).Kind = TK.Word OrElse t(i + 2).Kind = TK.Ident) Then t(i + 2) = New Tok(TK.Str, t(i + 2).Text)
                    Case "CAST", "TRY_CAST"
                        Dim c = CloseOf(t, i + 1)
                        Dim d = 0, asAt = -1
                        For k = i + 2 To c - 1
                            If t(k).IsOp("(") Then d += 1
                            If t(k).IsOp(")") Then d -= 1
                            If d = 0 AndAlso t(k).IsW("AS") Then asAt = k
                        Next
                        If asAt > 0 Then
                            Dim ty = TypeText(t, asAt + 1, c - 1)
                            t.RemoveRange(asAt, c - asAt)
                            t.InsertRange(asAt, {Op(","), New Tok(TK.Str, ty)})
                            AddSourceDecl(t, i + 2, asAt, cat)
                            Dim c2 = CloseOf(t, i + 1)
                            If c2 + 3 < t.Count AndAlso t(c2 + 1).IsOp(".") AndAlso t(c2 + 2).IsW("value") AndAlso t(c2 + 3).IsOp("(") Then
                                t.RemoveRange(c2 + 1, CloseOf(t, c2 + 3) - c2)
                                t(i) = Raw("sqlsrv_xmlvalue")
                            Else
                                t(i) = Raw(If(tok.IsW("CAST"), "sqlsrv_cast", "sqlsrv_trycast"))
                            End If
                        End If
                    Case "CONVERT", "TRY_CONVERT"
                        Dim c = CloseOf(t, i + 1)
                        Dim d = 0
                        Dim commas As New List(Of Integer)
                        For k = i + 2 To c - 1
                            If t(k).IsOp("(") Then d += 1
                            If t(k).IsOp(")") Then d -= 1
                            If d = 0 AndAlso t(k).IsOp(",") Then commas.Add(k)
                        Next
                        If commas.Count > 0 Then
                            Dim ty = TypeText(t, i + 2, commas(0) - 1)
                            ' A third CONVERT argument, the style, is not passed on, while SQL
                            ' Server uses it to choose the text format of dates and numbers.
                            Dim valEnd = If(commas.Count > 1, commas(1), c)
                            Dim value = t.GetRange(commas(0) + 1, valEnd - commas(0) - 1)
                            Dim repl As New List(Of Tok) From {Raw(If(tok.IsW("CONVERT"), "sqlsrv_cast", "sqlsrv_trycast")), Op("(")}
                            repl.AddRange(value)
                            repl.Add(Op(",")) : repl.Add(New Tok(TK.Str, ty)) : repl.Add(Op(")"))
                            t.RemoveRange(i, c - i + 1)
                            t.InsertRange(i, repl)
                            AddSourceDecl(t, i + 2, i + 2 + value.Count, cat)
                        End If
                    Case "STUFF"
                        RewriteStuff(t, i)
                End Select
            End If
            i += 1
        End While
    End Sub

    ' T UNPIVOT (v FOR n IN (c1, c2, ...)) -> (SELECT *, 'c1' AS n, c1 AS v FROM T WHERE c1 IS NOT NULL UNION ALL ...)
    Private Sub RewriteUnpivot(t As List(Of Tok))
        ' The replacement selects *, so the listed columns stay in the result beside the name and
        ' value columns, while SQL Server's UNPIVOT leaves them out; only the first UNPIVOT of a
        ' statement is rewritten.
        For u = 1 To t.Count - 7
            If Not t(u).IsW("UNPIVOT") OrElse Not t(u + 1).IsOp("(") OrElse Not t(u + 3).IsW("FOR") OrElse Not t(u + 5).IsW("IN") Then Continue For
            Dim close = CloseOf(t, u + 1)
            Dim table = Quote(t(u - 1).Text), valCol = Quote(t(u + 2).Text), nameCol = Quote(t(u + 4).Text)
            Dim parts As New List(Of String)
            For Each c In SplitTopCommas(t, u + 7, CloseOf(t, u + 6))
                If c.Count = 0 Then Continue For
                parts.Add("SELECT *, '" & c(0).Text.Replace("'", "''") & "' AS " & nameCol & ", " & Quote(c(0).Text) & " AS " & valCol & " FROM " & table & " WHERE " & Quote(c(0).Text) & " IS NOT NULL")
            Next
            t.RemoveRange(u - 1, close - u + 2)
            t.Insert(u - 1, Raw("(" & String.Join(" UNION ALL ", parts) & ")"))
            Return
        Next
    End Sub

    ' A JOIN B x LEFT JOIN C y ON c1 ON c2 (joins nested without parentheses, as the query designer writes
    ' them)  ->  A JOIN (B x LEFT JOIN C y ON c1) ON c2
    Private Sub RewriteNestedJoins(t As List(Of Tok))
        Dim j = 0
        While j < t.Count
            If t(j).IsW("JOIN") AndAlso Not (j > 0 AndAlso t(j - 1).IsW("CROSS")) AndAlso j + 1 < t.Count Then
                Dim a = j + 1
                Dim e = If(t(a).IsOp("("), CloseOf(t, a), a)
                While e + 2 < t.Count AndAlso t(e + 1).IsOp(".")
                    e += 2
                End While
                If e + 1 < t.Count AndAlso t(e + 1).IsW("AS") Then e += 2 Else If e + 1 < t.Count AndAlso t(e + 1).IsName Then e += 1
                If e + 1 < t.Count AndAlso t(e + 1).IsW("JOIN", "INNER", "LEFT", "RIGHT", "FULL", "CROSS") Then
                    Dim d = 0, pending = 0, k = e + 1, onAt = -1
                    While k < t.Count
                        If t(k).IsOp("(") Then d += 1
                        If t(k).IsOp(")") Then d -= 1
                        If d < 0 Then Exit While
                        If d = 0 Then
                            If t(k).IsW("WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "SET") OrElse t(k).IsOp(";") Then Exit While
                            If t(k).IsW("JOIN") AndAlso Not t(k - 1).IsW("CROSS") Then pending += 1
                            If t(k).IsW("ON") Then
                                If pending = 0 Then onAt = k : Exit While
                                pending -= 1
                            End If
                        End If
                        k += 1
                    End While
                    If onAt > 0 Then
                        t.Insert(onAt, Op(")"))
                        t.Insert(a, Op("("))
                    End If
                End If
            End If
            j += 1
        End While
    End Sub

    ' UPDATE x SET ... FROM T x JOIN ... (the target named by its alias in FROM)  ->
    ' UPDATE T AS __upd SET ... FROM T x JOIN ... WHERE __upd.rowid = x.rowid AND (...)
    Private Sub RewriteUpdateFrom(t As List(Of Tok))
        Dim d = 0, u = -1, st = -1, f = -1, w = -1, last = t.Count
        For k = 0 To t.Count - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d <> 0 Then Continue For
            If u < 0 AndAlso t(k).IsW("UPDATE") Then u = k
            If u >= 0 AndAlso st < 0 AndAlso t(k).IsW("SET") Then st = k
            If st > 0 AndAlso f < 0 AndAlso t(k).IsW("FROM") Then f = k
            If f > 0 AndAlso w < 0 AndAlso t(k).IsW("WHERE") Then w = k
            If f > 0 AndAlso t(k).IsOp(";") Then last = k : Exit For
        Next
        If f < 0 OrElse u + 1 >= t.Count Then Return
        Dim target = t(u + 1).Text
        Dim fromEnd = If(w > 0, w, last)
        d = 0
        For k = f + 1 To fromEnd - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d <> 0 OrElse Not t(k).IsName OrElse Not (t(k - 1).IsW("FROM", "JOIN") OrElse t(k - 1).IsOp(",")) Then Continue For
            Dim alias_ = t(k).Text
            If k + 2 < fromEnd AndAlso t(k + 1).IsW("AS") Then
                alias_ = t(k + 2).Text
            ElseIf k + 1 < fromEnd AndAlso t(k + 1).IsName Then
                alias_ = t(k + 1).Text
            End If
            If Not alias_.Equals(target, StringComparison.OrdinalIgnoreCase) Then Continue For
            Dim table = t(k).Text
            Dim cond As New List(Of Tok) From {Raw("__upd"), Op("."), Raw("rowid"), Op("="), New Tok(TK.Ident, alias_), Op("."), Raw("rowid")}
            If w > 0 Then
                t.Insert(last, Op(")"))
                cond.Add(Raw("AND")) : cond.Add(Op("("))
                t.InsertRange(w + 1, cond)
            Else
                cond.Insert(0, Raw("WHERE"))
                t.InsertRange(last, cond)
            End If
            t.RemoveAt(u + 1)
            t.InsertRange(u + 1, {New Tok(TK.Ident, table), Raw("AS"), Raw("__upd")})
            Return
        Next
    End Sub

    ' CAST(col AS nvarchar): the declared scale of a numeric column decides the digits of the text.
    Private Sub AddSourceDecl(t As List(Of Tok), a As Integer, b As Integer, cat As Catalog)
        If Not (b - a = 1 OrElse (b - a = 3 AndAlso t(a + 1).IsOp("."))) OrElse Not t(b - 1).IsName Then Return
        Dim decl = cat.AnyColumnDecl(t(b - 1).Text)
        Dim sc As Integer
        If decl Is Nothing OrElse KindOf(decl, sc) <> ColType.Dec Then Return
        t.InsertRange(b + 2, {Op(","), New Tok(TK.Str, decl)})
    End Sub

    ' STUFF((SELECT sep + x FROM ... [ORDER BY ...] FOR XML PATH('')), 1, n, '')  ->  (SELECT group_concat(x, sep [ORDER BY ...]) FROM ...)
    Private Sub RewriteStuff(t As List(Of Tok), i As Integer)
        ' STUFF's start and length arguments are dropped, and nothing is XML-escaped: SQL Server's
        ' FOR XML PATH('') writes & < > as entities, while group_concat joins the values as they
        ' are.
        If i + 3 >= t.Count OrElse Not t(i + 2).IsOp("(") OrElse Not t(i + 3).IsW("SELECT") Then Return
        Dim outer = CloseOf(t, i + 1)
        Dim inner = CloseOf(t, i + 2)
        Dim d = 0, fromAt = -1, forAt = -1, orderAt = -1
        For k = i + 4 To inner - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d <> 0 Then Continue For
            If fromAt < 0 AndAlso t(k).IsW("FROM") Then fromAt = k
            If t(k).IsW("ORDER") Then orderAt = k
            If t(k).IsW("FOR") AndAlso k + 1 < inner AndAlso t(k + 1).IsW("XML") Then forAt = k : Exit For
        Next
        If fromAt < 0 OrElse forAt < 0 Then Return
        Dim items = t.GetRange(i + 4, fromAt - i - 4)
        Dim plus = -1
        d = 0
        For k = 0 To items.Count - 1
            If items(k).IsOp("(") Then d += 1
            If items(k).IsOp(")") Then d -= 1
            If d = 0 AndAlso items(k).IsOp("+") Then plus = k : Exit For
        Next
        Dim sep As List(Of Tok), expr As List(Of Tok)
        If plus > 0 Then
            sep = items.GetRange(0, plus) : expr = items.GetRange(plus + 1, items.Count - plus - 1)
        Else
            sep = New List(Of Tok) From {New Tok(TK.Str, "")} : expr = items
        End If
        If expr.Count > 2 AndAlso expr(expr.Count - 2).IsW("AS") Then expr.RemoveRange(expr.Count - 2, 2)
        Dim restEnd = If(orderAt > 0, orderAt, forAt)
        Dim repl As New List(Of Tok) From {Op("("), Raw("SELECT"), Raw("group_concat"), Op("(")}
        repl.AddRange(expr) : repl.Add(Op(",")) : repl.AddRange(sep)
        If orderAt > 0 Then repl.AddRange(t.GetRange(orderAt, forAt - orderAt))
        repl.Add(Op(")"))
        repl.AddRange(t.GetRange(fromAt, restEnd - fromAt))
        repl.Add(Op(")"))
        t.RemoveRange(i, outer - i + 1)
        t.InsertRange(i, repl)
    End Sub

    ' SELECT TOP (n) ...  ->  SELECT ... LIMIT n (at the end of that query level)
    Private Sub RewriteTop(t As List(Of Tok))
        For s = 0 To Integer.MaxValue
            If s >= t.Count Then Exit For
            If Not t(s).IsW("SELECT") Then Continue For
            Dim j = s + 1
            If j < t.Count AndAlso t(j).IsW("DISTINCT", "ALL") Then j += 1
            If j >= t.Count OrElse Not t(j).IsW("TOP") Then Continue For
            Dim n As List(Of Tok)
            Dim last As Integer
            If j + 1 < t.Count AndAlso t(j + 1).IsOp("(") Then
                last = CloseOf(t, j + 1)
                n = t.GetRange(j + 2, last - j - 2)
            Else
                last = j + 1
                n = New List(Of Tok) From {t(j + 1)}
            End If
            ' PERCENT and WITH TIES are dropped. TOP (10) PERCENT returns at most 10 rows here,
            ' not a tenth of them, and rows tied with the last one are not added as SQL Server
            ' adds them.
            If last + 1 < t.Count AndAlso t(last + 1).IsW("PERCENT") Then last += 1
            If last + 2 < t.Count AndAlso t(last + 1).IsW("WITH") AndAlso t(last + 2).IsW("TIES") Then last += 2
            t.RemoveRange(j, last - j + 1)
            Dim d = 0, k = s, wrap = s > 0 AndAlso t(s - 1).IsW("UNION", "ALL", "EXCEPT", "INTERSECT")
            While k < t.Count
                If t(k).IsOp("(") Then d += 1
                If t(k).IsOp(")") Then
                    If d = 0 Then Exit While
                    d -= 1
                End If
                If d = 0 AndAlso (t(k).IsW("UNION", "EXCEPT", "INTERSECT") OrElse t(k).IsOp(";")) Then wrap = wrap OrElse t(k).Kind = TK.Word : Exit While
                k += 1
            End While
            Dim lim As New List(Of Tok) From {Raw("LIMIT")}
            lim.AddRange(n)
            If wrap Then lim.Add(Op(")"))
            t.InsertRange(k, lim)
            If wrap Then t.InsertRange(s, {Raw("SELECT"), Op("*"), Raw("FROM"), Op("(")})
        Next
    End Sub

    Private Function ItemEnd(t As List(Of Tok), k As Integer) As Boolean
        Return t(k).IsW("FROM", "INTO", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "LIMIT", "FOR") OrElse
               (t(k).Kind = TK.Raw AndAlso t(k).Text = "LIMIT") OrElse t(k).IsOp(";")
    End Function

    ' Select lists: "alias = expr" -> "expr AS alias"; for the statement's result, unnamed expressions get a
    ' placeholder name (sent as an empty name) and a type hint from their outer function or their arithmetic.
    Private Sub RewriteSelectLists(t As List(Of Tok), p As Plan, cat As Catalog, isQuery As Boolean)
        Dim topDone = Not isQuery
        Dim depth = 0
        Dim s = 0
        While s < t.Count
            If t(s).IsOp("(") Then depth += 1
            If t(s).IsOp(")") Then depth -= 1
            If Not t(s).IsW("SELECT") AndAlso Not (t(s).Kind = TK.Raw AndAlso t(s).Text = "SELECT") Then s += 1 : Continue While
            Dim isTop = Not topDone AndAlso depth = 0
            If depth = 0 Then topDone = True
            Dim a = s + 1
            If a < t.Count AndAlso t(a).IsW("DISTINCT", "ALL") Then a += 1
            ' item bounds
            Dim bounds As New List(Of Integer()) ' {start, end exclusive}
            Dim d = 0, k = a, st = a
            While k < t.Count
                If t(k).IsOp("(") Then d += 1
                If t(k).IsOp(")") Then
                    If d = 0 Then Exit While
                    d -= 1
                End If
                If d = 0 AndAlso ItemEnd(t, k) Then Exit While
                If d = 0 AndAlso t(k).IsOp(",") Then bounds.Add({st, k}) : st = k + 1
                k += 1
            End While
            bounds.Add({st, k})
            Dim hints As New List(Of String)
            Dim star = False
            For b = bounds.Count - 1 To 0 Step -1
                Dim i0 = bounds(b)(0), i1 = bounds(b)(1)
                Dim n = i1 - i0
                If n <= 0 Then hints.Insert(0, Nothing) : Continue For
                If n > 2 AndAlso (t(i0).IsName OrElse t(i0).Kind = TK.Str) AndAlso t(i0 + 1).IsOp("=") Then
                    Dim alias_ = t(i0)
                    t.RemoveRange(i0, 2)
                    t.Insert(i1 - 2, Raw("AS"))
                    t.Insert(i1 - 1, alias_)
                End If
                ' (col) and (t.col), as DISTINCT(col) is written, are named as col is
                Dim c0 = i0, c1 = i1
                If n >= 3 AndAlso t(i0).IsOp("(") AndAlso CloseOf(t, i0) = i1 - 1 Then c0 += 1 : c1 -= 1
                If (c1 - c0 = 3 AndAlso t(c0).IsName AndAlso t(c0 + 1).IsOp(".") AndAlso t(c1 - 1).IsName) OrElse (c1 - c0 = 1 AndAlso t(c0).IsName) Then
                    ' t.col gets its name as an alias, so that ORDER BY col finds the result column as in SQL Server;
                    ' col and t.col are named as the select list spells them (SQLite names them as the table declares)
                    t.InsertRange(i1, {Raw("AS"), New Tok(TK.Ident, t(c1 - 1).Text)})
                    If isTop Then hints.Insert(0, Nothing)
                    Continue For
                End If
                If Not isTop Then Continue For
                Dim last = t(i1 - 1)
                Dim exprEnd = i1
                Dim named = False
                If last.IsOp("*") AndAlso (n = 1 OrElse t(i1 - 2).IsOp(".")) Then
                    star = True : named = True
                ElseIf n >= 2 AndAlso (t(i1 - 2).IsW("AS") OrElse (t(i1 - 2).Kind = TK.Raw AndAlso t(i1 - 2).Text = "AS")) Then
                    named = True : exprEnd = i1 - 2
                ElseIf n >= 2 AndAlso (last.IsName OrElse last.Kind = TK.Str) AndAlso EndsOperand(t(i1 - 2)) AndAlso Not t(i1 - 2).IsOp(".") Then
                    named = True : exprEnd = i1 - 1
                ElseIf (n = 1 AndAlso last.IsName) OrElse (n = 3 AndAlso t(i0 + 1).IsOp(".") AndAlso last.IsName) Then
                    named = True
                End If
                hints.Insert(0, HintOf(t, i0, exprEnd, cat))
                If Not named Then
                    t.Insert(i1, Raw("AS"))
                    t.Insert(i1 + 1, New Tok(TK.Ident, "__col" & b))
                End If
            Next
            If isTop Then p.Hints = If(star, Nothing, hints)
            s += 1
        End While
    End Sub

    Private Function HintOf(t As List(Of Tok), a As Integer, b As Integer, cat As Catalog) As String
        If b - a = 1 AndAlso t(a).Kind = TK.Num Then
            If Not t(a).Text.Contains("."c) Then Return "int"
            ' A decimal literal is hinted with precision 38, while SQL Server types 1.50 as
            ' numeric(3,2) from its digits.
            Return "numeric_38_" & (t(a).Text.Length - t(a).Text.IndexOf("."c) - 1)
        End If
        If b - a = 1 AndAlso t(a).Kind = TK.Str Then Return "nvarchar_max"
        Dim prec, scale As Integer, isDec As Boolean
        If SplitAt(t, a, b) >= 0 OrElse t(a).IsOp("-") Then Return If(DecOf(t, a, b, cat, prec, scale, isDec) AndAlso isDec, "numeric_" & prec & "_" & scale, Nothing)
        If b - a < 3 OrElse Not IsFuncName(t(a)) OrElse Not t(a + 1).IsOp("(") OrElse CloseOf(t, a + 1) <> b - 1 Then Return Nothing
        Select Case t(a).Text.ToUpperInvariant()
            Case "COUNT", "LEN", "DATEDIFF", "CHARINDEX", "DATALENGTH", "YEAR", "MONTH", "DAY", "DATEPART", "ISNUMERIC",
                 "ROW_NUMBER", "RANK", "DENSE_RANK", "PATINDEX"
                Return "int"
            Case "COUNT_BIG" : Return "bigint"
            Case "LAST_INSERT_ROWID" : Return "numeric_38_0"
            Case "GETDATE", "SYSDATETIME", "GETUTCDATE", "DATEADD" : Return "datetime"
            Case "SQLSRV_CAST", "SQLSRV_TRYCAST"
                If t(b - 2).Kind = TK.Str Then Return TypeDecl(t(b - 2).Text)
            Case "SUM", "MAX", "MIN", "AVG", "IFNULL", "COALESCE", "ROUND", "ABS", "CEILING", "FLOOR"
                For k = a + 2 To b - 2
                    If t(k).IsName AndAlso Not t(k + 1).IsOp("(") AndAlso Not t(k + 1).IsOp(".") Then
                        Dim decl = cat.AnyColumnDecl(t(k).Text)
                        If decl Is Nothing Then Return Nothing
                        Dim sc As Integer
                        Dim kind = KindOf(decl, sc)
                        If kind = ColType.NVarChar OrElse kind = ColType.VarBinary Then Return Nothing
                        ' SQL Server gives AVG of decimal(p,s) the scale max(s,6); here the scale
                        ' is always 6. So AVG over a decimal(18,8) column is hinted with two fewer
                        ' decimal places.
                        If t(a).IsW("AVG") AndAlso kind = ColType.Dec Then Return "numeric_38_6"
                        If t(a).IsW("AVG") AndAlso kind = ColType.Int4 Then Return "int"
                        Return decl
                    End If
                Next
        End Select
        Return Nothing
    End Function

    ' Where an expression of + - * / splits: its last + or - outside brackets, else its last * or /; -1 if none.
    Private Function SplitAt(t As List(Of Tok), a As Integer, b As Integer) As Integer
        Dim split = -1, d = 0
        For k = a To b - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d <> 0 OrElse k = a OrElse Not EndsOperand(t(k - 1)) Then Continue For
            If t(k).IsOp("+") OrElse t(k).IsOp("-") OrElse ((t(k).IsOp("*") OrElse t(k).IsOp("/")) AndAlso
                (split < 0 OrElse t(split).IsOp("*") OrElse t(split).IsOp("/"))) Then split = k
        Next
        Return split
    End Function

    ' Precision p and scale s of an expression of numbers as SQL Server types it: + and - keep the larger scale, *
    ' adds the scales, / takes max(6, s1 + p2 + 1); over 38 digits the scale gives way (not below 6) to the integer
    ' digits. Integers count as decimal(10,0) (bigint 19); dec: a decimal takes part (integers alone stay integer).
    ' False where a part is no number: text, float, a parameter, CASE, a sub-query.
    Private Function DecOf(t As List(Of Tok), a As Integer, b As Integer, cat As Catalog, ByRef p As Integer, ByRef s As Integer, ByRef dec As Boolean) As Boolean
        If b <= a Then Return False
        Dim k = SplitAt(t, a, b)
        If k < 0 Then
            If t(a).IsOp("(") AndAlso CloseOf(t, a) = b - 1 Then Return DecOf(t, a + 1, b - 1, cat, p, s, dec)
            If t(a).IsOp("-") OrElse t(a).IsOp("+") Then Return DecOf(t, a + 1, b, cat, p, s, dec)
            Dim decl As String
            If b - a = 1 AndAlso t(a).Kind = TK.Num Then
                ' a number is an int, or a numeric of the digits written (10.00: numeric(4,2))
                Dim n = t(a).Text, dot = n.IndexOf("."c)
                If n.IndexOfAny({"e"c, "E"c}) >= 0 Then Return False
                ' A 10-digit integer literal such as 1000000000 is typed numeric(10,0) here,
                ' although it fits SQL Server's int.
                If dot < 0 AndAlso n.Length < 10 Then p = 10 : s = 0 : dec = False : Return True
                s = If(dot < 0, 0, n.Length - dot - 1)
                p = Math.Max(1, If(dot < 0, n, n.Substring(0, dot)).TrimStart("0"c).Length + s)
                dec = True : Return True
            ElseIf b - a = 1 AndAlso t(a).IsName Then
                decl = cat.AnyColumnDecl(t(a).Text)
            ElseIf b - a = 3 AndAlso t(a).IsName AndAlso t(a + 1).IsOp(".") AndAlso t(b - 1).IsName Then
                decl = cat.AnyColumnDecl(t(b - 1).Text)
            Else
                decl = HintOf(t, a, b, cat)
            End If
            If decl Is Nothing Then Return False
            Select Case KindOf(decl, s)
                Case ColType.Dec
                    If Not Integer.TryParse(decl.Split("_"c)(1), p) Then p = 19
                    If t(a).IsW("SUM") Then p = 38
                    dec = True
                Case ColType.Int4 : p = 10 : dec = False
                Case ColType.Int8 : p = 19 : dec = False
                Case Else : Return False
            End Select
            Return True
        End If
        Dim p2, s2 As Integer, dec2 As Boolean
        If Not DecOf(t, a, k, cat, p, s, dec) OrElse Not DecOf(t, k + 1, b, cat, p2, s2, dec2) Then Return False
        If Not dec AndAlso Not dec2 Then p = Math.Max(p, p2) : Return True
        Select Case t(k).Text
            Case "*" : p += p2 + 1 : s += s2
            Case "/" : Dim q = Math.Max(6, s + p2 + 1) : p += s2 - s + q : s = q
            Case Else : Dim q = Math.Max(s, s2) : p = Math.Max(p - s, p2 - s2) + q + 1 : s = q
        End Select
        If p > 38 Then s = Math.Min(s, Math.Max(38 - p + s, 6)) : p = 38
        dec = True
        Return True
    End Function

    Private Sub RewriteCompoundAssign(t As List(Of Tok))
        For i = 1 To t.Count - 1
            If t(i).Kind = TK.Op AndAlso t(i).Text.Length = 2 AndAlso t(i).Text(1) = "="c AndAlso "+-*/".Contains(t(i).Text(0)) Then
                Dim opText = t(i).Text(0).ToString()
                Dim target = i - 1
                While target >= 2 AndAlso t(target - 1).IsOp(".")
                    target -= 2
                End While
                Dim d = 0, e = i + 1
                While e < t.Count
                    If t(e).IsOp("(") Then d += 1
                    If t(e).IsOp(")") Then d -= 1
                    If d = 0 AndAlso (t(e).IsOp(",") OrElse t(e).IsW("WHERE", "FROM")) Then Exit While
                    e += 1
                End While
                t.Insert(e, Op(")"))
                Dim repl As New List(Of Tok) From {Op("=")}
                repl.AddRange(t.GetRange(target, i - target))
                repl.Add(Op(opText)) : repl.Add(Op("("))
                t.RemoveAt(i)
                t.InsertRange(i, repl)
            End If
        Next
    End Sub

    Private ReadOnly NumericFuncs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "month", "day", "year", "len", "datediff", "datepart", "charindex", "count", "count_big", "datalength", "isnumeric",
        "patindex", "ceiling", "floor", "round", "abs", "last_insert_rowid"}

    Private Function IsNumericCall(t As List(Of Tok), a As Integer, b As Integer) As Boolean
        If a < 0 OrElse b < a + 2 OrElse Not t(a + 1).IsOp("(") OrElse CloseOf(t, a + 1) <> b Then Return False
        If NumericFuncs.Contains(t(a).Text) Then Return True
        If t(a).Text = "sqlsrv_cast" AndAlso t(b - 1).Kind = TK.Str Then
            Dim sc As Integer
            Dim k = KindOf(TypeDecl(t(b - 1).Text), sc)
            Return k <> ColType.NVarChar AndAlso k <> ColType.DateTime AndAlso k <> ColType.VarBinary
        End If
        Return False
    End Function

    ' MONTH(d) = @p: SQL Server turns the nvarchar side into a number; SQLite gives function results no affinity.
    Private Sub RewriteNumericCompare(t As List(Of Tok))
        Dim cmp = {"=", "<>", "!=", "<", ">", "<=", ">="}
        Dim i = 0
        While i < t.Count - 2
            i += 1
            If t(i).Kind <> TK.Op OrElse Not cmp.Contains(t(i).Text) Then Continue While
            Dim other = -1
            If (t(i + 1).Kind = TK.Param OrElse t(i + 1).Kind = TK.Str) AndAlso (i + 2 >= t.Count OrElse Not (t(i + 2).IsOp("+") OrElse t(i + 2).IsOp("-") OrElse t(i + 2).IsOp("*") OrElse t(i + 2).IsOp("/"))) AndAlso
               IsNumericCall(t, PrimaryStart(t, i - 1), i - 1) Then
                other = i + 1
            ElseIf (t(i - 1).Kind = TK.Param OrElse t(i - 1).Kind = TK.Str) AndAlso IsNumericCall(t, i + 1, PrimaryEnd(t, i + 1)) Then
                other = i - 1
            End If
            If other < 0 Then Continue While
            Dim v = t(other)
            t.RemoveAt(other)
            t.InsertRange(other, {Raw("sqlsrv_num"), Op("("), v, Op(")")})
        End While
    End Sub

    Private Function IsArith(t As List(Of Tok), k As Integer) As Boolean
        Return k >= 0 AndAlso k < t.Count AndAlso t(k).Kind = TK.Op AndAlso "+-*/%".Contains(t(k).Text) AndAlso t(k).Text.Length = 1
    End Function

    ' Comparisons with a literal or parameter use the server's collation (case- and trailing-space-insensitive,
    ' dates as dates) even when the other side is an expression, as with SQL Server's default collation.
    Private Sub AddCollations(t As List(Of Tok))
        Dim cmp = {"=", "<>", "!=", "<", ">", "<=", ">="}
        Dim i = 0
        While i < t.Count
            Dim isCmp = t(i).Kind = TK.Op AndAlso cmp.Contains(t(i).Text)
            If isCmp OrElse t(i).IsW("BETWEEN") OrElse (t(i).IsW("AND") AndAlso i >= 2 AndAlso BetweenBefore(t, i)) Then
                Dim j = i + 1
                Dim e = -1
                If j < t.Count AndAlso (t(j).Kind = TK.Param OrElse t(j).Kind = TK.Str) Then
                    e = j
                ElseIf j + 1 < t.Count AndAlso t(j).Kind = TK.Raw AndAlso t(j).Text = "sqlsrv_add" Then
                    e = CloseOf(t, j + 1)
                End If
                If e >= 0 AndAlso Not IsArith(t, e + 1) AndAlso Not (e + 1 < t.Count AndAlso t(e + 1).IsW("COLLATE")) Then
                    t.InsertRange(e + 1, {Raw("COLLATE"), Raw("SQLSRV")})
                End If
                If isCmp AndAlso i >= 1 Then
                    Dim k = i - 1
                    Dim ok = (t(k).Kind = TK.Param OrElse t(k).Kind = TK.Str) AndAlso Not IsArith(t, k - 1)
                    If Not ok AndAlso t(k).IsOp(")") Then
                        Dim o = OpenOf(t, k)
                        ok = o >= 1 AndAlso t(o - 1).Kind = TK.Raw AndAlso t(o - 1).Text = "sqlsrv_add" AndAlso Not IsArith(t, o - 2)
                    End If
                    If ok Then t.InsertRange(i, {Raw("COLLATE"), Raw("SQLSRV")}) : i += 2
                End If
            End If
            i += 1
        End While
    End Sub

    ' col = @p / col BETWEEN @a AND @b with a number or datetime column: the text value is converted to the column's
    ' type (sqlsrv_cmpval), failing as SQL Server does when it can't be.
    Private Sub ConvertComparedValues(t As List(Of Tok), p As Plan, cat As Catalog)
        Dim aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For k = 1 To t.Count - 1
            If Not (t(k - 1).IsW("FROM", "JOIN", "UPDATE", "INTO") OrElse t(k - 1).IsOp(",")) OrElse Not t(k).IsName OrElse Not cat.HasTable(t(k).Text) Then Continue For
            aliases(t(k).Text) = t(k).Text
            If k + 2 < t.Count AndAlso t(k + 1).IsW("AS") AndAlso t(k + 2).IsName Then
                aliases(t(k + 2).Text) = t(k).Text
            ElseIf k + 1 < t.Count AndAlso t(k + 1).IsName Then
                aliases(t(k + 1).Text) = t(k).Text
            End If
        Next
        If aliases.Count = 0 Then Return
        Dim tables = aliases.Values.Distinct(StringComparer.OrdinalIgnoreCase).ToList()
        Dim cmp = {"=", "<>", "!=", "<", ">", "<=", ">="}
        Dim i = 1
        While i < t.Count - 1
            Dim isCmp = t(i).Kind = TK.Op AndAlso cmp.Contains(t(i).Text)
            If isCmp OrElse t(i).IsW("BETWEEN") Then
                ' column on the left
                Dim kind = ColumnKindBefore(t, i - 1, aliases, tables, cat)
                If kind IsNot Nothing Then
                    WrapValue(t, i + 1, kind, p)
                    If t(i).IsW("BETWEEN") Then
                        Dim a = i + 1
                        While a < t.Count AndAlso Not t(a).IsW("AND")
                            a += 1
                        End While
                        If a < t.Count Then WrapValue(t, a + 1, kind, p)
                    End If
                ElseIf isCmp Then
                    ' column on the right, value on the left (possibly followed by COLLATE SQLSRV)
                    Dim v = i - 1
                    If v >= 2 AndAlso t(v).Kind = TK.Raw AndAlso t(v).Text = "SQLSRV" Then v -= 2
                    Dim e = PrimaryEnd(t, i + 1)
                    If e > i AndAlso Not IsArith(t, e + 1) Then
                        kind = ColumnKindBefore(t, e, aliases, tables, cat)
                        If kind IsNot Nothing AndAlso (e = i + 1 OrElse e = i + 3) Then WrapValue(t, v, kind, p)
                    End If
                End If
            End If
            i += 1
        End While
    End Sub

    ' The compared kind of the column reference ending at k (col or q.col, not part of a larger expression).
    Private Function ColumnKindBefore(t As List(Of Tok), k As Integer, aliases As Dictionary(Of String, String), tables As List(Of String), cat As Catalog) As String
        If k < 0 OrElse Not t(k).IsName OrElse (k + 1 < t.Count AndAlso t(k + 1).IsOp("(")) Then Return Nothing
        Dim st = k
        Dim decl As String = Nothing
        If k >= 2 AndAlso t(k - 1).IsOp(".") Then
            st = k - 2
            Dim tbl As String = Nothing
            If Not aliases.TryGetValue(t(k - 2).Text, tbl) Then Return Nothing
            decl = cat.ColumnDecl(tbl, t(k).Text)
        Else
            For Each tbl In tables
                Dim d = cat.ColumnDecl(tbl, t(k).Text)
                If d Is Nothing Then Continue For
                If decl IsNot Nothing AndAlso CompareKind(d) <> CompareKind(decl) Then Return Nothing
                decl = d
            Next
        End If
        If decl Is Nothing OrElse (st > 0 AndAlso IsArith(t, st - 1)) Then Return Nothing
        Return CompareKind(decl)
    End Function

    Private Function CompareKind(decl As String) As String
        Dim sc As Integer
        Select Case KindOf(decl, sc)
            Case ColType.Dec : Return If(decl.StartsWith("money") OrElse decl.StartsWith("smallmoney"), "float", "numeric")
            Case ColType.Int4, ColType.Int8 : Return "int"
            Case ColType.Bit : Return "bit"
            Case ColType.Float : Return "float"
            Case ColType.DateTime : Return "datetime"
        End Select
        Return Nothing
    End Function

    Private Sub WrapValue(t As List(Of Tok), v As Integer, kind As String, p As Plan)
        If v < 0 OrElse v >= t.Count OrElse Not (t(v).Kind = TK.Param OrElse t(v).Kind = TK.Str) Then Return
        If IsArith(t, v + 1) OrElse (v > 0 AndAlso IsArith(t, v - 1) AndAlso Not IsUnaryAt(t, v - 1)) Then Return
        p.Checks.Add({t(v), New Tok(TK.Str, kind)})
        t.InsertRange(v + 1, {Op(","), New Tok(TK.Str, kind), Op(")")})
        t.InsertRange(v, {Raw("sqlsrv_cmpval"), Op("(")})
    End Sub

    Private Function BetweenBefore(t As List(Of Tok), i As Integer) As Boolean
        For k = i - 1 To Math.Max(0, i - 6) Step -1
            If t(k).IsW("BETWEEN") Then Return True
            If t(k).IsW("AND", "OR", "WHERE", "ON", "WHEN", "THEN") Then Return False
        Next
        Return False
    End Function

    Private Function RewriteExpr(t As List(Of Tok), p As Plan, cat As Catalog, isQuery As Boolean) As String
        RewriteNestedJoins(t)
        RewriteUpdateFrom(t)
        RewriteUnpivot(t)
        RewriteFunctions(t, cat)
        RewriteTop(t)
        RewriteSelectLists(t, p, cat, isQuery)
        RewriteCompoundAssign(t)
        RewriteNumericCompare(t)
        RewriteDivide(t)
        RewritePlus(t)
        AddCollations(t)
        ConvertComparedValues(t, p, cat)
        Return Emit(t)
    End Function

    Public Function Emit(t As List(Of Tok), Optional a As Integer = 0, Optional b As Integer = -1) As String
        If b < 0 Then b = t.Count
        Dim sb As New StringBuilder()
        For k = a To b - 1
            Dim tok = t(k)
            If sb.Length > 0 Then sb.Append(" "c)
            Select Case tok.Kind
                Case TK.Ident : sb.Append(Quote(tok.Text))
                Case TK.Str : sb.Append("'").Append(tok.Text.Replace("'", "''")).Append("'")
                Case TK.Hex : sb.Append("X'").Append(If(tok.Text.Length Mod 2 = 1, "0", "")).Append(tok.Text).Append("'")
                Case TK.Word
                    If SqliteOnly.Contains(tok.Text) AndAlso Not (k + 1 < t.Count AndAlso t(k + 1).IsOp("(")) Then
                        sb.Append(Quote(tok.Text))
                    ElseIf Not Regex.IsMatch(tok.Text, "^[A-Za-z_][A-Za-z0-9_]*$") Then
                        sb.Append(Quote(tok.Text))
                    Else
                        sb.Append(tok.Text)
                    End If
                Case Else : sb.Append(tok.Text)
            End Select
        Next
        Return sb.ToString()
    End Function

    Public Function Quote(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    ' ---------- statements ----------

    Public Function Translate(t As List(Of Tok), cat As Catalog) As Plan
        StripDbo(t)
        StripTableHints(t)
        If t.Count = 0 Then Return New Plan With {.Kind = PlanKind.NoOp}
        Dim p As New Plan()
        Dim head = t(0).Text.ToUpperInvariant()
        If t(0).IsOp("(") Then head = "SELECT"
        Select Case head
            Case "SELECT", "WITH"
                p.CurCmd = &HC1
                If head = "WITH" AndAlso HasWordAtDepth0(t, "UPDATE") Then StripSetQualifiers(t)
                p.Sql.Add(RewriteExpr(t, p, cat, True))
            Case "INSERT"
                p.CurCmd = &HC3
                If t.Count > 1 AndAlso Not t(1).IsW("INTO") Then t.Insert(1, Raw("INTO"))
                p.Sql.Add(RewriteExpr(t, p, cat, False))
            Case "UPDATE"
                p.CurCmd = &HC5
                StripSetQualifiers(t)
                p.Sql.Add(RewriteExpr(t, p, cat, False))
            Case "DELETE"
                p.CurCmd = &HC4
                If t.Count > 1 AndAlso Not t(1).IsW("FROM") Then t.Insert(1, Raw("FROM"))
                p.Sql.Add(RewriteExpr(t, p, cat, False))
            Case "TRUNCATE"
                If t.Count < 3 Then Return Plan.Failed(102, "Incorrect syntax near 'TRUNCATE'.")
                p.Sql.Add("DELETE FROM " & Quote(t(2).Text))
                p.Sql.Add("DELETE FROM sqlite_sequence WHERE name = '" & t(2).Text.Replace("'", "''") & "'")
            Case "SET"
                ' Setting a variable fails. Every other SET statement is accepted with no effect,
                ' including NOCOUNT, IDENTITY_INSERT, ROWCOUNT, DATEFORMAT and XACT_ABORT, while
                ' SQL Server applies the option to the session.
                If t.Count > 1 AndAlso t(1).Kind = TK.Param Then Return Plan.Failed(137, "Variables are not supported by this server.")
                p.Kind = PlanKind.NoOp
            ' USE does not switch database and PRINT sends no message, unlike SQL Server.
            Case "USE", "PRINT", "GO"
                p.Kind = PlanKind.NoOp
            Case "BEGIN"
                ' A BEGIN ... END block and BEGIN TRY are rejected as a syntax error here; SQL
                ' Server runs them.
                If t.Count > 1 AndAlso t(1).IsW("TRAN", "TRANSACTION") Then p.Kind = PlanKind.BeginTran Else Return Plan.Failed(102, "Incorrect syntax near 'BEGIN'.")
            Case "COMMIT" : p.Kind = PlanKind.CommitTran
            Case "ROLLBACK" : p.Kind = PlanKind.RollbackTran
            Case "CREATE" : Return TranslateCreate(t, cat)
            Case "ALTER" : Return TranslateAlter(t, cat)
            Case "DROP" : Return TranslateDrop(t)
            Case "EXEC", "EXECUTE"
                ' Every EXEC fails with error 2812, whatever the name, while SQL Server runs a
                ' procedure that exists.
                Dim name = If(t.Count > 1, t(1).Text, "")
                Return Plan.Failed(2812, "Could not find stored procedure '" & name & "'.")
            Case Else
                ' DECLARE, IF, WHILE, MERGE and other statements not handled above end here with a
                ' syntax error, though SQL Server runs them.
                Return Plan.Failed(102, "Incorrect syntax near '" & t(0).Text & "'.")
        End Select
        Return p
    End Function

    ' UPDATE T SET T.c = ...: SQLite takes bare column names after SET.
    Private Sub StripSetQualifiers(t As List(Of Tok))
        Dim d = 0, inSet = False
        Dim k = 0
        While k < t.Count
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d = 0 AndAlso t(k).IsW("SET") Then inSet = True
            If d = 0 AndAlso t(k).IsW("WHERE", "FROM") Then inSet = False
            If inSet AndAlso d = 0 AndAlso (t(k - 1).IsW("SET") OrElse t(k - 1).IsOp(",")) AndAlso k + 2 < t.Count AndAlso t(k + 1).IsOp(".") AndAlso t(k).IsName Then
                t.RemoveRange(k, 2)
            End If
            k += 1
        End While
    End Sub

    Private Function ProcPlan(op As String, t As List(Of Tok), k As Integer) As Plan
        Dim name = If(k < t.Count, t(k).Text, "")
        Return New Plan With {.Kind = PlanKind.Proc, .ProcOp = op, .ProcName = name}
    End Function

    ' Column definition: name type [IDENTITY(a,b)] [NULL|NOT NULL] [DEFAULT x] [CONSTRAINT c] [PRIMARY KEY] ..., or name AS (expr)
    Private Function ColumnDef(t As List(Of Tok), table As String, forAdd As Boolean, ByRef identity As String(), cat As Catalog) As String
        If t.Count < 2 Then Return Nothing
        Dim name = t(0).Text
        Dim k = 1
        If t(k).IsW("AS") AndAlso k + 1 < t.Count Then
            ' computed column: SQLite's generated column of the translated expression, typed as text
            Dim e = If(t(k + 1).IsOp("("), CloseOf(t, k + 1), t.Count - 1)
            Return Quote(name) & " nvarchar GENERATED ALWAYS AS (" & RewriteExpr(t.GetRange(k + 1, e - k), New Plan, cat, False) & ") VIRTUAL COLLATE SQLSRV"
        End If
        Dim typeEnd = k
        If typeEnd + 1 < t.Count AndAlso t(typeEnd + 1).IsOp("(") Then typeEnd = CloseOf(t, typeEnd + 1)
        Dim decl = TypeDecl(TypeText(t, k, typeEnd))
        k = typeEnd + 1
        Dim isIdentity = False, notNull = False
        Dim def As String = Nothing
        While k < t.Count
            If t(k).IsW("IDENTITY") Then
                isIdentity = True
                ' The seed and increment are skipped, so every identity column counts 1, 2, 3, ...
                ' as SQLite's AUTOINCREMENT does, where SQL Server honours IDENTITY(100, 10).
                If k + 1 < t.Count AndAlso t(k + 1).IsOp("(") Then k = CloseOf(t, k + 1)
            ElseIf t(k).IsW("NOT") AndAlso k + 1 < t.Count AndAlso t(k + 1).IsW("NULL") Then
                notNull = True : k += 1
            ElseIf t(k).IsW("DEFAULT") AndAlso k + 1 < t.Count Then
                Dim e = k + 1
                If t(e).IsOp("(") Then
                    e = CloseOf(t, e)
                ElseIf t(e).IsOp("-") AndAlso e + 1 < t.Count Then
                    e += 1
                ElseIf e + 1 < t.Count AndAlso t(e + 1).IsOp("(") Then
                    e = CloseOf(t, e + 1)
                End If
                def = DefaultExpr(t.GetRange(k + 1, e - k))
                k = e
            ElseIf t(k).IsW("CONSTRAINT") Then
                k += 1
            ElseIf t(k).IsW("CHECK", "REFERENCES") AndAlso k + 1 < t.Count Then
                ' dropped
            ElseIf t(k).IsOp("(") Then
                ' Column CHECK and REFERENCES clauses and their bracketed parts are skipped, so
                ' check constraints and foreign keys are not enforced, unlike in SQL Server.
                ' PRIMARY KEY and UNIQUE on a column match no branch and are passed over too, so
                ' duplicates are accepted.
                k = CloseOf(t, k)
            End If
            k += 1
        End While
        Dim sc As Integer
        Dim kind = KindOf(decl, sc)
        If isIdentity Then
            identity = {table, name, decl}
            Return Quote(name) & " integer PRIMARY KEY AUTOINCREMENT"
        End If
        Dim sb As New StringBuilder(Quote(name) & " " & decl)
        ' A column added with NOT NULL and no default stays nullable, while SQL Server enforces
        ' NOT NULL on it.
        If notNull AndAlso (Not forAdd OrElse def IsNot Nothing) Then sb.Append(" NOT NULL")
        ' A GETDATE()-style default is left off an added column, so later inserts that omit it
        ' store NULL, while SQL Server fills in the current time.
        If def IsNot Nothing AndAlso Not (forAdd AndAlso def.Contains("strftime")) Then sb.Append(" DEFAULT ").Append(def)
        If kind = ColType.NVarChar Then sb.Append(" COLLATE SQLSRV")
        If kind = ColType.DateTime Then sb.Append(" COLLATE SQLSRV")
        Return sb.ToString()
    End Function

    Private Function DefaultExpr(t As List(Of Tok)) As String
        Dim s = Emit(t)
        Dim low = s.ToLowerInvariant().Replace(" ", "")
        If low.Contains("getdate()") OrElse low.Contains("sysdatetime()") OrElse low.Contains("getutcdate()") Then
            ' GETUTCDATE() gets the same local-time default as GETDATE() here, not UTC as in SQL
            ' Server.
            Return "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"
        End If
        ' NEWID() becomes 32 hex digits without hyphens, not the hyphenated form SQL Server shows
        ' for a uniqueidentifier.
        If low.Contains("newid()") Then Return "(lower(hex(randomblob(16))))"
        Return "(" & s & ")"
    End Function

    Private Function SplitTopCommas(t As List(Of Tok), a As Integer, b As Integer) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok))
        Dim d = 0, st = a
        For k = a To b - 1
            If t(k).IsOp("(") Then d += 1
            If t(k).IsOp(")") Then d -= 1
            If d = 0 AndAlso t(k).IsOp(",") Then res.Add(t.GetRange(st, k - st)) : st = k + 1
        Next
        If b > st Then res.Add(t.GetRange(st, b - st))
        Return res
    End Function

    Private Function TranslateCreate(t As List(Of Tok), cat As Catalog) As Plan
        Dim k = 1
        Dim unique = False
        While k < t.Count AndAlso t(k).IsW("UNIQUE", "CLUSTERED", "NONCLUSTERED", "OR")
            If t(k).IsW("UNIQUE") Then unique = True
            k += 1
        End While
        If k >= t.Count Then Return Plan.Failed(102, "Incorrect syntax near 'CREATE'.")
        If t(k).IsW("PROCEDURE", "PROC", "FUNCTION", "TRIGGER", "VIEW") Then Return ProcPlan("CREATE", t, k + 1)
        If t(k).IsW("TABLE") AndAlso k + 2 < t.Count AndAlso t(k + 2).IsOp("(") Then
            Dim table = t(k + 1).Text
            Dim p As New Plan With {.Table = table}
            Dim close = CloseOf(t, k + 2)
            Dim cols As New List(Of String)
            For Each def In SplitTopCommas(t, k + 3, close)
                ' Table-level PRIMARY KEY, UNIQUE, FOREIGN KEY, CHECK and INDEX clauses are
                ' skipped, so none of them is created or enforced, unlike in SQL Server.
                If def.Count = 0 OrElse def(0).IsW("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then Continue For
                Dim ident As String() = Nothing
                Dim c = ColumnDef(def, table, False, ident, cat)
                If c Is Nothing Then Return Plan.Failed(102, "Incorrect syntax near '" & def(0).Text & "'.")
                If c <> "" Then cols.Add(c)
                If ident IsNot Nothing Then p.Identity = ident
            Next
            p.Sql.Add("CREATE TABLE " & Quote(table) & " (" & String.Join(", ", cols) & ")")
            Return p
        End If
        If t(k).IsW("INDEX") AndAlso k + 3 < t.Count AndAlso t(k + 2).IsW("ON") Then
            Dim table = t(k + 3).Text
            Dim open = k + 4
            If open >= t.Count OrElse Not t(open).IsOp("(") Then Return Plan.Failed(102, "Incorrect syntax near 'INDEX'.")
            ' Only the bracketed column list is kept, and INCLUDE, a filter WHERE clause and WITH
            ' options are dropped. A filtered unique index therefore applies uniqueness to every
            ' row, where SQL Server applies it only to the rows the filter selects.
            Dim close = CloseOf(t, open)
            Return New Plan With {.Kind = PlanKind.Run, .Sql = New List(Of String) From {
                "CREATE " & If(unique, "UNIQUE ", "") & "INDEX " & Quote(table & "__" & t(k + 1).Text) & " ON " & Quote(table) & " " & Emit(t, open, close + 1)}}
        End If
        Return Plan.Failed(102, "Incorrect syntax near '" & t(k).Text & "'.")
    End Function

    Private Function TranslateAlter(t As List(Of Tok), cat As Catalog) As Plan
        If t.Count > 2 AndAlso t(1).IsW("PROCEDURE", "PROC", "FUNCTION", "TRIGGER", "VIEW") Then Return ProcPlan("ALTER", t, 2)
        If t.Count < 4 OrElse Not t(1).IsW("TABLE") Then Return Plan.Failed(102, "Incorrect syntax near 'ALTER'.")
        Dim table = t(2).Text
        If Not cat.HasTable(table) Then Return Plan.Failed(4902, "Cannot find the object """ & table & """ because it does not exist or you do not have permissions.")
        Dim p As New Plan With {.Table = table}
        Dim k = 3
        If t(k).IsW("WITH") Then k += 2     ' WITH CHECK / NOCHECK
        ' Enabling, disabling or rechecking a constraint has no effect here, unlike SQL Server.
        If t(k).IsW("CHECK", "NOCHECK") Then p.Kind = PlanKind.NoOp : Return p
        If t(k).IsW("ADD") Then
            ' Constraints added by ALTER TABLE ADD are accepted without effect, so a key, foreign
            ' key, check or default added this way is not enforced, unlike in SQL Server.
            If k + 1 < t.Count AndAlso t(k + 1).IsW("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "DEFAULT") Then p.Kind = PlanKind.NoOp : Return p
            Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each def In SplitTopCommas(t, k + 1, t.Count)
                If def.Count = 0 Then Continue For
                If def(0).IsW("CONSTRAINT") Then Continue For
                If cat.HasColumn(table, def(0).Text) OrElse Not seen.Add(def(0).Text) Then
                    Return Plan.Failed(2705, "Column names in each table must be unique. Column name '" & def(0).Text & "' in table '" & table & "' is specified more than once.")
                End If
                Dim ident As String() = Nothing
                Dim c = ColumnDef(def, table, True, ident, cat)
                If c Is Nothing Then Return Plan.Failed(102, "Incorrect syntax near '" & def(0).Text & "'.")
                If ident IsNot Nothing Then Return Plan.Failed(2744, "Multiple identity columns specified for table '" & table & "'.")
                If c <> "" Then p.Sql.Add("ALTER TABLE " & Quote(table) & " ADD COLUMN " & c)
            Next
            Return p
        End If
        If t(k).IsW("ALTER") Then
            If k + 3 >= t.Count OrElse Not t(k + 1).IsW("COLUMN") Then Return Plan.Failed(102, "Incorrect syntax near '" & If(k + 1 < t.Count, t(k + 1).Text, "ALTER") & "'.")
            Dim col = t(k + 2).Text
            If Not cat.HasColumn(table, col) Then Return Plan.Failed(4924, "ALTER TABLE ALTER COLUMN failed because column '" & col & "' does not exist in table '" & table & "'.")
            Dim rest = t.GetRange(k + 3, t.Count - k - 3)
            If rest.Count = 0 OrElse Not (rest(0).Kind = TK.Word OrElse rest(0).Kind = TK.Ident) Then Return Plan.Failed(102, "Incorrect syntax near '" & col & "'.")
            Dim e = 0
            If rest.Count > 1 AndAlso rest(1).IsOp("(") Then e = CloseOf(rest, 1)
            ' NULL or NOT NULL after the new type is accepted but also has no effect, so the
            ' column is not made NOT NULL as SQL Server would make it.
            For x = e + 1 To rest.Count - 1
                If Not rest(x).IsW("NULL", "NOT") Then Return Plan.Failed(102, "Incorrect syntax near '" & rest(x).Text & "'.")
            Next
            p.Kind = PlanKind.NoOp     ' SQLite keeps any value in any column; the declared type stays
            Return p
        End If
        If t(k).IsW("DROP") Then
            If k + 1 < t.Count AndAlso t(k + 1).IsW("CONSTRAINT") Then p.Kind = PlanKind.NoOp : Return p
            Dim a = k + 1
            If a < t.Count AndAlso t(a).IsW("COLUMN") Then a += 1
            For Each c In SplitTopCommas(t, a, t.Count)
                If c.Count = 0 Then Continue For
                If Not cat.HasColumn(table, c(0).Text) Then Return Plan.Failed(4924, "ALTER TABLE DROP COLUMN failed because column '" & c(0).Text & "' does not exist in table '" & table & "'.")
                p.Sql.Add("ALTER TABLE " & Quote(table) & " DROP COLUMN " & Quote(c(0).Text))
            Next
            Return p
        End If
        Return Plan.Failed(102, "Incorrect syntax near '" & t(k).Text & "'.")
    End Function

    Private Function TranslateDrop(t As List(Of Tok)) As Plan
        If t.Count < 3 Then Return Plan.Failed(102, "Incorrect syntax near 'DROP'.")
        If t(1).IsW("PROCEDURE", "PROC", "FUNCTION", "TRIGGER", "VIEW") Then Return ProcPlan("DROP", t, 2)
        Dim ifExists = t.Count > 4 AndAlso t(2).IsW("IF") AndAlso t(3).IsW("EXISTS")
        Dim k = If(ifExists, 4, 2)
        If t(1).IsW("TABLE") Then
            Return New Plan With {.Table = t(k).Text, .Sql = New List(Of String) From {"DROP TABLE " & If(ifExists, "IF EXISTS ", "") & Quote(t(k).Text)}}
        End If
        If t(1).IsW("INDEX") Then
            Dim name = t(k).Text, table = ""
            If k + 2 < t.Count AndAlso t(k + 1).IsW("ON") Then table = t(k + 2).Text
            If k + 2 < t.Count AndAlso t(k + 1).IsOp(".") Then table = t(k).Text : name = t(k + 2).Text
            Return New Plan With {.Sql = New List(Of String) From {"DROP INDEX " & Quote(table & "__" & name)}}
        End If
        Return Plan.Failed(102, "Incorrect syntax near '" & t(1).Text & "'.")
    End Function
End Module
