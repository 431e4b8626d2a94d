Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Starts the SQL Server stand-in on the port that src/App.config's connection string names, with a fresh
''' database made from src/Database/SyriLix.sql, for the tests of the "Program" collection.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Private ReadOnly server As Process
    Public ReadOnly DatabaseFile As String = Path.Combine(Path.GetTempPath(), "syrilix-tests-" & Guid.NewGuid().ToString("N") & ".db")

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(root, "stubs", "SqlServer"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim port As String = New SqlConnectionStringBuilder(ConfigurationManager.AppSettings.Get(0)).DataSource.Split(","c)(1)
        Dim dll As String = Path.Combine(root, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll")
        Dim schema As String = Path.Combine(root, "src", "Database", "SyriLix.sql")
        server = Process.Start(New ProcessStartInfo("dotnet", $"""{dll}"" {port} ""{DatabaseFile}"" ""{schema}""") With {.UseShellExecute = False})
        Dim started As DateTime = Now
        Do
            Try
                Using client As New TcpClient("127.0.0.1", CInt(port))
                End Using
                Exit Do
            Catch ex As SocketException
                If server.HasExited OrElse (Now - started).TotalSeconds > 120 Then Throw New InvalidOperationException("The SQL Server stand-in did not start.", ex)
                Threading.Thread.Sleep(200)
            End Try
        Loop
        Directory.CreateDirectory("/tmp/syrilix")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not server.HasExited Then server.Kill()
        server.WaitForExit()
        File.Delete(DatabaseFile)
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
