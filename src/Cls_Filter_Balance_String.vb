Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class Cls_Filter_Balance_String
    ''' <summary>
    ''' Takes the weight out of what a scale sent on its serial port, e.g. "ST,GS,+  12.34 g" gives
    ''' "12.34". A read can hold several readings, one per line; the last line with a number wins.
    ''' Throws FormatException when no number is found, so callers keep the weight they had.
    ''' </summary>
    Public Shared Function Filter_Balance(ByVal Balance_String As String) As String
        Dim lines As String() = Balance_String.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = lines.Length - 1 To 0 Step -1
            Dim m As Match = Regex.Match(lines(i), "-?\d+(\.\d+)?")
            If m.Success Then
                ' Parsing drops leading zeros ("0012.340" gives "12.340") and keeps the decimals sent.
                Return Decimal.Parse(m.Value, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
            End If
        Next
        Throw New FormatException("No weight in the scale reading: " & Balance_String)
    End Function
End Class
