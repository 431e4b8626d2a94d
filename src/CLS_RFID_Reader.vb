' Calls the native ReadEPC export with a 128-character buffer and returns the trimmed tag text on
' code 0, or an error message carrying the code otherwise.
Imports System.Security.Cryptography
Imports System.Text

Public Class CLS_RFID_Reader
    Private Declare Function ReadEPC Lib "VHLib.dll" (
    ByVal buffer As StringBuilder,
    ByVal length As Integer) As Integer

    Public Function GetTagEncoding() As String
        Dim sb As New StringBuilder(128)
        Dim result As Integer = ReadEPC(sb, sb.Capacity)

        If result = 0 Then
            Return sb.ToString().Trim()
        End If
        Return $"Error reading EPC (Code: {result})"
    End Function
End Class
