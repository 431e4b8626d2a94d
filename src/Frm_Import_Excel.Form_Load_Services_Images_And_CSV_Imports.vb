' Imports spreadsheet and CSV data into the inventory tables of a SQL Server database from a
' Windows form. Load opens the shared connection from configuration and fills the warehouse list.
' The browse button sets the file path that the CSV readers parse into the DG grid, and the
' service and image buttons then walk that grid row by row, writing to the database. All database
' work goes through the shared sql, cmd, adp and con members, opening and closing con around each
' statement, so Load must run before any button handler. The two service imports differ mainly in
' whether a row is matched by external reference or by barcode.
Imports System.Configuration

Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One dialog instance serves every Browse click, so its filter and last chosen file carry over
    ''' between clicks.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog()
    Dim FolderBrowserDialog1 As New FolderBrowserDialog()
    ''' <summary>
    ''' Set to "1" for the current grid row when its path ends in ".Png", as is BMP_Flag for ".Bmp".
    ''' Button17_Click resets both to "0" before each row, so a value never carries over to the next
    ''' image.
    ''' </summary>
    Dim Png_Flag As Object = "0"
    Dim BMP_Flag As Object = "0"
    Dim Certificate_Flag As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Adds one service line per grid row, matching the row to inventory by External_Ref_Number.
    ''' Each row needs External_Ref_Number, Service_Type and Service_Amount columns, and a missing
    ''' column throws before the Try and stops the whole import. Rows with no inventory match are
    ''' passed over silently, and the form closes with a success message whatever was skipped.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim I As Integer = 0
        ' Stops one short of Rows.Count, so the grid's last row is never read; with the grid's
        ' add-row enabled, that is the blank new-entry row.
        Do While I < DG.Rows.Count - 1
            Dim EXTERNAL_REF_NUMBER As String = DG.Item("External_Ref_Number", I).Value.ToString
            Dim SERVICE_TYPE As String = DG.Item("Service_Type", I).Value.ToString
            Dim SERVICE_AMOUNT As String = DG.Item("Service_Amount", I).Value.ToString


            sql = "Select ID,Inv_ST_MID,Barcode,Description from Inventory where
                     External_Ref_Number= @External_Ref_Number 
            and delete_Flag='0'
            "
            ' The warehouse filter is appended only when a warehouse is chosen. The @Warehouse
            ' parameter below is bound either way, and SQL Server ignores a parameter the text
            ' does not use.
            If CB_Warehouse.Text <> "" Then
                sql &= "  and Warehouse=@Warehouse  "
            End If


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = DG.Item("External_Ref_Number", I).Value.ToString
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' Only the first matching row is used; if several inventory items share the reference,
            ' the rest get no service line.
            If dt.Rows.Count > 0 Then
                Try
                    Inventory_ID = dt.Rows(0).Item("ID").ToString
                    Dim Inv_ST_MID As String = dt.Rows(0).Item("Inv_ST_MID").ToString
                    Dim Item_Barcode As String = dt.Rows(0).Item("Barcode").ToString
                    Description = dt.Rows(0).Item("Description").ToString

                    ' An Inv_ST_MID of "0" means the item has no stone header yet. A blank
                    ' Inventory_Stone_main row is inserted, its new identity is read back with
                    ' SCOPE_IDENTITY, and that ID is written onto the inventory row, so later
                    ' imports for the same item reuse it instead of creating another.
                    If Inv_ST_MID = "0" Then
                        '---Add New Stone To Inventory Stones Main Table----------------
                        sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        con.Open()
                        ' SCOPE_IDENTITY returns a numeric value that is converted into the string
                        ' (for example, 57 becomes "57"), and it is then bound as text.
                        Inv_ST_MID = cmd.ExecuteScalar
                        con.Close()
                        sql = "Update Inventory set  Inv_ST_MID=@Inv_ST_MID where id =@ID "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    Else

                        ' When the box is ticked, items that already have a stone header are
                        ' skipped. The GoTo leaves the Try with the connection already closed and
                        ' lands on the counter increment.
                        If CB_SKIP_EXISTING_STONES.Checked = True Then GoTo Jump1
                    End If

                    ' Cost and selling are both set to the imported amount, and the stone-specific
                    ' fields are fixed at "0", so the line records a flat service charge.
                    sql = " Insert into  Inventory_Service_Details (Inv_ST_MID, Entry_Date, Modified_By,
 Barcode, Description,
 Service_Type,S_ID,Stones,Price_Per_Stone,Total_Cost,Total_Selling,Notes, Delete_Flag,Add_Cost_Supplier )
                    Values (@Inv_ST_MID, @Entry_Date, @Modified_By,
 @Barcode, @Description,
 @Service_Type,@S_ID,@Stones,@Price_Per_Stone,@Total_Cost,@Total_Selling,@Notes, @Delete_Flag,@Add_Cost_Supplier )
    
                "
                    con.Open()
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
                    ' The entry date is stored as the current date-time rendered by CStr, so its
                    ' text follows the machine's regional date format.
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Item_Barcode
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = SERVICE_TYPE
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Price_Per_Stone", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = SERVICE_AMOUNT
                    cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = SERVICE_AMOUNT
                    cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
                    cmd.ExecuteNonQuery()
                    con.Close()


                Catch ex As Exception
                    ' Any failure on the row closes the connection and moves on to the next row.
                    ' The error itself is dropped, so a partly done row, such as a header created
                    ' with no service line, is not reported.
                    con.Close()
                End Try

            End If
Jump1:
            I = I + 1
        Loop

        Cls_Other_Functions.LocalizedMsgBox("Import Done Successfully")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same flow as Button23_Click, but it matches inventory by Barcode, and the service line takes
    ''' its barcode from the grid cell rather than from the inventory row.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click

        Dim I As Integer = 0
        Do While I < DG.Rows.Count - 1
            Dim Item_Barcode As String = DG.Item("Barcode", I).Value.ToString
            Dim SERVICE_TYPE As String = DG.Item("Service_Type", I).Value.ToString
            Dim SERVICE_AMOUNT As String = DG.Item("Service_Amount", I).Value.ToString


            sql = "Select ID,Inv_ST_MID,Barcode,Description from Inventory where
                     Barcode= @Barcode 
            and delete_Flag='0'
            "
            If CB_Warehouse.Text <> "" Then
                sql &= "  and Warehouse=@Warehouse  "
            End If


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item("Barcode", I).Value.ToString
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            If dt.Rows.Count > 0 Then
                Try
                    Inventory_ID = dt.Rows(0).Item("ID").ToString

                    Dim Inv_ST_MID As String = dt.Rows(0).Item("Inv_ST_MID").ToString
                    Description = dt.Rows(0).Item("Description").ToString
                    If Inv_ST_MID = "0" Then
                        '---Add New Stone To Inventory Stones Main Table----------------
                        sql = "Insert into Inventory_Stone_main (Dummy) values('')  ; SELECT SCOPE_IDENTITY()"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        con.Open()
                        Inv_ST_MID = cmd.ExecuteScalar
                        con.Close()
                        sql = "Update Inventory set  Inv_ST_MID=@Inv_ST_MID where id =@ID "
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    Else

                        ' As in the reference-based import, ticking the skip box leaves out items
                        ' that already have a stone header.
                        If CB_SKIP_EXISTING_STONES.Checked = True Then GoTo Jump1
                    End If

                    sql = " Insert into  Inventory_Service_Details (Inv_ST_MID, Entry_Date, Modified_By,
 Barcode, Description,
 Service_Type,S_ID,Stones,Price_Per_Stone,Total_Cost,Total_Selling,Notes, Delete_Flag,Add_Cost_Supplier )
                    Values (@Inv_ST_MID, @Entry_Date, @Modified_By,
 @Barcode, @Description,
 @Service_Type,@S_ID,@Stones,@Price_Per_Stone,@Total_Cost,@Total_Selling,@Notes, @Delete_Flag,@Add_Cost_Supplier )
    
                "
                    con.Open()
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Item_Barcode
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                    cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = SERVICE_TYPE
                    cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Price_Per_Stone", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = SERVICE_AMOUNT
                    cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = SERVICE_AMOUNT
                    cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Add_Cost_Supplier", SqlDbType.NVarChar).Value = "0"
                    cmd.ExecuteNonQuery()
                    con.Close()


                Catch ex As Exception
                    con.Close()
                End Try

            End If
