' Builds the rows of a printable data sheet for the item shown on the form, then opens a print
' form for it. Create_Item_Details_Sheet first looks up the newest gold import reference for the
' barcode. It then reads the item's stone lines, service lines and, if enabled, gold lines as one
' union, and clears the staging table Z_Item_Details_Sheet for the current warehouse. Next it
' inserts one row per detail line, or a single row with blank detail fields when there are none.
' Each row repeats the item-level values from the form's controls, plus two gallery images and a
' QR code of the external URL as JPEG bytes. The shared connection con is opened and closed around
' each statement, and a setting on Frm_Main picks the print form.
Imports System.Data.SqlClient
Imports System.IO
Imports QRCoder

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads form controls, the selected DG row and the fields Inv_ST_MID and Equivalent_18K. DG
    ''' must have a selected row, because DG.SelectedRows(0) is read for every insert and raises an
    ''' exception when nothing is selected. The sql, cmd, adp and con fields are reused by each
    ''' statement in turn, so each statement is built and run before the next one replaces them.
    ''' </summary>
    Sub Create_Item_Details_Sheet()

        ' Stays empty when the audit log holds no matching import, and that empty value is what
        ' gets stored as Gold_Import_Reference.
        Dim G_Import_Ref As String = ""

        ' Matches audit rows by stripping the fixed prefix 'Import To barcode ' from Remarks and
        ' comparing the rest with the barcode. For example, Remarks 'Import To barcode A100'
        ' matches barcode A100. Sorting by ID descending puts the newest match first.
        sql = " SELECT Barcode
FROM     Inventory_Audit_Log
WHERE  (Source = 'Inventory Import to Diamond PO') AND (REPLACE(Remarks, 'Import To barcode ', '') = @Barcode)
 Order by ID Desc
        "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Ref As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Ref)
        con.Close()

        If tbl_Ref.Rows.Count > 0 Then
            ' Only the first row, the newest by ID, is kept.
            G_Import_Ref = tbl_Ref.Rows(0).ItemArray(0)
        End If


        ' Every part of the union returns ten columns in the same order, because the inserts below
        ' read columns 2 to 9 by position: 0 carat or weight, 1 imported barcode, 2 specs, 3
        ' description or service type, 4 count, 5 unit value, 6 total cost, 7 certificate or
        ' notes, 8 selling carat or fixed labor, 9 total selling. Only Carat and Import_Barcode
        ' get names from the first select, which is why just those two are read by name. Stones
        ' with Import_Flag '1' take the newest Stones_Inventory description for their import
        ' barcode; others show 'Gems'. An empty Stones count becomes '0'.
        sql = " SELECT Carat, Import_Barcode,Stone_Type + ' '+ Cut + ' ' + Clarity +' ' + Color + ' ' + Dimensions,
(Case Import_Flag  When '1' then (select top(1) Description from Stones_Inventory where BArcode=Inventory_Stone_Details.Import_Barcode Order by ID desc) else 'Gems' End ) 
,case Stones when '' then '0' else Stones End,Purchase_Carat, Total_Cost, Certificate_Number,Selling_Carat,Total_Selling              
FROM     Inventory_Stone_Details Where Delete_Flag='0' and Inv_ST_MID =@Inv_ST_MID 
Union All Select '0','','',Service_Type, Stones, Price_Per_Stone, Total_Cost, Notes,Total_Selling,Total_Selling
from Inventory_Service_Details ID, Suppliers S 
Where S.ID=ID.S_ID and ID.delete_Flag='0' and  Inv_ST_MID =@Inv_ST_MID  and service_type IS NOT NULL "


        ' Gold lines come from the same service table but with service_type NULL, so with the IS
        ' NOT NULL filter above, a service detail row falls into at most one part. They are
        ' appended only when this setting is "1", and they must keep the ten-column shape.
        If Frm_Main.Show_Gold_Details_Data_Sheet = "1" Then
            sql = sql & "  Union All Select Weight, Imported_Barcode, Stock_Type, 'Gold', '0', Labor_Gram, Total_Cost, Notes,Labor_Fixed,Total_Selling
