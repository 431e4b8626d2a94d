Imports System.IO
Imports System.Runtime.InteropServices

Public Class Cls_Raw_Printer_Helper
    ''' <summary>
    ''' Sends a file (a PRN label job) to a printer as raw bytes, with no driver rendering. On Windows
    ''' it goes through the spooler (winspool.drv, data type RAW). Elsewhere it is piped to CUPS with
    ''' "lpr -P printer -o raw". Throws when the printer cannot take the job.
    ''' </summary>
    Public Shared Sub SendFileToPrinter(ByVal printerName As String, ByVal path As String)
        ' The file is read here, through the same file mapping that wrote it.
        Dim bytes As Byte() = File.ReadAllBytes(path)
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            SendBytesThroughSpooler(printerName, bytes, IO.Path.GetFileName(path))
        Else
            Dim psi As New ProcessStartInfo("lpr", "-P """ & printerName & """ -o raw") With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardError = True}
            Using p As Process = Process.Start(psi)
                p.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                p.StandardInput.Close()
                Dim err As String = p.StandardError.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New IOException("lpr: " & err.Trim())
            End Using
        End If
    End Sub

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Private Class DOCINFO
        Public pDocName As String
        Public pOutputFile As String
        Public pDataType As String
    End Class

    Private Declare Unicode Function OpenPrinter Lib "winspool.drv" Alias "OpenPrinterW" (pPrinterName As String, ByRef phPrinter As IntPtr, pDefault As IntPtr) As Boolean
    Private Declare Function ClosePrinter Lib "winspool.drv" (hPrinter As IntPtr) As Boolean
    Private Declare Unicode Function StartDocPrinter Lib "winspool.drv" Alias "StartDocPrinterW" (hPrinter As IntPtr, level As Integer, <[In]> di As DOCINFO) As Integer
    Private Declare Function EndDocPrinter Lib "winspool.drv" (hPrinter As IntPtr) As Boolean
    Private Declare Function StartPagePrinter Lib "winspool.drv" (hPrinter As IntPtr) As Boolean
    Private Declare Function EndPagePrinter Lib "winspool.drv" (hPrinter As IntPtr) As Boolean
    Private Declare Function WritePrinter Lib "winspool.drv" (hPrinter As IntPtr, pBytes As Byte(), dwCount As Integer, ByRef dwWritten As Integer) As Boolean

    Private Shared Sub SendBytesThroughSpooler(printerName As String, bytes As Byte(), docName As String)
        Dim hPrinter As IntPtr
        If Not OpenPrinter(printerName, hPrinter, IntPtr.Zero) Then Throw New ComponentModel.Win32Exception(Marshal.GetLastWin32Error())
        Try
            If StartDocPrinter(hPrinter, 1, New DOCINFO With {.pDocName = docName, .pDataType = "RAW"}) = 0 Then Throw New ComponentModel.Win32Exception(Marshal.GetLastWin32Error())
            Try
                StartPagePrinter(hPrinter)
                Dim written As Integer
                If Not WritePrinter(hPrinter, bytes, bytes.Length, written) Then Throw New ComponentModel.Win32Exception(Marshal.GetLastWin32Error())
                EndPagePrinter(hPrinter)
            Finally
                EndDocPrinter(hPrinter)
            End Try
        Finally
            ClosePrinter(hPrinter)
        End Try
    End Sub
End Class
