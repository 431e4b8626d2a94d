' A form that connects to a USB RFID reader, polls it for tag IDs on a background worker, and
' writes IDs back to tags. Tag data travels as hex text. On a read, the worker's hex goes to
' T_Reader_Encoded, is decoded to characters, and is stripped of the prefix and suffix loaded from
' the database at startup. On a write, the typed code is wrapped in that prefix and suffix,
' converted to hex, and then written. The connection flag and handle are shared by the button
' handlers and the worker thread. Connect must succeed before reading, and reading must stop
' before a write or disconnect.
Imports System.Configuration
Public Class Frm_VELTENIX_RFID_Connector
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Holds the value the connect call works with, and the same value is passed to every later
    ''' reader call.
    ''' </summary>
    Private rfidReaderHandle As Integer = -1
    Private rfidReaderCommandResult As Integer = -1
    ''' <summary>
    ''' The value is a boxed Integer 0, and Integer.Equals(Object) is true only for a boxed Integer
    ''' of the same value. So a reader call counts as successful only when it returns 0.
    ''' </summary>
    Private rfidReaderCommandSuccessResult As Object = 0
    ''' <summary>
    ''' The worker thread reads this flag on every loop pass, as well as the UI handlers.
    ''' </summary>
    Private rfidReaderConnectionStatus As Boolean
    Private Sub Frm_VELTENIX_RFID_Connector_Load(sender As Object, e As EventArgs) Handles Me.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection()
        ' The first appSettings entry is taken by position as the connection string, so reordering
        ' the config file breaks this.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        sql =
"Select Prefix, Suffix
FROM     RFID_Prefix_Suffix"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)

        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()

        adp.Fill(DT)
        con.Close()

        ' Only the first row is used. With no rows, both boxes keep whatever text they already
        ' had.
        If DT.Rows.Count > 0 Then
            T_Prefix.Text = DT.Rows(0)("Prefix").ToString.Trim
            T_Suffix.Text = DT.Rows(0)("Suffix").ToString.Trim

        End If
    End Sub
    ''' <summary>
    ''' Each character becomes at least two uppercase hex digits of its Asc code. Example: "AB"
    ''' gives "4142".
    ''' </summary>
    Function StringToHex(ByVal input As String) As String
        Dim currentInput As String = input
        Dim hexOutput As String = ""

        For Each character As Char In currentInput
            hexOutput &= Asc(character).ToString("X2")
        Next

        Return hexOutput
    End Function

    ''' <summary>
    ''' Reads two hex digits at a time. Example: "4142" gives "AB". Odd-length or non-hex input
    ''' throws, and the caller's Try then leaves the decoded box unchanged.
    ''' </summary>
    Function HexToString(ByVal hexInput As String) As String
        Dim stringOutput As String = ""

        For i As Integer = 0 To hexInput.Length - 1 Step 2
            Dim hexNumber As String = hexInput.Substring(i, 2)
            Dim decValue As Integer = Convert.ToInt32(hexNumber, 16)
            stringOutput &= Chr(decValue)
        Next

        Return stringOutput
    End Function

    Private Sub T_Reader_Encoded_TextChanged(sender As Object, e As EventArgs) Handles T_Reader_Encoded.TextChanged
        Try
            ' This is the second step of the read path. Setting the decoded box fires its own
            ' TextChanged handler, which strips the prefix and suffix.
            T_RFID_Reader_Decoded.Text = HexToString(T_Reader_Encoded.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub T_RFID_Reader_Decoded_TextChanged(sender As Object, e As EventArgs) Handles T_RFID_Reader_Decoded.TextChanged
        Try
            Dim ActualResult As String = T_RFID_Reader_Decoded.Text
            Dim PrefixSearch As String = T_Prefix.Text
            Dim SuffixSearch As String = T_Suffix.Text

            ' The prefix is removed first and the suffix is then checked on what remains. Each is
            ' removed only if present. Example: with prefix "AB" and suffix "Z", "AB123Z" gives
            ' "123", while "X123Z" gives "X123".
            If PrefixSearch <> "" Then
                If ActualResult.StartsWith(PrefixSearch) Then
                    ActualResult = ActualResult.Substring(PrefixSearch.Length)
                End If
            End If

            If SuffixSearch <> "" Then
                If ActualResult.EndsWith(SuffixSearch) Then
                    ActualResult = ActualResult.Substring(0, ActualResult.Length - SuffixSearch.Length)
                End If
            End If

            T_RFID_Reader_Final.Text = ActualResult

        Catch ex As Exception

        End Try

    End Sub

    Private Sub T_RFID_Code_TextChanged(sender As Object, e As EventArgs) Handles T_RFID_Code.TextChanged
        Try

            ' Setting this box fires the handler below, which fills T_RFID_Writer with the hex
            ' that Button2 writes.
            T_RFID_Code_Prefix_Suffix.Text = T_Prefix.Text & T_RFID_Code.Text & T_Suffix.Text


        Catch ex As Exception

        End Try

    End Sub

    Private Sub T_RFID_Code_Prefix_Suffix_TextChanged(sender As Object, e As EventArgs) Handles T_RFID_Code_Prefix_Suffix.TextChanged
        Try

            T_RFID_Writer.Text = StringToHex(T_RFID_Code_Prefix_Suffix.Text)


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub B_Connect_Click(sender As Object, e As EventArgs) Handles B_Connect.Click
        Dim moduleVersion As Integer
        Dim rfidHardwareVersion As Integer
        Try
            If Not rfidReaderConnectionStatus Then
                rfidReaderCommandResult = Reader.VH_ConnectScannerUsb(rfidReaderHandle)
                ' A successful connect is followed by a version query, and the form is marked
                ' connected only if that query also succeeds.
                If rfidReaderCommandResult.Equals(rfidReaderCommandSuccessResult) Then
                    rfidReaderCommandResult = Reader.VH_GetVersion(rfidReaderHandle, moduleVersion, rfidHardwareVersion)
                    If rfidReaderCommandResult.Equals(rfidReaderCommandSuccessResult) Then
                        rfidReaderConnectionStatus = True
                        L_Status.Text = "Connected"
                        ' The high and low bytes of the module version are each printed as two
                        ' decimal digits. Example: 259 (0x0103) prints "0103".
                        L_HardwareVersion.Text = String.Format("Hardware Version: {0}", String.Format("{0:D2}{1:D2}", (moduleVersion >> 8) And 255, moduleVersion And 255))
                    Else
                        ' The handle is closed so that a failed version query does not leave the
                        ' reader open while the flag still says disconnected.
                        Reader.VH_DisconnectScannerUsb(rfidReaderHandle)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception during connect leaves the form marked disconnected.
            rfidReaderConnectionStatus = False
            L_Status.Text = "DisConnected"
        End Try
    End Sub

    Private Sub B_Disconnect_Click(sender As Object, e As EventArgs) Handles B_Disconnect.Click
        Try
            ' Disconnecting is refused while the read loop is still running, so reads must be
            ' stopped first.
            If rfidReaderConnectionStatus AndAlso Not rfidReaderBackgroundWorker.IsBusy Then
                rfidReaderCommandResult = Reader.VH_DisconnectScannerUsb(rfidReaderHandle)
                rfidReaderConnectionStatus = False
                L_Status.Text = "DisConnected"
                L_HardwareVersion.Text = "Hardware Version:"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rfidReaderBackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles rfidReaderBackgroundWorker.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        Dim strHexUid As String
        Dim strTemp As String
        Dim nTotalLabels As Integer
        Dim nErrorCode As Integer
        Dim nUIDLength As Integer = -1

        ' These three variables are never assigned, so each read passes them as zero.
        Dim timeOut As Integer
        Dim sessionFlag As Integer
        Dim antennaSet As Integer

        Dim bLabelID(7679) As Byte
        Dim btAntports(511) As Byte   '用来放置天线端口号集合
        Dim bUID(511) As Byte

        ' Cancellation is checked only here. A stop request therefore takes effect after the
        ' current read and its 100 ms sleep. While disconnected, the loop keeps sleeping rather
        ' than exiting.
        Do While (Not worker.CancellationPending)
            If rfidReaderConnectionStatus Then
                rfidReaderCommandResult = Reader.EPC1G2_ReadLabelID(rfidReaderHandle, timeOut, sessionFlag, antennaSet, btAntports, bLabelID, nTotalLabels, nErrorCode)
                If rfidReaderCommandResult.Equals(rfidReaderCommandSuccessResult) Then
                    strHexUid = String.Empty
                    strTemp = String.Empty
                    ' Byte 0 gives the ID length in 16-bit words, and the ID bytes follow it.
                    ' Example: 6 gives 12 bytes, shown as 24 hex characters. Only this first label
                    ' in the buffer is shown, and nTotalLabels is not used.
                    nUIDLength = bLabelID(0)
                    For i As Integer = 0 To (nUIDLength * 2) - 1
                        bUID(i) = bLabelID(i + 1)
                    Next
                    For i As Integer = 0 To (nUIDLength * 2) - 1
                        strTemp = String.Format("{0:X2}", bUID(i))
                        strHexUid = strHexUid + strTemp
                    Next
                    ' The result reaches the UI only through this call, which starts the decode
                    ' chain.
                    SetReaderEncodedText(strHexUid)
                End If
            End If
            Threading.Thread.Sleep(100)
        Loop
    End Sub
    Private Sub B_RFID_Read_Start_Click(sender As Object, e As EventArgs) Handles B_RFID_Read_Start.Click
        Try
            ' The worker is started only when it is idle and the reader is connected, so repeated
            ' clicks do not start a second loop.
            If Not rfidReaderBackgroundWorker.IsBusy Then
                If rfidReaderConnectionStatus Then
                    rfidReaderBackgroundWorker.RunWorkerAsync()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub B_RFID_Read_Stop_Click(sender As Object, e As EventArgs) Handles B_RFID_Read_Stop.Click
        Try
            If rfidReaderConnectionStatus Then
                ' This only requests a stop, and the worker ends at its next loop check.
                rfidReaderBackgroundWorker.CancelAsync()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SetReaderEncodedText(ByVal value As String)
        If T_Reader_Encoded.InvokeRequired Then
            ' The worker cannot touch the control directly. Invoke runs this method again on the
            ' UI thread and blocks the worker until the text, and the TextChanged chain it fires,
            ' are done.
            T_Reader_Encoded.Invoke(New Action(Of String)(AddressOf SetReaderEncodedText), value)
        Else
            T_Reader_Encoded.Text = value
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            If rfidReaderConnectionStatus Then
                ' Writing is allowed only while the read loop is idle, so the two never use the
                ' handle at the same time.
                If Not rfidReaderBackgroundWorker.IsBusy Then
                    ' Despite its name, this holds the hex string to write, not a length.
                    Dim labelLength As String = T_RFID_Writer.Text.Trim()
                    If Not String.IsNullOrEmpty(labelLength) Then
                        Dim btWriteAddress As Byte = 0
                        Dim btWordLength As Integer
                        Dim bLabelID(511) As Byte
                        Dim nErrorCode(3) As Byte
                        Dim count As Integer
                        ' Each pair of hex digits becomes one byte. With an odd count, the last
                        ' single digit is not converted.
                        For count = 0 To labelLength.Length \ 2 - 1
                            bLabelID(count) = CByte(Convert.ToInt16(labelLength.Substring(count * 2, 2), 16))
                        Next
                        ' Four hex characters make one 16-bit word. Example: 24 characters give 12
                        ' bytes and 6 words.
                        ' A partial last word is padded with zero.
                        btWordLength = CShort((labelLength.Trim().Length + 3) \ 4)
                        ' The data is written starting at word address 0.
                        rfidReaderCommandResult = Reader.EPC1G2_WriteEPC(rfidReaderHandle, CByte(btWordLength), bLabelID, nErrorCode, btWriteAddress)
                        If rfidReaderCommandResult.Equals(rfidReaderCommandSuccessResult) Then
                            MessageBox.Show("RFID write operation has been completed.", "Status", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                        Else
                            MessageBox.Show("RFID write operation has been failed.", "Status", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
