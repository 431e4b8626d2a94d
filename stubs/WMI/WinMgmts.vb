' Stands in for Windows Management Instrumentation as the program reaches it: GetObject("winmgmts:...")
' and the Win32_BaseBoard / Win32_Processor classes. Mono's GetObject cannot make that COM object.
' This GetObject sits in the program's namespace, so the program's unqualified calls bind to it ahead
' of Microsoft.VisualBasic.Interaction; it answers "winmgmts:" monikers from this machine's /sys and
' /proc and passes every other path to Interaction.GetObject.
Imports System.IO

Namespace SyriLix

    Public Module WinMgmts
        Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
            If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
                Return New WbemScripting.SWbemServices()
            End If
            Return Interaction.GetObject(PathName, [Class])
        End Function
    End Module

End Namespace

Namespace WbemScripting

    ''' <summary>The local machine's root\cimv2 namespace, with the two classes the program reads.</summary>
    Public Class SWbemServices
        Public Function InstancesOf(strClass As String) As Object
            Select Case strClass.Trim().ToLowerInvariant()
                Case "win32_baseboard"
                    Return New List(Of Object) From {New Win32_BaseBoard()}
                Case "win32_processor"
                    Return Win32_Processor.All()
            End Select
            Throw New ArgumentException("Invalid class: " & strClass)
        End Function

        ''' <summary>Answers "Select * from Class" (the only query form the program sends).</summary>
        Public Function ExecQuery(strQuery As String) As Object
            Dim at As Integer = strQuery.IndexOf(" from ", StringComparison.OrdinalIgnoreCase)
            If at < 0 Then Throw New ArgumentException("Invalid query: " & strQuery)
            Return InstancesOf(strQuery.Substring(at + 6).Trim().Split(" "c)(0))
        End Function
    End Class

    Public Class Win32_BaseBoard
        ''' <summary>The board serial; where the firmware gives none readable, the machine's UUID or id.</summary>
        Public ReadOnly Property SerialNumber As String = FirstReadable("/sys/class/dmi/id/board_serial", "/sys/class/dmi/id/product_uuid", "/etc/machine-id")

        Private Shared Function FirstReadable(ParamArray paths As String()) As String
            For Each p As String In paths
                Try
                    Dim text As String = File.ReadAllText(p).Trim()
                    If text <> "" Then Return text
                Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                End Try
            Next
            Return ""
        End Function
    End Class

    Public Class Win32_Processor
        ' CPUID leaf 1 EDX feature bits, in bit order, as /proc/cpuinfo names them ("" = reserved bit).
        Private Shared ReadOnly EdxFlags As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep",
            "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

        ''' <summary>As Windows gives it: CPUID leaf 1 EDX then EAX, in hex.</summary>
        Public ReadOnly Property ProcessorId As String

        Private Sub New(fields As Dictionary(Of String, String))
            Dim family As Integer = Number(fields, "cpu family"), model As Integer = Number(fields, "model")
            Dim baseFamily As Integer = Math.Min(family, 15), baseModel As Integer = model, extModel As Integer = 0
            If baseFamily = 6 OrElse baseFamily = 15 Then baseModel = model And 15 : extModel = model >> 4
            Dim eax As Integer = Number(fields, "stepping") Or baseModel << 4 Or baseFamily << 8 Or extModel << 16 Or (family - baseFamily) << 20
            Dim flags As String() = If(fields.ContainsKey("flags"), fields("flags").Split(" "c), New String() {})
            Dim edx As UInteger = 0
            For bit As Integer = 0 To 31
                If EdxFlags(bit) <> "" AndAlso Array.IndexOf(flags, EdxFlags(bit)) >= 0 Then edx = edx Or (1UI << bit)
            Next
            ProcessorId = edx.ToString("X8") & eax.ToString("X8")
        End Sub

        Private Shared Function Number(fields As Dictionary(Of String, String), key As String) As Integer
            Dim value As Integer = 0
            If fields.ContainsKey(key) Then Integer.TryParse(fields(key), value)
            Return value
        End Function

        ''' <summary>One instance per physical processor package listed in /proc/cpuinfo.</summary>
        Friend Shared Function All() As List(Of Object)
            Dim result As New List(Of Object)
            Dim seen As New HashSet(Of String)
            For Each block As String In File.ReadAllText("/proc/cpuinfo").Split(New String() {vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields As New Dictionary(Of String, String)
                For Each line As String In block.Split(CChar(vbLf))
                    Dim colon As Integer = line.IndexOf(":"c)
                    If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                Dim package As String = If(fields.ContainsKey("physical id"), fields("physical id"), "0")
                If seen.Add(package) Then result.Add(New Win32_Processor(fields))
            Next
            Return result
        End Function
    End Class

End Namespace