Jump1:
            I = I + 1
        Loop

        Cls_Other_Functions.LocalizedMsgBox("Import Done Successfully")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Inserts, for each barcode prefix, a new Inventory row carrying that prefix and the highest
    ''' number found after it. Example: "AB123C" has its first digit at position 3, giving prefix
    ''' "AB". The text from there, "123C" plus an appended "X", has its first non-digit at position
    ''' 4, so the first 3 characters, "123", become 123. Barcodes "AB45" and "AB123C" together yield
    ''' one row: AB / 123.
    ''' </summary>
    Private Sub B_Update_Max_Sequence_Click(sender As Object, e As EventArgs) Handles B_Update_Max_Sequence.Click

        ' The appended 'X' guarantees the non-digit search always matches, so a barcode ending in
        ' digits, such as "AB45", still yields "45". The WHERE clause drops barcodes with no
        ' digit, for which the prefix length would be -1. TRY_CAST turns a run too long for INT
        ' into NULL, which MAX ignores.
        sql = " INSERT INTO Inventory (Prefix, Ref_Number)
SELECT 
    LEFT(barcode, PATINDEX('%[0-9]%', barcode) - 1) AS Prefix,
    MAX(TRY_CAST(
        LEFT(
            SUBSTRING(barcode, PATINDEX('%[0-9]%', barcode), LEN(barcode)), 
            PATINDEX('%[^0-9]%', SUBSTRING(barcode, PATINDEX('%[0-9]%', barcode), LEN(barcode)) + 'X') - 1
        ) AS INT
    )) AS MaxSequence
FROM inventory
WHERE PATINDEX('%[0-9]%', barcode) > 0  -- Ensures there's a numeric part
GROUP BY LEFT(barcode, PATINDEX('%[0-9]%', barcode) - 1);"
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Sequence Updated Successfully")
    End Sub
    ''' <summary>
    ''' Stores one image per grid row, with column 0 as the barcode and column 1 as the file path.
    ''' An image is written only when images are kept in the database (Images_Location "DB") and the
    ''' file loaded; rows with an empty path or an unreadable file are passed over.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click

        Dim I As Integer = 0
        Do While I < DG.Rows.Count - 1

            Dim Barcode As String = DG.Item(0, I).Value.ToString
            Dim Image_Path As String = DG.Item(1, I).Value.ToString
            If Image_Path <> "" Then
                Dim path As String = Image_Path

                Try
                    ' The picture box holds the loaded image. From the second row on, a file that
                    ' cannot be read leaves it empty, because the previous row's image is cleared
                    ' at the end of each row.
                    PB_Gallery1.BackgroundImage = System.Drawing.Image.FromFile(path)
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

                Catch : End Try

                Png_Flag = "0"
                BMP_Flag = "0"
                ' The extension test is case-sensitive. "photo.Png" saves as PNG, but "photo.png"
                ' or "photo.PNG" falls through to JPEG, as does any other extension.
                If Image_Path.EndsWith(".Png") Then
                    Png_Flag = "1"
                Else : If Image_Path.EndsWith(".Bmp") Then
                        BMP_Flag = "1"
                    End If
                End If

                If Frm_Main.Images_Location = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then
                    ' The checkbox chooses between Stones_Inventory and Inventory. Both are
                    ' matched on Barcode, so every row sharing that barcode gets the image.
                    If CB_Gems_Inventory.Checked = True Then
                        sql = " Update Stones_Inventory set
                            Image_DB=@Image_DB
                            Where Barcode=@Barcode  "
                    Else
                        sql = " Update Inventory set
                            Image_DB=@Image_DB
                            Where Barcode=@Barcode  "
                    End If

                    ' With the box ticked, rows that already hold an image are left untouched, so
                    ' only empty Image_DB cells are filled.
                    If CB_Skip_Already_Existing_Images.Checked = True Then
                        sql = sql & " and Image_DB is null "
                    End If

                    Dim ms As New IO.MemoryStream()
                    Dim B As Bitmap
                    Dim newImage As Image
                    ' A Bitmap copy is made so resizing works on a separate object from the image
                    ' the picture box holds.
                    B = New Bitmap(PB_Gallery1.BackgroundImage)

                    ' Only apply compression if Compress_Images is specifically set to "1"
                    If Frm_Main.Compress_Images <> "1" Then
                        newImage = ResizeAndPadImage(B, 1)  ' Save the original image with padding applied
                    Else
                        newImage = ResizeAndPadImageWithCompression(B, 1, 500)  ' Full compression and padding to 500x500
                    End If


                    ' The stored bytes use PNG or BMP only when the path flagged them; otherwise
                    ' they are JPEG.
                    If Png_Flag = "1" Then
                        newImage.Save(ms, Imaging.ImageFormat.Png)
                    ElseIf BMP_Flag = "1" Then
                        newImage.Save(ms, Imaging.ImageFormat.Bmp)
                    Else
                        newImage.Save(ms, Imaging.ImageFormat.Jpeg)
                    End If

                    con.Open()
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
                    cmd.ExecuteNonQuery()
                    con.Close()
                    ' The stream, resized image and bitmap are released after each row so a long
                    ' file list does not accumulate bitmaps in memory.
                    ms.Flush()
                    ms.Dispose()
                    newImage.Dispose()
                    B.Dispose()


                    FlushMemory()

                End If
            End If
            ' The loaded image is detached before disposal so the picture box never paints a
            ' disposed image, and the next row starts with an empty box.
            Dim Loaded_Image As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Nothing
            If Loaded_Image IsNot Nothing Then Loaded_Image.Dispose()
            I = I + 1
        Loop
        Cls_Other_Functions.LocalizedMsgBox("Image Updated successfully")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads a two-column CSV from the path in T_Directory into DG, in the two-column layout
    ''' Button17_Click reads. The first line becomes the column names. Each later line is split on
    ''' every comma with no quote handling, so a field containing a comma is split in two, and a
    ''' line with fewer than two fields throws. Fields beyond the second are dropped.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim Result As String = ""
        Dim csPath = T_Directory.Text
        Dim reader As New System.IO.StreamReader(csPath)

        Dim CSVdt As New DataTable
        Dim CsvRows As String()

        CsvRows = reader.ReadLine().Split(",")

        '---Add Column names----------
        CSVdt.Columns.AddRange(New DataColumn() {
                                                    New DataColumn(CsvRows(0)),
                                                    New DataColumn(CsvRows(1))})

        ' EndOfStream is checked before each read, so a file holding only the header gives an
        ' empty grid with named columns.
        While reader.EndOfStream = False

            Dim dr As DataRow
            CsvRows = reader.ReadLine().Split(",")
            dr = CSVdt.NewRow()
            dr.ItemArray = New Object() {CsvRows(0), CsvRows(1)}
            CSVdt.Rows.Add(dr)
        End While
        reader.Close()
        DG.DataSource = CSVdt
    End Sub
    ''' <summary>
    ''' Sets up the form. Because it creates con from the first appSettings entry, every database
    ''' button depends on this running first.
    ''' </summary>
    Private Sub Frm_Import_Excel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' The discrepancy report button shows unless Reports is exactly "Off".
        If Frm_Main.Reports = "Off" Then
            B_REPORT_DICREPANCIES_RAPNET.Visible = False
        Else
            B_REPORT_DICREPANCIES_RAPNET.Visible = True

        End If
        ' Migration buttons appear only for the user name "Support", compared case-sensitively.
        If Frm_Login.T_USER.Text = "Support" Then
            B_Migration_Import.Visible = True
            B_Migration_Save.Visible = True

        Else
            B_Migration_Import.Visible = False
            B_Migration_Save.Visible = False
        End If
        '--------------Loading Warehoue------------------
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The list is rebuilt from Setup_warehouses rows whose Delete_Flag is '0', sorted by name.
        CB_Warehouse.Items.Clear()
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb)
        con.Close()

        ' The rows pass through DG_TEMP rather than being read from the table directly, and the
        ' loop reads its first column.
        DG_TEMP.DataSource = tb
        Try
            Dim I As Integer = 0
            Do

                CB_Warehouse.Items.Add(DG_TEMP.Item(0, I).Value.ToString)

                I = I + 1
            Loop Until I = DG_TEMP.Rows.Count - 1
        Catch : End Try
        '--------------------------------------------------------
    End Sub
    Private Sub B_REPORT_DICREPANCIES_RAPNET_Click(sender As Object, e As EventArgs) Handles B_REPORT_DICREPANCIES_RAPNET.Click
        Frm_Reports_Gems_Discrepancies_Rappaport.Show()
    End Sub
    ''' <summary>
    ''' Returns a value from Min up to but not including Max; for example, GetRandom(1, 10) gives 1
    ''' to 9. Equal bounds return Min, and Min greater than Max throws ArgumentOutOfRangeException.
    ''' A new Random is created on every call.
    ''' </summary>
    Public Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        Dim Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function
    ''' <summary>
    ''' The filter accepts any file. T_Directory receives the full path that the CSV imports open,
    ''' and T_File_Name receives just the file name and extension.
    ''' </summary>
    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        T_Directory.Text = OpenFileDialog1.FileName
        T_File_Name.Text = OpenFileDialog1.SafeFileName
    End Sub
    ''' <summary>
    ''' A supplier must be selected first; with S_ID empty, the diamond import is not started.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If S_ID = "" Then
            LocalizedMsgBox("Supplier Is mandatory")
            Exit Sub
        Else
            Import_Diamond_CSV()
        End If
    End Sub
    ''' <summary>
    ''' Loads a 14-column CSV into DG, then checks the third column against active categories in
    ''' Setup_category. Each line must have at least 14 comma-separated fields or the read throws,
    ''' and extra fields are dropped.
    ''' </summary>
    Sub Import_Gold_CSV() Handles Button13.Click
        Dim Result As String = ""
        Dim csPath = T_Directory.Text
        Dim reader As New System.IO.StreamReader(csPath)

        Dim CSVdt As New DataTable
        Dim CsvRows As String()

        CsvRows = reader.ReadLine().Split(",")

        '---Add Column names----------
        CSVdt.Columns.AddRange(New DataColumn() {
                                                    New DataColumn(CsvRows(0)),
                                                    New DataColumn(CsvRows(1)),
                                                    New DataColumn(CsvRows(2)),
                                                    New DataColumn(CsvRows(3)),
                                                    New DataColumn(CsvRows(4)),
                                                    New DataColumn(CsvRows(5)),
                                                    New DataColumn(CsvRows(6)),
                                                    New DataColumn(CsvRows(7)),
                                                    New DataColumn(CsvRows(8)),
                                                    New DataColumn(CsvRows(9)),
                                                    New DataColumn(CsvRows(10)),
                                                    New DataColumn(CsvRows(11)),
                                                    New DataColumn(CsvRows(12)),
                                                    New DataColumn(CsvRows(13))})

        While reader.EndOfStream = False

            Dim dr As DataRow
            CsvRows = reader.ReadLine().Split(",")
            dr = CSVdt.NewRow()
            dr.ItemArray = New Object() {CsvRows(0), CsvRows(1), CsvRows(2), CsvRows(3), CsvRows(4), CsvRows(5),
                CsvRows(6), CsvRows(7), CsvRows(8), CsvRows(9), CsvRows(10), CsvRows(11), CsvRows(12), CsvRows(13)}
            CSVdt.Rows.Add(dr)
        End While
        reader.Close()
        DG.DataSource = CSVdt
        '----------------Validate Categories
        Dim I As Integer = 0
        Dim Category As String = ""
        Dim FLag As Object

        con.Open()
