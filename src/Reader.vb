' Declares entry points in the native VHLib.dll for a USB scanner. Connecting writes a scanner
' handle back through its by-reference argument, and every other call takes a handle as its first
' argument. Each call returns a UInt16 from the native library.
Option Explicit On
Imports System.Runtime.InteropServices

Public Class Reader
    ''' <summary>
    ''' Only the first three declarations use this constant; the last two name the DLL literally, so
    ''' renaming the library means changing both places.
    ''' </summary>
    Public Const PUBLIC_COM_PATH As String = "VHLib.dll"

    ''' <summary>
    ''' hScanner is ByRef so the native side can write the handle back.
    ''' </summary>
    <DllImport(PUBLIC_COM_PATH, EntryPoint:="VH_ConnectScannerUsb", CharSet:=CharSet.Ansi)>
    Public Shared Function VH_ConnectScannerUsb(ByRef hScanner As Integer) As UInt16
    End Function
    <DllImport(PUBLIC_COM_PATH, EntryPoint:="VH_DisconnectScannerUsb", CharSet:=CharSet.Ansi)>
    Public Shared Function VH_DisconnectScannerUsb(ByVal hScanner As Integer) As UInt16
    End Function
    ''' <summary>
    ''' Both version numbers come back through the by-reference integers.
    ''' </summary>
    <DllImport(PUBLIC_COM_PATH, EntryPoint:="VH_GetVersion", CharSet:=CharSet.Ansi)>
    Public Shared Function VH_GetVersion(ByVal hScanner As Integer, ByRef wHardVer As Integer, ByRef wSoftVer As Integer) As UInt16
    End Function

    ''' <summary>
    ''' The byte arrays are marshalled as pointers to their first element, and nCounter is written
    ''' back by reference.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("VHLib.dll", EntryPoint:="EPC1G2_ReadLabelID", CharSet:=System.Runtime.InteropServices.CharSet.Ansi,
     CallingConvention:=System.Runtime.InteropServices.CallingConvention.StdCall)>
    Public Shared Function EPC1G2_ReadLabelID(ByVal hScanner As IntPtr, ByVal mem As Integer, ByVal ptr As Integer, ByVal len As Integer, ByVal mask() As Byte, ByVal IDBuffer() As Byte, ByRef nCounter As Integer, ByVal Address As Integer) As UInt16
    End Function

    ''' <summary>
    ''' len is a Byte, so it cannot exceed 255.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("VHLib.dll", EntryPoint:="EPC1G2_WriteEPC", CharSet:=System.Runtime.InteropServices.CharSet.Ansi,
     CallingConvention:=System.Runtime.InteropServices.CallingConvention.StdCall)>
    Public Shared Function EPC1G2_WriteEPC(ByVal hScanner As IntPtr, ByVal len As Byte, ByVal Data() As Byte, ByVal AccessPassword() As Byte, ByVal Address As Integer) As UInt16

    End Function


End Class