From Inventory_Service_Details ID, Suppliers S 
Where S.ID = ID.S_ID And ID.delete_Flag ='0' and  Inv_ST_MID =@Inv_ST_MID AND service_type IS NULL   "
        End If

        cmd = New SqlCommand(sql, con)
        ' If passes "" when Inv_ST_MID is Nothing, so the parameter always carries a value.
        cmd.Parameters.AddWithValue("@Inv_ST_MID", If(Inv_ST_MID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Stones As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Stones)
        con.Close()


        ' Clears earlier staging rows for this warehouse so the sheet holds only this run's rows;
        ' a second run for the same warehouse replaces the rows of the first.
        sql = "Delete  Z_Item_Details_Sheet where warehouse =@Warehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim I_Counter As Integer = 0

        ' A Do ... Loop Until body runs before its test, so this check is what keeps the loop from
        ' reading row 0 of an empty table. With no rows, the Else branch inserts a single row
        ' instead.
        If tbl_Stones.Rows.Count > 0 Then

            Do
                ' Each pass inserts one staging row that combines the item-level values with the
                ' detail line at I_Counter. Three stone lines give three rows with identical item,
                ' image and QR values.
                sql = " Insert into  Z_Item_Details_Sheet
    (T_Total_Cost_before_Margin ,T_Total_Cost_Margin_Increase , G_Tagged_Weight,QTY,Appraisal_Remarks,QR_Code,Image_DB,Image_DB2,Barcode, Description, Category, Collection, Color, Size, Entry_Date, Warehouse,
    Appraisal_Details, Remarks, External_Reference, External_URL, 
    Gold_Import_Reference, Gross_Weight, Weight,Stock_Type, Loss, Cost_Gold, Overall_Cost, 
                  Total_Cost, Margin_Profit, Total_Selling, WS_Total_Cost,
    WS_Total_Selling, Total_Carat, Carat, Stone_Imported_Barcode, Stones_Specs, 
    Service_Type, Service_Unit_Cost, Service_Qty, Service_Cost, Service_Notes,
            Service_Selling_Carat,Service_Selling_Price,Gold995,OverallSelling)
Values 
(@T_Total_Cost_before_Margin ,@T_Total_Cost_Margin_Increase , @G_Tagged_Weight,@QTY,@Appraisal_Remarks,@QR_Code,@Image_DB,@Image_DB2,@Barcode, @Description, @Category, @Collection, @Color, @Size, @Entry_Date, @Warehouse,
@Appraisal_Details, @Remarks, @External_Reference, @External_URL, 
@Gold_Import_Reference, @Gross_Weight, @Weight,@Stock_Type, @Loss, @Cost_Gold, @Overall_Cost, 
                  @Total_Cost, @Margin_Profit, @Total_Selling, @WS_Total_Cost,
@WS_Total_Selling, @Total_Carat, @Carat, @Stone_Imported_Barcode, @Stones_Specs, 
@Service_Type, @Service_Unit_Cost, @Service_Qty, @Service_Cost, 
        @Service_Notes,@Service_Selling_Carat,@Service_Selling_Price,@Gold995,@OverallSelling)

"


                ' The images are rebuilt on every pass, so each row stores its own copy of the
                ' same bytes.
                Dim ms As New MemoryStream()
                Try
                    ' When PB_Gallery1 has no background image or resizing fails, the Catch writes
                    ' a white 100 by 100 JPEG instead, so @Image_DB always gets bytes.
                    Dim bm As New Bitmap(PB_Gallery1.BackgroundImage)
                    Dim ThumbnailImage As Image
                    ' "1" after trimming takes the compressing variant; any other value takes the
                    ' plain resize.
                    If Frm_Main.Compress_Images.Trim <> "1" Then
                        ThumbnailImage = Cls_Other_Functions.ResizeAndPadImage(bm, 1.0)
                    Else
                        ThumbnailImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(bm, 1.0, 500)
                    End If
                    ThumbnailImage.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
                    ThumbnailImage.Dispose()
                    bm.Dispose()
                Catch
                    ' Save an empty image if the picture can't be processed
                    Dim emptyImage As New Bitmap(100, 100)
                    Using g As Graphics = Graphics.FromImage(emptyImage)
                        g.Clear(Color.White)
                    End Using
                    emptyImage.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
                    emptyImage.Dispose()
                End Try

                Dim ms2 As New MemoryStream()
                Try
                    ' Same steps as the first image, but from PB_Gallery2 into ms2.
                    Dim bm As New Bitmap(PB_Gallery2.BackgroundImage)
                    Dim ThumbnailImage As Image
                    If Frm_Main.Compress_Images.Trim <> "1" Then
                        ThumbnailImage = Cls_Other_Functions.ResizeAndPadImage(bm, 1.0)
                    Else
                        ThumbnailImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(bm, 1.0, 500)
                    End If
                    ThumbnailImage.Save(ms2, Drawing.Imaging.ImageFormat.Jpeg)
                    ThumbnailImage.Dispose()
                    bm.Dispose()
                Catch
                    ' Save an empty image if the picture can't be processed
                    Dim emptyImage As New Bitmap(100, 100)
                    Using g As Graphics = Graphics.FromImage(emptyImage)
                        g.Clear(Color.White)
                    End Using
                    emptyImage.Save(ms2, Drawing.Imaging.ImageFormat.Jpeg)
                    emptyImage.Dispose()
                End Try

                Dim ms3 As New MemoryStream()
                Try
                    ' Generate the QR code
                    Dim qrGenerator As New QRCodeGenerator()
                    ' The QR encodes the external URL text at QRCoder's Q error-correction level,
                    ' and GetGraphic(20) draws 20 pixels per module. A failure falls back to the
                    ' same white placeholder.
                    Dim qrCodeData As QRCodeData = qrGenerator.CreateQrCode(T_External_URL.Text, Global.QRCoder.QRCodeGenerator.ECCLevel.Q)
                    Dim qrCode As New QRCode(qrCodeData)
                    Dim qrCodeImage As Bitmap = qrCode.GetGraphic(20)
                    qrCodeImage.Save(ms3, Drawing.Imaging.ImageFormat.Jpeg)
                    qrCodeImage.Dispose()
                Catch
                    ' Save an empty image if the QR code can't be generated
                    Dim emptyImage As New Bitmap(100, 100)
                    Using g As Graphics = Graphics.FromImage(emptyImage)
                        g.Clear(Color.White)
                    End Using
                    emptyImage.Save(ms3, Drawing.Imaging.ImageFormat.Jpeg)
                    emptyImage.Dispose()
                End Try

                ' Parameters are matched by name, so their order need not follow the column list,
                ' but every placeholder in the statement needs a parameter or the insert fails.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
                cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms2.ToArray()
                cmd.Parameters.Add("@QR_Code", SqlDbType.Image).Value = ms3.ToArray()
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
                cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = T_QTY.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
                ' Category, Size and Entry_Date come from the selected grid row, not from edit
                ' controls, so they reflect the row as loaded in DG.
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG.Item("Category", DG.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_COLOR.Text
                cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = DG.Item("G_Size", DG.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DG.Item("Entry_Date", DG.SelectedRows(0).Index).Value.ToString
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
                cmd.Parameters.Add("@External_Reference", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
                cmd.Parameters.Add("@External_URL", SqlDbType.NVarChar).Value = T_External_URL.Text
                cmd.Parameters.Add("@Gold_Import_Reference", SqlDbType.NVarChar).Value = G_Import_Ref
                cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = T_Appraisal_Remarks.Text
                ' Only the second tagged weight is tested. When it is filled, both boxes must hold
                ' numbers or CDbl throws; for example, 5.123 and 2.1 give 7.223, rounded to 7.22.
                ' When it is empty, the first box's text is passed unchanged, even if that text is
                ' empty.
                If T_Tagged_Weight_Gold2.Text <> "" Then
                    cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Tagged_Weight_Gold.Text) + CDbl(T_Tagged_Weight_Gold2.Text), 2)
                Else
                    cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
                End If
                ' Writes "0" back into the text box, so the form shows 0 afterwards and the CDbl
                ' below gets a number.
                If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
                If T_Weight_Gold2.Text <> "" Then
                    cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold2.Text), 2)
                Else
                    cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
                End If

                cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss.Text

                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
                ' An empty raw material cost is stored as "0".
                If T_Cost_Raw_Material.Text = "" Then
                    cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = "0"
                Else
                    cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = T_Cost_Raw_Material.Text
                End If
                cmd.Parameters.Add("@Overall_Cost", SqlDbType.NVarChar).Value = T_P_Overall_Cost.Text
                cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
                cmd.Parameters.Add("@Margin_Profit", SqlDbType.NVarChar).Value = T_P_Margin_Profit.Text
                cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price.Text
                ' Wholesale cost reuses the same total cost box as Total_Cost; only the selling
                ' side has its own wholesale box.
                cmd.Parameters.Add("@WS_Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
                cmd.Parameters.Add("@WS_Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price_WS.Text
                cmd.Parameters.Add("@Total_Carat", SqlDbType.NVarChar).Value = T_MD_Carat.Text
                ' Detail values come from the union row at I_Counter. Service_Qty takes column 4
                ' and Service_Unit_Cost takes column 5.
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).Item("Carat")
                cmd.Parameters.Add("@Stone_Imported_Barcode", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).Item("Import_Barcode")
                cmd.Parameters.Add("@Stones_Specs", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(2)
                cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(3)
                cmd.Parameters.Add("@Service_Unit_Cost", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(5)
                cmd.Parameters.Add("@Service_Qty", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(4)
                cmd.Parameters.Add("@Service_Cost", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(6)
                cmd.Parameters.Add("@Service_Notes", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(7)
                cmd.Parameters.Add("@Service_Selling_Carat", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(8)
                cmd.Parameters.Add("@Service_Selling_Price", SqlDbType.NVarChar).Value = tbl_Stones.Rows(I_Counter).ItemArray(9)

                cmd.Parameters.Add("@T_Total_Cost_before_Margin", SqlDbType.NVarChar).Value = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                cmd.Parameters.Add("@T_Total_Cost_Margin_Increase", SqlDbType.NVarChar).Value = T_COST_MARGING_PERCENTAGE_INCREASE.Text
                cmd.Parameters.Add("@G_Tagged_Weight", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
                ' The "0" default is written back into Equivalent_18K and stays there after this
                ' method returns.
                If Equivalent_18K = "" Then
                    Equivalent_18K = "0"
                End If
                ' The string is converted to a number implicitly; for example, "10" gives 10 * 750
                ' / 995, about 7.54. Non-numeric text raises an exception before the insert runs.
                cmd.Parameters.Add("@Gold995", SqlDbType.NVarChar).Value = Equivalent_18K * 750 / 995
                cmd.Parameters.Add("@OverallSelling", SqlDbType.NVarChar).Value = T_P_Overall_Selling.Text

                con.Open()
                ' Finally closes the shared connection even when the insert fails, so a later Open
                ' does not find it still open. The exception still propagates and ends the loop.
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try

                ' The loop ends when I_Counter reaches the row count, giving one insert per detail
                ' row.
                I_Counter = I_Counter + 1
            Loop Until I_Counter = tbl_Stones.Rows.Count

        Else

            ' This statement has no T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase,
            ' G_Tagged_Weight or Appraisal_Remarks columns, so on this path those columns get
            ' whatever the table itself supplies.
            sql = " Insert into  Z_Item_Details_Sheet
    (QTY,QR_Code,Image_DB,Image_DB2,Barcode, Description, Category, Collection, Color, Size, Entry_Date, Warehouse,
    Appraisal_Details, Remarks, External_Reference, External_URL, 
    Gold_Import_Reference, Gross_Weight, Weight,Stock_Type, Loss, Cost_Gold, Overall_Cost, 
                  Total_Cost, Margin_Profit, Total_Selling, WS_Total_Cost,
    WS_Total_Selling, Total_Carat, Carat, Stone_Imported_Barcode, Stones_Specs, 
    Service_Type, Service_Unit_Cost, Service_Qty, Service_Cost, Service_Notes,Service_Selling_Carat,
Service_Selling_Price,Gold995,OverallSelling)
Values 
(@QTY,@QR_Code,@Image_DB,@Image_DB2,@Barcode, @Description, @Category, @Collection, @Color, @Size, @Entry_Date, @Warehouse,
@Appraisal_Details, @Remarks, @External_Reference, @External_URL, 
@Gold_Import_Reference, @Gross_Weight, @Weight,@Stock_Type, @Loss, @Cost_Gold, @Overall_Cost, 
                  @Total_Cost, @Margin_Profit, @Total_Selling, @WS_Total_Cost,
@WS_Total_Selling, @Total_Carat, @Carat, @Stone_Imported_Barcode, @Stones_Specs, 
@Service_Type, @Service_Unit_Cost, @Service_Qty, @Service_Cost, @Service_Notes,
@Service_Selling_Carat,@Service_Selling_Price,@Gold995,@OverallSelling)

"


            ' Images and QR code are built exactly as in the loop branch, with the same white
            ' fallback.
            Dim ms As New MemoryStream()
            Try
                Dim bm As New Bitmap(PB_Gallery1.BackgroundImage)
                Dim ThumbnailImage As Image
                If Frm_Main.Compress_Images.Trim <> "1" Then
                    ThumbnailImage = Cls_Other_Functions.ResizeAndPadImage(bm, 1.0)
                Else
                    ThumbnailImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(bm, 1.0, 500)
                End If
                ThumbnailImage.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
                ThumbnailImage.Dispose()
                bm.Dispose()
            Catch
                ' Save an empty image if the picture can't be processed
                Dim emptyImage As New Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(emptyImage)
                    g.Clear(Color.White)
                End Using
                emptyImage.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
                emptyImage.Dispose()
            End Try

            Dim ms2 As New MemoryStream()
            Try
                Dim bm As New Bitmap(PB_Gallery2.BackgroundImage)
                Dim ThumbnailImage As Image
                If Frm_Main.Compress_Images.Trim <> "1" Then
                    ThumbnailImage = Cls_Other_Functions.ResizeAndPadImage(bm, 1.0)
                Else
                    ThumbnailImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(bm, 1.0, 500)
                End If
                ThumbnailImage.Save(ms2, Drawing.Imaging.ImageFormat.Jpeg)
                ThumbnailImage.Dispose()
                bm.Dispose()
            Catch
                ' Save an empty image if the picture can't be processed
                Dim emptyImage As New Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(emptyImage)
                    g.Clear(Color.White)
                End Using
                emptyImage.Save(ms2, Drawing.Imaging.ImageFormat.Jpeg)
                emptyImage.Dispose()
            End Try

            Dim ms3 As New MemoryStream()
            Try
                ' Generate the QR code
                Dim qrGenerator As New QRCodeGenerator()
                Dim qrCodeData As QRCodeData = qrGenerator.CreateQrCode(T_External_URL.Text, Global.QRCoder.QRCodeGenerator.ECCLevel.Q)
                Dim qrCode As New QRCode(qrCodeData)
                Dim qrCodeImage As Bitmap = qrCode.GetGraphic(20)
                qrCodeImage.Save(ms3, Drawing.Imaging.ImageFormat.Jpeg)
                qrCodeImage.Dispose()
            Catch
                ' Save an empty image if the QR code can't be generated
                Dim emptyImage As New Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(emptyImage)
                    g.Clear(Color.White)
                End Using
                emptyImage.Save(ms3, Drawing.Imaging.ImageFormat.Jpeg)
                emptyImage.Dispose()
            End Try

            ' Same parameter setup as the loop branch, except that the detail values are
            ' constants.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
            cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms2.ToArray()
            cmd.Parameters.Add("@QR_Code", SqlDbType.Image).Value = ms3.ToArray()
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode.Text
            cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = T_QTY.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG.Item("Category", DG.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_COLOR.Text
            cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = DG.Item("G_Size", DG.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DG.Item("Entry_Date", DG.SelectedRows(0).Index).Value.ToString
            cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
            cmd.Parameters.Add("@External_Reference", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
            cmd.Parameters.Add("@External_URL", SqlDbType.NVarChar).Value = T_External_URL.Text
            cmd.Parameters.Add("@Gold_Import_Reference", SqlDbType.NVarChar).Value = G_Import_Ref
            If T_Tagged_Weight_Gold2.Text <> "" Then
                cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Tagged_Weight_Gold.Text) + CDbl(T_Tagged_Weight_Gold2.Text), 2)
            Else
                cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = T_Tagged_Weight_Gold.Text
            End If
            If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
            If T_Weight_Gold2.Text <> "" Then
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold2.Text), 2)
            Else
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight_Gold.Text
            End If

            cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss.Text

            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            If T_Cost_Raw_Material.Text = "" Then
                cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = "0"
            Else
                cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = T_Cost_Raw_Material.Text
            End If

            cmd.Parameters.Add("@Overall_Cost", SqlDbType.NVarChar).Value = T_P_Overall_Cost.Text
            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
            cmd.Parameters.Add("@Margin_Profit", SqlDbType.NVarChar).Value = T_P_Margin_Profit.Text
            cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price.Text
            cmd.Parameters.Add("@WS_Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
            cmd.Parameters.Add("@WS_Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price_WS.Text
            cmd.Parameters.Add("@Total_Carat", SqlDbType.NVarChar).Value = T_MD_Carat.Text
            ' Text detail fields are blank, while the cost and selling detail fields get "0" so
            ' they still read as numbers.
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Stone_Imported_Barcode", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Stones_Specs", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Service_Unit_Cost", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Service_Qty", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Service_Cost", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Service_Notes", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Service_Selling_Carat", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Service_Selling_Price", SqlDbType.NVarChar).Value = "0"

            ' As in the loop branch, an empty Equivalent_18K is replaced by "0" first.
            If Equivalent_18K = "" Then Equivalent_18K = "0"
            cmd.Parameters.Add("@Gold995", SqlDbType.NVarChar).Value = Equivalent_18K * 750 / 995
            cmd.Parameters.Add("@OverallSelling", SqlDbType.NVarChar).Value = T_P_Overall_Selling.Text

            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        End If

        ' Both print forms receive the same barcode and warehouse that were used to clear and fill
        ' the staging rows, and both values are set before Show is called.
        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then

            Frm_Print_Data_Sheet_Dynamic.Barcode = T_Barcode.Text
            Frm_Print_Data_Sheet_Dynamic.Warehouse = CB_Warehouse.Text
            Frm_Print_Data_Sheet_Dynamic.Show()
        Else

            Frm_Print_Item_Data_Sheet.Barcode = T_Barcode.Text
            Frm_Print_Item_Data_Sheet.Warehouse = CB_Warehouse.Text
            Frm_Print_Item_Data_Sheet.Show()
        End If

    End Sub


End Class