' The count is tested before each check, so a file with no data rows checks nothing. The connection
' stays open across all rows and is closed after the last.
        Do Until I = CSVdt.Rows.Count
        ' Counts active categories equal to the row's third field; a count of 0 marks that
        ' category as missing.
        sql = "Select Count(*) From Setup_category where category = @Category and delete_flag ='0'  "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", CSVdt.Rows(I).ItemArray(2))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tb As New DataTable
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tb)


        FLag = tb.Rows(0).ItemArray(0)
        If FLag = 0 Then
            ' Missing names build a list with a line break before each one, and duplicates are
            ' kept. For example, "Ring" missing on two rows gives vbCrLf & "Ring" & vbCrLf &
            ' "Ring".
            Category = Category + vbCrLf + CSVdt.Rows(I).ItemArray(2)

        End If

        I = I + 1

        Loop
        con.Close()


        ' When any category is missing, the list is shown in B_Save_Stone_Details_Barcode's text
        ' and the grid is unbound, so no rows of the file remain in DG.
        If Category <> "" Then
            TopMost = False
            LocalizedMsgBox("Check the missing Categories")
            B_Save_Stone_Details_Barcode.Text = Category
            DG.DataSource = Nothing
        Else

        End If
    End Sub

    ''' <summary>
    ''' Loads a nine-column CSV into DG with the same parsing rules as the other readers; unlike the
    ''' gold import, it performs no database checks.
    ''' </summary>
    Sub Import_Other_Stock_CSV() Handles Button18.Click
        Dim Result As String = ""
        Dim csPath = T_Directory.Text
        Dim reader As New System.IO.StreamReader(csPath)

        Dim CSVdt As New DataTable
        Dim CsvRows As String()

        CsvRows = reader.ReadLine().Split(",")

        '---Add Column names----------
        CSVdt.Columns.AddRange(New DataColumn() {
                                                    New DataColumn(CsvRows(0)),
                                                    New DataColumn(CsvRows(1)),
                                                    New DataColumn(CsvRows(2)),
                                                    New DataColumn(CsvRows(3)),
                                                    New DataColumn(CsvRows(4)),
                                                    New DataColumn(CsvRows(5)),
                                                    New DataColumn(CsvRows(6)),
                                                    New DataColumn(CsvRows(7)),
                                                    New DataColumn(CsvRows(8))
                                                })

        While reader.EndOfStream = False

            Dim dr As DataRow
            CsvRows = reader.ReadLine().Split(",")
            dr = CSVdt.NewRow()
            dr.ItemArray = New Object() {CsvRows(0), CsvRows(1), CsvRows(2), CsvRows(3), CsvRows(4), CsvRows(5),
                                         CsvRows(6), CsvRows(7), CsvRows(8)}
            CSVdt.Rows.Add(dr)
        End While
        reader.Close()
        DG.DataSource = CSVdt
    End Sub


End Class
