' Polls an RFID reader on a background worker and turns each tag read into a barcode search on the
' form. While the connection flag is set, the worker reads the tag's EPC every 100 ms, formats its
' bytes as hex and hands the string to ReportProgress. On the UI thread the hex goes into
' T_Barcode_Encoded, whose TextChanged handler decodes it and strips the prefix and suffix into
' T_S_Barcode before B_Search_Click runs.
Imports System.ComponentModel
Imports System.Threading

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Private Sub SetReaderEncodedText(value As String)
        ' When called from the worker thread, this re-enters itself on the UI thread through
        ' Invoke.
        If T_Barcode_Encoded.InvokeRequired Then
            Dim SafeCallDelegate As New Action(Of String)(AddressOf SetReaderEncodedText)
            T_Barcode_Encoded.Invoke(SafeCallDelegate, value)
        Else
            T_Barcode_Encoded.Text = value
        End If
    End Sub
    Private Sub T_Barcode_Encoded_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_Encoded.TextChanged
        T_S_Barcode.Text = HexToString(T_Barcode_Encoded.Text)

        Dim Barcode As String = T_S_Barcode.Text()
        Dim Prefix As String = T_Prefix.Text()
        Dim Suffix As String = T_Suffix.Text()

        ' For example, prefix "AB" and suffix "X" turn "AB123X" into "123"; an affix that does not
        ' match is left in place.
        If Prefix <> "" Then
            If Barcode.StartsWith(Prefix) Then
                Barcode = Barcode.Substring(Prefix.Length)
            End If
        End If

        If Suffix <> "" Then
            If Barcode.EndsWith(Suffix) Then
                Barcode = Barcode.Substring(0, Barcode.Length - Suffix.Length)
            End If
        End If

        T_S_Barcode.Text = Barcode

    End Sub
    Private Sub rfidReaderBackgroundWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles rfidReaderBackgroundWorker.ProgressChanged
        Dim retrievedEncodeDataHexaDecimal As String
        retrievedEncodeDataHexaDecimal = e.UserState.ToString()

        T_Barcode_Encoded.Text = retrievedEncodeDataHexaDecimal
        ' Setting the text above has already run TextChanged synchronously, so T_S_Barcode holds
        ' the decoded barcode when the search starts.
        B_Search_Click(Nothing, Nothing)
        ' Clearing fires TextChanged again, which empties T_S_Barcode as well.
        T_Barcode_Encoded.Clear()

    End Sub
    Private Sub rfidReaderBackgroundWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles rfidReaderBackgroundWorker.DoWork
        Dim rfidReaderBackgroundWorkerParameter As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim retrievedEncodeDataHexaDecimal As String
        Dim retrievedEncodeData As String
        Dim tagType As Integer
        Dim idBlk As Integer
        Dim wd As Integer
        Dim valueCounter As Integer = 0

        Dim rdLen As Integer
        Dim epc As Integer

        Dim arrayDataToRead() As Byte
        Dim arrayDataResult() As Byte
        Dim arrayDataResultHex() As Byte

        arrayDataToRead = New Byte(7680 - 1) {}
        arrayDataResult = New Byte(512 - 1) {}
        arrayDataResultHex = New Byte(512 - 1) {}

        While Not rfidReaderBackgroundWorkerParameter.CancellationPending

            If rfidReaderConnectionStatus = True Then

                rfidReaderCommandResult = Reader.EPC1G2_ReadLabelID(rfidReaderHandle, tagType, idBlk, wd, arrayDataResult, arrayDataToRead, rdLen, epc)

                If rfidReaderCommandResult.Equals(rfidReaderCommandSuccessResult) Then

                    retrievedEncodeData = String.Empty
                    retrievedEncodeDataHexaDecimal = String.Empty

                    ' The first byte is the EPC length in 16-bit words, so the data is twice that
                    ' many bytes starting at offset 1; a count of 6 copies bytes 1 to 12.
                    valueCounter = arrayDataToRead(0)

                    For index = 0 To valueCounter * 2 - 1 Step 1
                        arrayDataResultHex(index) = arrayDataToRead(index + 1)
                    Next

                    For index = 0 To valueCounter * 2 - 1 Step 1
                        ' Each byte becomes two uppercase hex digits, so 12 bytes give a
                        ' 24-character string.
                        retrievedEncodeDataHexaDecimal = String.Format("{0:X2}", arrayDataResultHex(index))
                        retrievedEncodeData = retrievedEncodeData & retrievedEncodeDataHexaDecimal
                    Next

                    rfidReaderBackgroundWorkerParameter.ReportProgress(0, retrievedEncodeData)

                End If

            End If

            ' The pause also runs while disconnected, so cancellation and the connection are
            ' rechecked about ten times a second.
            Thread.Sleep(100)

        End While

    End Sub
    Function HexToString(hexInput As String) As String
        Dim result As String = ""
        ' Reads two hex digits per step and maps each value to a character with Chr, so "3132"
        ' yields "12"; the input is expected to have even length.
        For i As Integer = 0 To hexInput.Length - 1 Step 2
            Dim hexByte As String = hexInput.Substring(i, 2)
            Dim decValue As Integer = Convert.ToInt32(hexByte, 16)
            Dim charValue As Char = Chr(decValue)
            result += charValue
        Next
        Return result
    End Function

End Class
