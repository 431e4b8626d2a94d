' Stand-in for Microsoft SQL Server. Usage: SqlServer <port> <database file> [schema .sql file]
' Listens on 127.0.0.1:<port> and speaks TDS 7.4, so that System.Data.SqlClient connects to it unchanged
' (Encrypt=False); the statements run on the SQLite database file. When the file does not exist yet it is
' created by running the schema file (T-SQL batches separated by lines holding only GO).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        Dim port As Integer
        If args.Length < 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: SqlServer <port> <database file> [schema .sql file]")
            Return 2
        End If
        Dim dbPath = Path.GetFullPath(args(1))
        If Not File.Exists(dbPath) Then
            If args.Length < 3 Then
                Console.Error.WriteLine("[sqlserver] " & dbPath & " does not exist and no schema file was given")
                Return 2
            End If
            CreateDatabase(dbPath, args(2))
        End If
        Dim engine As New Engine(dbPath)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("[sqlserver] listening on 127.0.0.1:" & port & ", database " & dbPath)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, engine.NewSession())
            Dim th As New Thread(AddressOf session.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function

    ' Builds the database in a temporary file and moves it in place once the schema has run.
    Private Sub CreateDatabase(dbPath As String, schemaPath As String)
        Dim tmp = dbPath & ".creating"
        For Each f In {tmp, tmp & "-wal", tmp & "-shm"}
            If File.Exists(f) Then File.Delete(f)
        Next
        Dim text = File.ReadAllText(schemaPath)
        Dim batches = Regex.Split(text, "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        Dim failed = 0
        Dim engine As New Engine(tmp)
        Using s = engine.NewSession()
            s.Exec("BEGIN")
            For Each b In batches
                If b.Trim() = "" Then Continue For
                For Each r In s.ExecuteBatch(b, Nothing)
                    If r.ErrorMessage IsNot Nothing Then failed += 1
                Next
            Next
            s.Exec("COMMIT")
            s.Exec("PRAGMA wal_checkpoint(TRUNCATE)")
        End Using
        Microsoft.Data.Sqlite.SqliteConnection.ClearAllPools()
        File.Move(tmp, dbPath)
        For Each f In {tmp & "-wal", tmp & "-shm"}
            If File.Exists(f) Then File.Delete(f)
        Next
        Console.WriteLine("[sqlserver] created " & dbPath & " from " & schemaPath & " (" & batches.Length & " batches, " & failed & " failed statements)")
    End Sub
End Module
