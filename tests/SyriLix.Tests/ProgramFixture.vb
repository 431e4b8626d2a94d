Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Starts the stand-ins the program's jobs reach, on the ports src/App.config names: the SQL Server stand-in with a
''' fresh database made from src/Database/SyriLix.sql, the SMS gateway, the mail server and the web shop. For the tests of the "Program" collection.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Private ReadOnly servers As New List(Of Process)
    Private root As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly WorkFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "syrilix-tests-" & Guid.NewGuid().ToString("N"))).FullName
    Public ReadOnly MailFolder As String = Path.Combine(WorkFolder, "mail")

    Public Sub New()
        Try
            StartAll()
        Catch
            Dispose()
            Throw
        End Try
    End Sub

    Private Sub StartAll()
        While Not Directory.Exists(Path.Combine(root, "stubs", "SqlServer"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim dbPort As String = New SqlConnectionStringBuilder(ConfigurationManager.AppSettings.Get(0)).DataSource.Split(","c)(1)
        Start("SqlServer", dbPort, $"""{Path.Combine(WorkFolder, "SyriLix.db")}"" ""{Path.Combine(root, "src", "Database", "SyriLix.sql")}""")
        Start("SmsGateway", New Uri(ConfigurationManager.AppSettings.Get("SMS Gateway")).Port.ToString(), $"""{Path.Combine(WorkFolder, "sms.log")}""")
        ' The mail server on the port the seed's SMTP_Port names; Mono must trust the certificate it made at start.
        Start("SmtpServer", "14587", $"""{MailFolder}""")
        ' The web shop (Shopify / WooCommerce) on the port the shop tests point the website setting at; its certificate too.
        Start("WebShop", "15443", $"""{Path.Combine(WorkFolder, "webshop")}""")
        ' The Rappaport price sheet service, on the port of the program's Rappaport Prices setting.
        Start("Rappaport", New Uri(ConfigurationManager.AppSettings.Get("Rappaport Prices")).Port.ToString(), "")
        ' The HRD and IGI certificate look-ups, on the port of the program's HRD Reports and IGI Reports settings.
        Start("GemLabs", New Uri(ConfigurationManager.AppSettings.Get("HRD Reports")).Port.ToString(), "")
        For Each pem As String In {Path.Combine(MailFolder, "smtp-cert.pem"), Path.Combine(WorkFolder, "webshop", "webshop-cert.pem")}
            Using sync As Process = Process.Start(New ProcessStartInfo("cert-sync", $"--user ""{pem}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                sync.StandardOutput.ReadToEnd()
                sync.WaitForExit()
            End Using
        Next
        ' The folders App.config and the seed name: working files, and the gem shape pictures the program ships.
        Dim shapes As String = Directory.CreateDirectory("/tmp/syrilix/Shapes").FullName
        For Each png As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "Shapes"))
            File.Copy(png, Path.Combine(shapes, Path.GetFileName(png)), True)
        Next
        ' The special orders folder's shared picture for orders without one.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "Gallery", "Empty.bmp"), "/tmp/syrilix/Empty.bmp", True)
        ' Mono takes the program's Windows paths (C:\Backoffice\...) as file names in the working folder: the gallery's
        ' placeholder picture goes there under that name.
        ' (cp: under MONO_IOMAP, File.Copy would turn the backslashes into folders, which Image.FromFile does not look in).
        Process.Start(New ProcessStartInfo("cp", $"""{Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "Gallery", "Empty.jpg")}"" ""C:\Backoffice\Gallery\Empty.jpg""") With {.UseShellExecute = False}).WaitForExit()
        ' MONO_IOMAP's file calls (File.ReadAllBytes) look for it in the folders C:/Backoffice/Gallery.
        Directory.CreateDirectory("C:/Backoffice/Gallery")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "Gallery", "Empty.jpg"), "C:/Backoffice/Gallery/Empty.jpg", True)
        ' Search By Image runs python C:\Backoffice\compare_images.py: the stand-in script goes there under that name.
        Process.Start(New ProcessStartInfo("cp", $"""{Path.Combine(root, "stubs", "CompareImages", "compare_images.py")}"" ""C:\Backoffice\compare_images.py""") With {.UseShellExecute = False}).WaitForExit()
        ' The exports are written in C:\Backoffice\<folder>\: the program checks (and makes) the folder under that name, and
        ' MONO_IOMAP's file calls write in the folders C:/Backoffice/<folder>; both are made.
        For Each folder As String In {"End_Day_Summary_Report", "Reports", "Sales_Report", "Consignment", "Gems_Inventory", "Expenses_Report", "Exports", "Funds_Report", "Downloads", "Gallery\Capture"}
            Directory.CreateDirectory("C:\Backoffice\" & folder & "\")
            Directory.CreateDirectory("C:/Backoffice/" & folder.Replace("\", "/"))
        Next
        ' Print on Tag writes its label files in C:\PRN_FILES\, which MONO_IOMAP's file calls look for in the folders C:/PRN_FILES.
        Directory.CreateDirectory("C:/PRN_FILES")
    End Sub

    Private Sub Start(name As String, port As String, arguments As String)
        Dim dll As String = Path.Combine(root, "stubs", name, "bin", "Debug", "net10.0", name & ".dll")
        Dim server As Process = Process.Start(New ProcessStartInfo("dotnet", $"""{dll}"" {port} {arguments}") With {.UseShellExecute = False})
        servers.Add(server)
        Dim started As DateTime = Now
        Do
            Try
                Using client As New TcpClient("127.0.0.1", CInt(port))
                End Using
                ' A server already on that port (another run's) answers too; this one then has ended. The database must
                ' be this run's own; another run's SMS gateway or mail server serves as well.
                If server.WaitForExit(300) AndAlso name = "SqlServer" Then Throw New InvalidOperationException($"The {name} stand-in did not start: port {port} is taken.")
                Exit Do
            Catch ex As SocketException
                If server.HasExited OrElse (Now - started).TotalSeconds > 120 Then Throw New InvalidOperationException($"The {name} stand-in did not start.", ex)
                Threading.Thread.Sleep(200)
            End Try
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each server As Process In servers
            If Not server.HasExited Then server.Kill()
            server.WaitForExit()
        Next
        Directory.Delete(WorkFolder, True)
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
