' Fills the Z_Item_Details_Sheet table with one row per stone, service and (optionally) gold line
' of the current item, then opens a print form on those rows. Create_Item_Details_Sheet first
' finds the newest gold import barcode for L_Reference and reads the line items for Inv_ST_MID. It
' then clears earlier sheet rows for the chosen warehouse, renders the gallery picture and a QR
' code once, and inserts the rows. It shares the class-level sql, Cmd, Adp and Con fields, and
' opens and closes Con around every database step, so Con must be closed on entry. Item-level
' values are read from the form's controls and repeated on each row; only the line-item columns
' differ from row to row.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar
Imports QRCoder
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils.Frames

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits Form

    ''' <summary>
    ''' The steps run in sequence on one connection with no transaction. An exception from any
    ''' query, conversion or insert propagates out of the method, so the print form is not opened
    ''' and any rows already deleted or inserted stay that way.
    ''' </summary>
    Sub Create_Item_Details_Sheet()
        Dim Gold_VB As String
        Gold_VB = ""
        ' Finds the gold barcode imported into this item. It matches audit rows from the diamond
        ' PO import whose Remarks, with the 'Import To barcode ' text removed, equal the item
        ' reference; for example, Remarks 'Import To barcode R100' matches reference R100.
        ' Ordering by ID descending puts the newest match first.
        sql = " SELECT Barcode
FROM     Inventory_Audit_Log
WHERE  (Source = 'Inventory Import to Diamond PO') AND (REPLACE(Remarks, 'Import To barcode ', '') = @Reference)
 Order by ID Desc
        "
        Cmd = New SqlClient.SqlCommand(sql, Con)
        Cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = L_Reference.Text
        Adp = New SqlClient.SqlDataAdapter(Cmd)
        Dim dt As New Data.DataTable

        Con.Open()
        Adp.SelectCommand.ExecuteNonQuery()
        Adp.Fill(dt)
        Con.Close()

        ' Only the first, newest row is used. With no match, Gold_VB stays an empty string and is
        ' written as the Gold_Import_Reference.
        If dt.Rows.Count > 0 Then
            Gold_VB = dt.Rows(0).ItemArray(0)
        End If

        ' All parts of the UNION ALL return ten columns in the same order, and the result takes
        ' its column names from the first SELECT. Stone rows with Import_Flag '1' take the newest
        ' Stones_Inventory description for their barcode, while all other stone rows show 'Gems'.
        ' An empty Stones value becomes '0'. Service rows fill Carat with '0' and Import_Barcode
        ' with an empty string.
        sql = " SELECT Carat, Import_Barcode,Stone_Type + ' '+ Cut + ' ' + Clarity +' ' + Color  + ' ' + Dimensions,
(Case Import_Flag  When '1' then (select top(1) Description from Stones_Inventory where BArcode=Inventory_Stone_Details.Import_Barcode Order by ID desc) else 'Gems' End ) 
,case Stones when '' then '0' else Stones End,Purchase_Carat, Total_Cost, Certificate_Number,Selling_Carat,Total_Selling              
FROM     Inventory_Stone_Details Where Delete_Flag='0' and Inv_ST_MID =@Inv_ST_MID 
Union All Select '0','','',Service_Type, Stones, Price_Per_Stone, Total_Cost, Notes,Total_Selling,Total_Selling
from Inventory_Service_Details ID, Suppliers S 
Where S.ID=ID.S_ID and ID.delete_Flag='0' and  Inv_ST_MID =@Inv_ST_MID and service_type IS NOT NULL "

        ' Gold rows are the service records whose service_type is NULL, the exact complement of
        ' the service filter above, so each record appears at most once. They are appended only
        ' when the main form's setting is "1".
        If Frm_Main.Show_Gold_Details_Data_Sheet = "1" Then
            sql = sql & "  Union All Select Weight, Imported_Barcode, Stock_Type, 'Gold', '0', Labor_Gram, Total_Cost, Notes,Labor_Fixed,Total_Selling
From Inventory_Service_Details ID, Suppliers S 
Where S.ID = ID.S_ID And ID.delete_Flag ='0' and  Inv_ST_MID =@Inv_ST_MID AND service_type IS NULL  "
        End If

        Cmd = New SqlClient.SqlCommand(sql, Con)
        ' Concatenating with "" hands the parameter a string even when Inv_ST_MID is Nothing.
        Cmd.Parameters.Add("@Inv_ST_MID", SqlDbType.NVarChar).Value = Inv_ST_MID & ""
        Adp = New SqlClient.SqlDataAdapter(Cmd)
        Dim St As New Data.DataTable

        Con.Open()
        Adp.SelectCommand.ExecuteNonQuery()
        Adp.Fill(St)
        Con.Close()


        ' Rows left from a previous run for the same warehouse are deleted first, so the print
        ' form does not mix items. Rows belonging to other warehouses are left alone.
        sql = "Delete  Z_Item_Details_Sheet where warehouse =@Warehouse"


        Cmd = New SqlClient.SqlCommand(sql, Con)
        Cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        Con.Open()
        Cmd.ExecuteNonQuery()
        Con.Close()


        ' SS is the index into St of the row being inserted by the loop below.
        Dim SS As Integer
        SS = 0


        ' The picture is built once for all rows, and the same bytes go into both image
        ' columns. If there is no gallery image or anything else throws, a 100x100 white
        ' JPEG is stored instead, so the image columns always receive a picture.
        Dim ms0 As New MemoryStream()
        Try
            Dim originalImage As New Bitmap(PB_Gallery1.BackgroundImage)

            Dim resizedImage As Image
            ' A Compress_Images value other than "1" (after trimming) takes the plain
            ' resize-and-pad path, and "1" takes the compressing variant. Both results are written
            ' into ms0 as JPEG.
            If Frm_Main.Compress_Images.Trim() <> "1" Then
                resizedImage = Cls_Other_Functions.ResizeAndPadImage(originalImage, 1)
            Else
                resizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(originalImage, 1, 500)
            End If
            resizedImage.Save(ms0, Drawing.Imaging.ImageFormat.Jpeg)
            resizedImage.Dispose()
            originalImage.Dispose()
        Catch
            Dim placeholderImage As New Bitmap(100, 100)
            Using g As Graphics = Graphics.FromImage(placeholderImage)
                g.Clear(Color.White) ' or any default color you want for the placeholder
            End Using
            placeholderImage.Save(ms0, Drawing.Imaging.ImageFormat.Jpeg)
            placeholderImage.Dispose()
        End Try

        Dim ms As New MemoryStream()
        Try
            Dim qrGenerator As New QRCoder.QRCodeGenerator()
            ' The QR code encodes the external URL text at error-correction level Q, which lets
            ' roughly a quarter of the symbol be damaged and still read. Any failure stores the
            ' same kind of 100x100 white placeholder used for the gallery image.
            Dim qrData As QRCoder.QRCodeData = qrGenerator.CreateQrCode(T_External_URL.Text, QRCoder.QRCodeGenerator.ECCLevel.Q)
            Dim qrCode As New QRCoder.QRCode(qrData)
            ' GetGraphic(20) draws each QR module as a 20-pixel square, so the bitmap size grows
            ' with the length of the URL.
            Dim qrCodeImage As Bitmap = qrCode.GetGraphic(20)
            qrCodeImage.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
            qrCodeImage.Dispose()
        Catch
            Dim placeholderImage As New Bitmap(100, 100)
            Using g As Graphics = Graphics.FromImage(placeholderImage)
                g.Clear(Color.White) ' or any default color you want for the placeholder
            End Using
            placeholderImage.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
            placeholderImage.Dispose()
        End Try

        ' When there are line items, one sheet row is inserted per row of St. When there are none,
        ' the Else branch inserts a single row with blank line-item fields so the item still
        ' prints.
        If St.Rows.Count > 0 Then
            ' The loop body runs before the exit test, which works only because the Count > 0
            ' check guarantees that row 0 exists. For three rows, SS takes 0, 1 and 2, and the
            ' loop stops when SS reaches 3.
            Do
                sql = " Insert into  Z_Item_Details_Sheet
    ( T_Total_Cost_before_Margin ,T_Total_Cost_Margin_Increase , G_Tagged_Weight, QTY,QR_Code,Image_DB,Image_DB2,Barcode, Description, Category, Collection, Color, Size, Entry_Date, Warehouse,
    Appraisal_Details, Remarks, External_Reference, External_URL, 
    Gold_Import_Reference, Gross_Weight, Weight,Stock_Type, Loss, Cost_Gold, Overall_Cost, 
                  Total_Cost, Margin_Profit, Total_Selling, WS_Total_Cost,
    WS_Total_Selling, Total_Carat, Carat, Stone_Imported_Barcode, Stones_Specs, 
    Service_Type, Service_Unit_Cost, Service_Qty, Service_Cost, Service_Notes,
            Service_Selling_Carat,Service_Selling_Price,Gold995,OverallSelling)
Values 
( @T_Total_Cost_before_Margin ,@T_Total_Cost_Margin_Increase , @G_Tagged_Weight,@QTY,@QR_Code,@Image_DB,@Image_DB2,@Barcode, @Description, @Category, @Collection, @Color, @Size, @Entry_Date, @Warehouse,
@Appraisal_Details, @Remarks, @External_Reference, @External_URL, 
@Gold_Import_Reference, @Gross_Weight, @Weight,@Stock_Type, @Loss, @Cost_Gold, @Overall_Cost, 
                  @Total_Cost, @Margin_Profit, @Total_Selling, @WS_Total_Cost,
@WS_Total_Selling, @Total_Carat, @Carat, @Stone_Imported_Barcode, @Stones_Specs, 
@Service_Type, @Service_Unit_Cost, @Service_Qty, @Service_Cost, @Service_Notes,@Service_Selling_Carat,@Service_Selling_Price,@Gold995,@OverallSelling)

"

                ' Con is opened before the Try so that the Finally closes it for every row, even
                ' when building the command or a conversion throws. The exception still ends the
                ' method, and rows inserted earlier stay in the table.
                Con.Open()
                Try
                Cmd = New SqlCommand(sql, Con)

                ' ToArray copies the whole stream on each call, so every row and both image
                ' columns receive the complete JPEG bytes however many rows are written.
                Cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms0.ToArray()
                Cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms0.ToArray()
                Cmd.Parameters.Add("@QR_Code", SqlDbType.Image).Value = ms.ToArray()



                Cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = T_Qty.Text

                Cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = L_Reference.Text
                Cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text

                Cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
                Cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
                Cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_COLOR.Text
                Cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = CB_SIZE.Text


                Cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
                Cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                Cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                Cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
                Cmd.Parameters.Add("@External_Reference", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
                Cmd.Parameters.Add("@External_URL", SqlDbType.NVarChar).Value = T_External_URL.Text
                Cmd.Parameters.Add("@Gold_Import_Reference", SqlDbType.NVarChar).Value = Gold_VB

                ' When a second tagged weight is entered, gross weight is A + B rounded to two
                ' decimals: 3.456 + 1.2 = 4.656 is stored as 4.66. Otherwise A's text is stored as
                ' typed. The gold weight below follows the same rule, and CDbl throws if either
                ' box is not numeric.
                If T_Tagged_Weight_B.Text <> "" Then
                    Cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Tagged_Weight_A.Text) + CDbl(T_Tagged_Weight_B.Text), 2)
                Else
                    Cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = T_Tagged_Weight_A.Text
                End If
                If T_Weight_Gold_B.Text <> "" Then
                    Cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Weight_Gold_A.Text) + CDbl(T_Weight_Gold_B.Text), 2)
                Else
                    Cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight_Gold_A.Text
                End If
                Cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss_Percentage_A.Text
                Cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type_A.Text

                ' An empty raw material cost is stored as "0" rather than as an empty string.
                If T_Cost_Raw_Material.Text = "" Then
                    Cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = "0"
                Else
                    Cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = T_Cost_Raw_Material.Text
                End If
                Cmd.Parameters.Add("@Overall_Cost", SqlDbType.NVarChar).Value = T_P_Overall_Cost.Text
                Cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
                Cmd.Parameters.Add("@Margin_Profit", SqlDbType.NVarChar).Value = T_P_Margin_Profit.Text
                Cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price.Text
                ' WS_Total_Cost is filled from the same total cost box as Total_Cost; only the
                ' selling price has a separate wholesale box.
                Cmd.Parameters.Add("@WS_Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
                Cmd.Parameters.Add("@WS_Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price_WS.Text
                Cmd.Parameters.Add("@Total_Carat", SqlDbType.NVarChar).Value = T_MD_Carat.Text
                ' Gold rows carry their weight in the Carat column and their imported barcode in
                ' Import_Barcode, because those are the first positions of the gold SELECT.
                Cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = St.Rows(SS)("Carat")
                Cmd.Parameters.Add("@Stone_Imported_Barcode", SqlDbType.NVarChar).Value = St.Rows(SS)("Import_Barcode")


                ' The unnamed columns are read by position. Position 2 is the stone spec text, 3
                ' the description, service type or 'Gold', and 4 the stone count. Position 5 is
                ' the price per carat, per stone or labor per gram, and 6 the total cost. Position
                ' 7 is the certificate number or notes, 8 the selling carat or fixed labor, and 9
                ' the total selling. Position 5 goes to unit cost and 4 to quantity.
                Cmd.Parameters.Add("@Stones_Specs", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(2)
                Cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(3)
                Cmd.Parameters.Add("@Service_Unit_Cost", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(5)
                Cmd.Parameters.Add("@Service_Qty", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(4)
                Cmd.Parameters.Add("@Service_Cost", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(6)
                Cmd.Parameters.Add("@Service_Notes", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(7)
                Cmd.Parameters.Add("@Service_Selling_Carat", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(8)
                Cmd.Parameters.Add("@Service_Selling_Price", SqlDbType.NVarChar).Value = St.Rows(SS).ItemArray(9)
                ' An empty 18K equivalent box is set to "0" on the form itself, so the user sees 0
                ' afterwards and the conversion below does not fail on empty text.
                If T_P_Equivalent_Gold_18K.Text = "" Then
                    T_P_Equivalent_Gold_18K.Text = "0"
                End If
                ' Converts the 18K weight to its 995-fineness equivalent by gold content, as
                ' weight × 750 ÷ 995. For example, 10 g of 18K gives 7500 / 995 ≈ 7.5377 g, and
                ' the unrounded Double is stored.
                Cmd.Parameters.Add("@Gold995", SqlDbType.NVarChar).Value = CDbl(T_P_Equivalent_Gold_18K.Text) * 750 / 995
                Cmd.Parameters.Add("@OverallSelling", SqlDbType.NVarChar).Value = Overall_Selling
                Cmd.Parameters.Add("@T_Total_Cost_before_Margin", SqlDbType.NVarChar).Value = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                Cmd.Parameters.Add("@T_Total_Cost_Margin_Increase", SqlDbType.NVarChar).Value = T_COST_MARGING_PERCENTAGE_INCREASE.Text
                Cmd.Parameters.Add("@G_Tagged_Weight", SqlDbType.NVarChar).Value = T_Tagged_Weight_A.Text

                Cmd.ExecuteNonQuery()
                Finally
                    Con.Close()
                End Try

                ' Advancing SS after each insert keeps the Loop Until test exact: the loop ends as
                ' soon as SS equals the row count.
                SS = SS + 1
            Loop Until SS = St.Rows.Count
        Else
            ' Same insert as in the loop plus an Appraisal_Remarks column, which only this
            ' single-row path writes.
            sql = " Insert into  Z_Item_Details_Sheet
    (T_Total_Cost_before_Margin,T_Total_Cost_Margin_Increase,G_Tagged_Weight,QTY,Appraisal_Remarks,QR_Code,Image_DB,Image_DB2,Barcode, Description, Category, Collection, Color, Size, Entry_Date, Warehouse,
    Appraisal_Details, Remarks, External_Reference, External_URL, 
    Gold_Import_Reference, Gross_Weight, Weight,Stock_Type, Loss, Cost_Gold, Overall_Cost, 
                  Total_Cost, Margin_Profit, Total_Selling, WS_Total_Cost,
    WS_Total_Selling, Total_Carat, Carat, Stone_Imported_Barcode, Stones_Specs, 
    Service_Type, Service_Unit_Cost, Service_Qty, Service_Cost, Service_Notes,
            Service_Selling_Carat,Service_Selling_Price,Gold995,OverallSelling)
Values 
(@T_Total_Cost_before_Margin,@T_Total_Cost_Margin_Increase,@G_Tagged_Weight,@QTY,@Appraisal_Remarks,@QR_Code,@Image_DB,@Image_DB2,@Barcode, @Description, @Category, @Collection, @Color, @Size, @Entry_Date, @Warehouse,
@Appraisal_Details, @Remarks, @External_Reference, @External_URL, 
@Gold_Import_Reference, @Gross_Weight, @Weight,@Stock_Type, @Loss, @Cost_Gold, @Overall_Cost, 
                  @Total_Cost, @Margin_Profit, @Total_Selling, @WS_Total_Cost,
@WS_Total_Selling, @Total_Carat, @Carat, @Stone_Imported_Barcode, @Stones_Specs, 
@Service_Type, @Service_Unit_Cost, @Service_Qty, @Service_Cost, @Service_Notes,@Service_Selling_Carat,@Service_Selling_Price,@Gold995,@OverallSelling)

"

            ' As in the loop, opening before the Try lets the Finally close the connection if any
            ' parameter conversion throws.
            Con.Open()
            Try
            Cmd = New SqlCommand(sql, Con)

            Cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms0.ToArray()
            Cmd.Parameters.Add("@Image_DB2", SqlDbType.Image).Value = ms0.ToArray()
            Cmd.Parameters.Add("@QR_Code", SqlDbType.Image).Value = ms.ToArray()


            Cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = L_Reference.Text
            Cmd.Parameters.Add("@QTY", SqlDbType.NVarChar).Value = T_Qty.Text
            Cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            Cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
            Cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
            Cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_COLOR.Text
            Cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = CB_SIZE.Text
            Cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            Cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
            Cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
            Cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
            Cmd.Parameters.Add("@External_Reference", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
            Cmd.Parameters.Add("@External_URL", SqlDbType.NVarChar).Value = T_External_URL.Text
            Cmd.Parameters.Add("@Gold_Import_Reference", SqlDbType.NVarChar).Value = Gold_VB
            Cmd.Parameters.Add("@Appraisal_Remarks", SqlDbType.NVarChar).Value = T_Appraisal_Remarks.Text

            If T_Tagged_Weight_B.Text <> "" Then
                Cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Tagged_Weight_A.Text) + CDbl(T_Tagged_Weight_B.Text), 2)
            Else
                Cmd.Parameters.Add("@Gross_Weight", SqlDbType.NVarChar).Value = T_Tagged_Weight_A.Text
            End If
            If T_Weight_Gold_B.Text <> "" Then
                Cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Weight_Gold_A.Text) + CDbl(T_Weight_Gold_B.Text), 2)
            Else
                Cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight_Gold_A.Text
            End If
            Cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = T_Loss_Percentage_A.Text
            Cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type_A.Text

            If T_Cost_Raw_Material.Text = "" Then
                Cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = "0"
            Else
                Cmd.Parameters.Add("@Cost_Gold", SqlDbType.NVarChar).Value = T_Cost_Raw_Material.Text
            End If
            Cmd.Parameters.Add("@Overall_Cost", SqlDbType.NVarChar).Value = T_P_Overall_Cost.Text
            Cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
            Cmd.Parameters.Add("@Margin_Profit", SqlDbType.NVarChar).Value = T_P_Margin_Profit.Text
            Cmd.Parameters.Add("@Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price.Text
            Cmd.Parameters.Add("@WS_Total_Cost", SqlDbType.NVarChar).Value = T_P_Total_Cost.Text
            Cmd.Parameters.Add("@WS_Total_Selling", SqlDbType.NVarChar).Value = T_P_Selling_Price_WS.Text
            Cmd.Parameters.Add("@Total_Carat", SqlDbType.NVarChar).Value = T_MD_Carat.Text
            ' Line-item text columns get empty strings here, while the service cost and selling
            ' columns below get "0".
            Cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = ""
            Cmd.Parameters.Add("@Stone_Imported_Barcode", SqlDbType.NVarChar).Value = ""


            Cmd.Parameters.Add("@Stones_Specs", SqlDbType.NVarChar).Value = ""
            Cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = ""
            Cmd.Parameters.Add("@Service_Unit_Cost", SqlDbType.NVarChar).Value = ""
            Cmd.Parameters.Add("@Service_Qty", SqlDbType.NVarChar).Value = ""
            Cmd.Parameters.Add("@Service_Cost", SqlDbType.NVarChar).Value = "0"
            Cmd.Parameters.Add("@Service_Notes", SqlDbType.NVarChar).Value = ""
            Cmd.Parameters.Add("@Service_Selling_Carat", SqlDbType.NVarChar).Value = "0"
            Cmd.Parameters.Add("@Service_Selling_Price", SqlDbType.NVarChar).Value = "0"
            If T_P_Equivalent_Gold_18K.Text = "" Then
                T_P_Equivalent_Gold_18K.Text = "0"
            End If
            Cmd.Parameters.Add("@Gold995", SqlDbType.NVarChar).Value = CDbl(T_P_Equivalent_Gold_18K.Text) * 750 / 995
            Cmd.Parameters.Add("@OverallSelling", SqlDbType.NVarChar).Value = Overall_Selling
            Cmd.Parameters.Add("@T_Total_Cost_before_Margin", SqlDbType.NVarChar).Value = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
            Cmd.Parameters.Add("@T_Total_Cost_Margin_Increase", SqlDbType.NVarChar).Value = T_COST_MARGING_PERCENTAGE_INCREASE.Text
            Cmd.Parameters.Add("@G_Tagged_Weight", SqlDbType.NVarChar).Value = T_Tagged_Weight_A.Text

            Cmd.ExecuteNonQuery()
            Finally
                Con.Close()
            End Try

        End If
        ' A Dynamic_Print_Layouts value of "1" (after trimming) selects the dynamic layout form.
        ' Either form receives the reference and warehouse that were written into every inserted
        ' row before it is shown.
        If Frm_Main.Dynamic_Print_Layouts.Trim() = "1" Then
            Frm_Print_Data_Sheet_Dynamic.Barcode = L_Reference.Text
            Frm_Print_Data_Sheet_Dynamic.Warehouse = CB_Warehouse.Text
            Frm_Print_Data_Sheet_Dynamic.Show()
        Else
            Frm_Print_Item_Data_Sheet.Barcode = L_Reference.Text
            Frm_Print_Item_Data_Sheet.Warehouse = CB_Warehouse.Text
            Frm_Print_Item_Data_Sheet.Show()
        End If
    End Sub


End Class
