' Prints one price tag on a label printer by building a printer command file from a layout stored
' in the database and the caller's text. Print_PRN reads the first Barcode_Template row and prunes
' old files from C:\PRN_FILES. It then writes a uniquely named .prn file that downloads, runs and
' deletes a label form, and hands that file to Cls_Raw_Printer_Helper for the printer named by
' Frm_Main.Barcode_Printer. Esc_Quote guards every caller-supplied string placed inside a quoted
' command argument. The folder is shared by all calls and is cleaned only as a side effect of
' printing.
Imports System.IO
Imports System.Data.SqlClient

Public Class Cls_Print_PRN_File
    ''' <summary>
    ''' Writes one price-tag job to a .prn file and sends that file as raw data to
    ''' Frm_Main.Barcode_Printer. The Integer 1 is returned as the string "1".
    ''' </summary>
    Public Shared Function Print_PRN(Line1 As String,
                                     Line2 As String,
                                     Line3 As String,
                                     Line4 As String,
                                     Line5 As String,
                                     Line6 As String,
                                     Barcode As String,
                                     QRCode As String) As String

        Dim SqlDb As New SqlConnection
        ' The connection string is the first appSettings entry by position, not by key, so
        ' reordering the config file changes which database is read.
        SqlDb.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        ' The query has no WHERE or ORDER BY, so when the table holds more than one row, which row
        ' comes first is left to the server.
        Dim Sql As String
        'Get Tag's Template From Barcode_Template
        Sql = " Select Tag_Width, Tag_Height, Tag_Gap, " & vbCrLf &
                          "Line1_X, Line1_Y, Line1_Size, Line2_X, Line2_Y, Line2_Size, " & vbCrLf &
                          "Line3_X, Line3_Y, Line3_Size, Line4_X, Line4_Y, Line4_Size, Line5_X, " & vbCrLf &
                          "Line5_Y, Line5_Size, Line6_X, Line6_Y, Line6_Size, Barcode_X, " & vbCrLf &
                          "                  Barcode_Y, QRCode_X, QRCode_Y" & vbCrLf &
                    "FROM     Barcode_Template"

        Dim Cmd As New SqlCommand(Sql, SqlDb)
        Dim Da As New SqlDataAdapter(Cmd)
        Dim Dt As New DataTable

        ' Open sits outside the Try, so a failed open throws before Close is reached. Once the
        ' connection is open, the Finally closes it even when the query or Fill fails.
        SqlDb.Open()
        Try
            Da.SelectCommand.ExecuteNonQuery()
            Da.Fill(Dt)
        Finally
            SqlDb.Close()
        End Try


        ' Only the first row of Barcode_Template is used. An empty table makes Rows(0) throw
        ' before any file is written.
        Dim Tag_Width_T As String = Dt.Rows(0).Item("Tag_Width").ToString
        ' Each value is pasted into the printer commands as text through ToString with no
        ' conversion. The table therefore sets the exact numbers written, and for the Size columns
        ' the font name placed inside quotes.
        Dim Tag_Height_T As String = Dt.Rows(0).Item("Tag_Height").ToString
        Dim Tag_Gap_T As String = Dt.Rows(0).Item("Tag_Gap").ToString
        Dim Line1_X_T As String = Dt.Rows(0).Item("Line1_X").ToString
        Dim Line1_Y_T As String = Dt.Rows(0).Item("Line1_Y").ToString
        Dim Line1_Size_T As String = Dt.Rows(0).Item("Line1_Size").ToString
        Dim Line2_X_T As String = Dt.Rows(0).Item("Line2_X").ToString
        Dim Line2_Y_T As String = Dt.Rows(0).Item("Line2_Y").ToString
        Dim Line2_Size_T As String = Dt.Rows(0).Item("Line2_Size").ToString
        Dim Line3_X_T As String = Dt.Rows(0).Item("Line3_X").ToString
        Dim Line3_Y_T As String = Dt.Rows(0).Item("Line3_Y").ToString
        Dim Line3_Size_T As String = Dt.Rows(0).Item("Line3_Size").ToString
        Dim Line4_X_T As String = Dt.Rows(0).Item("Line4_X").ToString
        Dim Line4_Y_T As String = Dt.Rows(0).Item("Line4_Y").ToString
        Dim Line4_Size_T As String = Dt.Rows(0).Item("Line4_Size").ToString
        Dim Line5_X_T As String = Dt.Rows(0).Item("Line5_X").ToString
        Dim Line5_Y_T As String = Dt.Rows(0).Item("Line5_Y").ToString
        Dim Line5_Size_T As String = Dt.Rows(0).Item("Line5_Size").ToString
        Dim Line6_X_T As String = Dt.Rows(0).Item("Line6_X").ToString
        Dim Line6_Y_T As String = Dt.Rows(0).Item("Line6_Y").ToString
        Dim Line6_Size_T As String = Dt.Rows(0).Item("Line6_Size").ToString
        Dim Barcode_X_T As String = Dt.Rows(0).Item("Barcode_X").ToString
        Dim Barcode_Y_T As String = Dt.Rows(0).Item("Barcode_Y").ToString
        Dim QRCode_X_T As String = Dt.Rows(0).Item("QRCode_X").ToString
        Dim QRCode_Y_T As String = Dt.Rows(0).Item("QRCode_Y").ToString

        'Create Directory If Not Exist
        Dim path As String = Now.ToString("ddMMyyyyHHmmss") & "_" & Guid.NewGuid().ToString("N")
        ' The folder is created on first use so that GetFiles and the file writer below do not
        ' fail on a machine where it is missing.
        If Directory.Exists("C:\PRN_FILES\") Then
        Else
            Directory.CreateDirectory("C:\PRN_FILES\")
        End If

        'Clear files of Prn are created a day or more than that
        Dim dirBackup As DirectoryInfo = New DirectoryInfo("C:\PRN_FILES\")
        Dim fileBackup As FileInfo() = dirBackup.GetFiles()

        ' Every file directly in the folder is checked, whatever its extension or origin, so
        ' anything else stored there is also deleted once it is old enough. Subfolders are not
        ' visited.
        For Each file As FileInfo In fileBackup
            Dim difference As TimeSpan
            Dim daysPassed As Integer
            difference = Now - file.CreationTime
            daysPassed = difference.Days
            ' TimeSpan.Days truncates, so a file must be at least 48 hours old to be deleted. A
            ' 47-hour-old file gives Days = 1 and is kept.
            If (Now - file.CreationTime).Days > 1 Then
                file.Delete()
            End If
        Next

        ' The file name is the current time as day, month, year, hour, minute and second, then an
        ' underscore and the 32 hex digits of a new Guid. Two calls in the same second therefore
        ' still get different files.
        Dim SW As StreamWriter

        ' The file opens in append mode. A name collision therefore adds this job after an earlier
        ' one in the same file.
        SW = My.Computer.FileSystem.OpenTextFileWriter("C:\PRN_FILES\" & path & ".prn", True)

        ' The label layout is downloaded to the printer as FORM_0.BAS, run once with PRINT 1,1,
        ' then removed with KILL. Each run therefore starts with the stored layout.
        SW.Write("<xpml><page quantity='0' pitch='25.4 mm'></xpml>SIZE " & Tag_Width_T & " mm, " & Tag_Height_T & " mm" & vbCrLf &
                 "GAP " & Tag_Gap_T & " mm, 0 mm" & vbCrLf &
                 "SET RIBBON OFF" & vbCrLf &
                 "DIRECTION 0,0" & vbCrLf &
                 "REFERENCE 0,0" & vbCrLf &
                 "OFFSET 0 mm" & vbCrLf &
                 "SET PEEL OFF" & vbCrLf &
                 "SET CUTTER OFF" & vbCrLf &
                 "<xpml></page></xpml><xpml><page quantity='0' pitch='25.4 mm'></xpml>DOWNLOAD " & Chr(34) & "FORM_0.BAS" & Chr(34) & vbCrLf &
                 "CODEPAGE 1252" & vbCrLf &
                 "TEXT " & Line1_X_T & "," & Line1_Y_T & "," & Chr(34) & Line1_Size_T & Chr(34) & ",180,1,1," & Chr(34) & Esc_Quote(Line1) & Chr(34) & vbCrLf &
                 "TEXT " & Line2_X_T & "," & Line2_Y_T & "," & Chr(34) & Line2_Size_T & Chr(34) & ",180,1,1," & Chr(34) & Esc_Quote(Line2) & Chr(34) & vbCrLf &
                 "TEXT " & Line3_X_T & "," & Line3_Y_T & "," & Chr(34) & Line3_Size_T & Chr(34) & ",180,1,1," & Chr(34) & Esc_Quote(Line3) & Chr(34) & vbCrLf &
                 "TEXT " & Line4_X_T & "," & Line4_Y_T & "," & Chr(34) & Line4_Size_T & Chr(34) & ",180,1,1," & Chr(34) & Esc_Quote(Line4) & Chr(34) & vbCrLf &
                 "TEXT " & Line5_X_T & "," & Line5_Y_T & "," & Chr(34) & Line5_Size_T & Chr(34) & ",180,1,1," & Chr(34) & Esc_Quote(Line5) & Chr(34) & vbCrLf &
                 "BARCODE " & Barcode_X_T & "," & Barcode_Y_T & "," & Chr(34) & "39" & Chr(34) & ",41,0,180,1,3," & Chr(34) & Esc_Quote(Barcode) & Chr(34) & vbCrLf &
                 "TEXT " & Line6_X_T & "," & Line6_Y_T & "," & Chr(34) & Line6_Size_T & Chr(34) & ",180,1,1," & Chr(34) & Esc_Quote(Line6) & Chr(34) & vbCrLf &
                 "QRCODE " & QRCode_X_T & "," & QRCode_Y_T & ",L,2,A,180,M2,S7," & Chr(34) & Esc_Quote(QRCode) & Chr(34) & vbCrLf &
                 "EOP" & vbCrLf &
                 "<xpml></page></xpml><xpml><page quantity='1' pitch='25.4 mm'></xpml>AA$=" & Chr(34) & "650.00" & Chr(34) & vbCrLf &
                 "SIZE " & Tag_Width_T & " mm, " & Tag_Height_T & " mm" & vbCrLf &
                 "GAP " & Tag_Gap_T & " mm, 0 mm" & vbCrLf &
                 "SET TEAR ON" & vbCrLf &
                 "CLS" & vbCrLf &
                 "RUN " & Chr(34) & "FORM_0.BAS" & Chr(34) & vbCrLf &
                 "PRINT 1,1" & vbCrLf &
                 "<xpml></page></xpml>KILL " & Chr(34) & "FORM_0.BAS" & Chr(34) & vbCrLf &
                 "<xpml><end/></xpml>")
        ' Closing flushes the buffered text and releases the file before the helper opens it for
        ' sending.
        SW.Close()
        ' The .prn file stays on disk after sending and is removed by a later call once it is old
        ' enough.
        Cls_Raw_Printer_Helper.SendFileToPrinter(Frm_Main.Barcode_Printer, "C:\PRN_FILES\" & path & ".prn")
        Return 1

    End Function

    ''' <summary>
    ''' Each double quote in s becomes \["], so text such as 5" wide is written as 5\["] wide and
    ''' does not end the quoted argument early. Nothing is returned as Nothing, which the
    ''' concatenation in Print_PRN treats as an empty string, giving an empty quoted argument.
    ''' </summary>
    Private Shared Function Esc_Quote(s As String) As String
        If s Is Nothing Then Return s
        Return s.Replace(Chr(34), "\[" & Chr(34) & "]")
    End Function
End Class
