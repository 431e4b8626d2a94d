''' <summary>
''' Runs a full garbage collection and waits for pending finalizers, then on Windows NT passes the
''' current process handle with -1 for both sizes to SetProcessWorkingSetSize.
''' </summary>
Public Class Cls_Memory_Management
    Public Shared Sub FlushMemory()
        'Call garbage collection
        GC.Collect()
        GC.WaitForPendingFinalizers()
        'Collect on windows platform only
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, -1, -1)
    End Sub
    Private Shared Function SetProcessWorkingSetSize(ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer
    End Function
End Class
