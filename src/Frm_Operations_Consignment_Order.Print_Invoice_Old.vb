' Rebuilds the invoice staging rows for the current workstation counter, then opens the
' consignment print form and can send an SMS. Print_Invoice_Old first deletes the Z_Invoice and
' Z_Invoice_Details rows stored under Frm_Main.Counter. It then inserts one header row holding the
' totals, the amounts in words and a settlement note. Next it walks DG_Details, pairing grid row i
' with row i of dsDetails, and inserts one detail row per item along with a JPEG of the item's
' picture, adding each item to two SMS texts as it goes. The steps share form-level fields (sql,
' cmd, adp, con, SMS_Body, Stock_Id, Balance_After), and the single connection is opened and
' closed around every command.
Imports System.Data.SqlClient

Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports DPFP
Imports DPFP.Capture
Imports RestSharp
Imports Newtonsoft.Json
Imports QRCoder


Imports System.Drawing.Drawing2D
Imports DevExpress.XtraBars.Helpers

Imports System.Security.Cryptography

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    Sub Print_Invoice_Old()
        ' Both SMS texts start with a greeting here, and the item loop below appends one entry per
        ' item to each of them.
        SMS_Body = "Dear " + T_Client_Name.Text + vbCrLf & "Jewelry Consignment details:" & vbCrLf
        SMS_BODY2 = "Dear " + T_Client_Name.Text
        If CB_Split_Charges.Checked Then
            ' With split charges on, T_Total is overwritten by T_Total_Money before anything else
            ' reads it, so the amount in words, the converted totals and the SMS all use the money
            ' total.
            T_Total.Text = T_Total_Money.Text
        End If
        'UPDATE INVOICE IN ORDER TO CHECK THE CLIENT BALANCE-----------------------

        sql = " Delete Z_Invoice where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The detail rows for the same counter are cleared too, so items from an earlier invoice
        ' cannot mix with this one's.
        sql = "Delete  Z_Invoice_Details where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Indexes 0, 1 and 2 used below refer to the first three entries of currencies. On a call
        ' that starts with an empty list, these are USD, LBP and AED, and every call appends three
        ' more entries.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.LBP))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.AED))
        ' Convert.ToDecimal sits outside any Try, so a non-numeric T_Total makes the whole method
        ' throw before any header row is written.
        Dim s As ToWord = New ToWord(Convert.ToDecimal(T_Total.Text), currencies(0))
        Dim Invoice_Text As String = s.ConvertToEnglish()
        Dim Total_LBP As String
        ' The second-currency total is derived from LBP_RATE_SELL. In "Multiply" mode it divides,
        ' so 100 at a rate of 3.67 gives Math.Round(27.2479…, 2) = 27.25. Any other mode
        ' multiplies, giving 367. The text is converted to a number implicitly through late
        ' binding.
        If Frm_Main.Currency_Control = "Multiply" Then
            Total_LBP = Math.Round(T_Total.Text / Frm_Main.LBP_RATE_SELL, 2)
        Else
            Total_LBP = Math.Round(T_Total.Text * Frm_Main.LBP_RATE_SELL, 2)
        End If
        Dim Invoice_Text1 As String = ""
        ' If the conversion to words fails, the empty Catch leaves Invoice_Text1 as an empty
        ' string and the header is still written.
        Try
            ' AED words are used only when the secondary label is exactly "AED". Every other label
            ' uses the LBP entry.
            If Frm_Main.Secondary_Currency_Label = "AED" Then
                Dim AED As ToWord = New ToWord(Convert.ToDecimal(Total_LBP), currencies(2))
                Dim Invoice_Text2 As String = AED.ConvertToEnglish()
                Invoice_Text1 = Invoice_Text2
            Else
                Dim LBP As ToWord = New ToWord(Convert.ToDecimal(Total_LBP), currencies(1))
                Dim Invoice_Text2 As String = LBP.ConvertToEnglish()
                Invoice_Text1 = Invoice_Text2
            End If


        Catch

        End Try

        ' A SqlParameter whose Value is Nothing is reported by SqlClient as not supplied, so these
        ' three fields are set to empty strings before being bound.
        If Payment_Method Is Nothing Then
            Payment_Method = ""
        End If
        If MOF Is Nothing Then
            MOF = ""
        End If
        If Address Is Nothing Then
            Address = ""
        End If
        Dim Client_Balance As String
        ' Picks the note stored in Client_Balance. A re-print from the report screen says so, CASH
        ' and VISA payments count as settled, and any other payment type points the reader to the
        ' statement.
        If Receiver = "Report" Then
            Client_Balance = "Invoice Re-Print"
        Else
            If Payment_Type = "CASH" Or Payment_Type = "VISA" Then
                Client_Balance = "Invoice Settled"
            Else
                Client_Balance = "Check Receipt / Statement"
            End If
        End If

        ' All header values are bound as NVarChar text, including the numeric totals.
        sql = "Insert into Z_Invoice (Total_LBP,Payment_Method,Client_Balance,MOF,Counter,Entry_Date, Invoice_id, Total,Total_Equiv, C_ID, Client_Name, Phone, Address
            ,Invoice_Text,Invoice_Text1,Gold_Ounce,Total_Tax,Total_TTC,Invoice_Remarks) values 
            (@Total_LBP,@Payment_Method,@Client_Balance,@MOF,@Counter,@Entry_Date, @Invoice_id, @Total,@Total_Equiv, @C_ID, @Client_Name, @Phone, @Address
            ,@Invoice_Text,@Invoice_Text1,@Gold_Ounce,@Total_Tax,@Total_TTC,@Invoice_Remarks) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = MOF
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_date
        cmd.Parameters.Add("@Invoice_id", SqlDbType.NVarChar).Value = I_ID
        ' The Total_LBP column receives the quantity label with its prefixes removed. For example,
        ' "TOTAL QTY:3" becomes "TOTAL 3" and then "3".
        cmd.Parameters.Add("@Total_LBP", SqlDbType.NVarChar).Value = Replace(Replace(L_Total_Qty.Text, "QTY:", ""), "TOTAL ", "")
        ' With the secondary currency checked, the three totals are converted by T_EXCHANGE_RATE
        ' and rounded to two decimals. For example, 3670 in "Multiply" mode at a rate of 3.67
        ' becomes 1000, and 100 in the other mode becomes 367. Unchecked, the text boxes are
        ' stored as typed.
        If CB_Secondary_Currency.Checked = True Then
            If Frm_Main.Currency_Control = "Multiply" Then
                cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = CStr(Math.Round(T_Total.Text / T_EXCHANGE_RATE.Text, 2))
                cmd.Parameters.Add("@Total_Tax", SqlDbType.NVarChar).Value = CStr(Math.Round(T_Total_VAT.Text / T_EXCHANGE_RATE.Text, 2))
                cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = CStr(Math.Round(T_Total_TTC.Text / T_EXCHANGE_RATE.Text, 2))

            Else
                cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = CStr(Math.Round(T_Total.Text * T_EXCHANGE_RATE.Text, 2))
                cmd.Parameters.Add("@Total_Tax", SqlDbType.NVarChar).Value = CStr(Math.Round(T_Total_VAT.Text * T_EXCHANGE_RATE.Text, 2))
                cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = CStr(Math.Round(T_Total_TTC.Text * T_EXCHANGE_RATE.Text, 2))
            End If
        Else
            cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
            cmd.Parameters.Add("@Total_Tax", SqlDbType.NVarChar).Value = T_Total_VAT.Text
            cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text

        End If
        ' Total_Equiv always gets the LBP_RATE_SELL figure computed above, whether or not the
        ' secondary-currency box is checked.
        cmd.Parameters.Add("@Total_Equiv", SqlDbType.NVarChar).Value = Total_LBP.ToString()
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        cmd.Parameters.Add("@Client_Name", SqlDbType.NVarChar).Value = T_Client_Name.Text
        cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = Mobile.ToString()
        cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
        cmd.Parameters.Add("@Invoice_Text", SqlDbType.NVarChar).Value = Invoice_Text
        cmd.Parameters.Add("@Invoice_Text1", SqlDbType.NVarChar).Value = Invoice_Text1
        cmd.Parameters.Add("@Gold_Ounce", SqlDbType.NVarChar).Value = Frm_Main.Gold_Ounce
        cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
        cmd.Parameters.Add("@Client_Balance", SqlDbType.NVarChar).Value = Client_Balance
        cmd.Parameters.Add("@Payment_Method", SqlDbType.NVarChar).Value = Payment_Method
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Any exception inside the loop is swallowed by the empty Catch. That ends the loop, so
        ' rows after a failing one get no detail row and no SMS line, but the method goes on to
        ' printing and the balance lookup.
        Try
            ' The Int16 index tops out at 32767, and an overflow past that is also caught by the
            ' Catch below.
            Dim i As Int16 = 0
            Do
                ' Column 23 holds the text stored as Weight_String and quoted in both SMS lines.
                ' Calling ToString on an empty cell's Nothing value throws, which ends the loop.
                Dim String_Text As String = DG_Details.Item(23, i).Value.ToString()
                Dim Carat_Inv2 = DG_Details.Item(20, i).Value.ToString()
                Carat_Inv2 = DG_Details.Item(21, i).Value.ToString()
                Carat_Inv2 = DG_Details.Item(22, i).Value.ToString()
                Carat_Inv2 = DG_Details.Item(23, i).Value.ToString()
                Carat_Inv2 = DG_Details.Item(24, i).Value.ToString()
                ' Inventory_Type and Stock_Id are form-level fields, overwritten for each row.
                ' Inventory_Type picks which stock table holds the image.
                Inventory_Type = DG_Details.Item(12, i).Value.ToString()
                Stock_Id = DG_Details.Item(2, i).Value.ToString()
                ' Keeps the previous picture so it can be disposed once the picture box holds the
                ' new one.
                Dim Old_Image As Image = PictureBox1.BackgroundImage
                If Frm_Main.Images_Location = "DB" Then
                    ' These four inventory types read from Inventory, and every other type reads
                    ' from Stones_Inventory.
                    If Inventory_Type = "Purchase Order" Or Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                        sql = "Select Image_DB from Inventory where ID = @Stock_Id "
                    Else
                        sql = "Select Image_DB from Stones_Inventory where ID = @Stock_Id "
                    End If

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Stock_Id", SqlDbType.NVarChar).Value = Stock_Id
                    adp = New SqlDataAdapter(cmd)
                    Dim dtImage As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dtImage)
                    con.Close()

                    Try
                        ' Builds the picture from the Image_DB bytes in row i of dsDetails, drawn
                        ' into a new Bitmap so it stays valid after the stream is released. A
                        ' null, missing or non-image value leaves the picture box empty.
                        Dim ms As New MemoryStream(CType(dsDetails.Rows(i)("Image_DB"), Byte()))
                        Using ms_Image As Image = Image.FromStream(ms)
                            PictureBox1.BackgroundImage = New Bitmap(ms_Image)
                        End Using
                        ms.Dispose()
                    Catch
                        PictureBox1.BackgroundImage = Nothing
                    End Try
                Else
                    Try
                        ' In file mode, the path in grid column 24 is loaded. That same path is
                        ' stored in the Image column below.
                        PictureBox1.BackgroundImage = Load_Image_Copy(DG_Details.Item(24, i).Value.ToString())
                    Catch
                        PictureBox1.BackgroundImage = Nothing
                    End Try
                End If
                ' Disposed only after the picture box has its replacement, so the old bitmap is
                ' never in use when it is released.
                If Old_Image IsNot Nothing Then Old_Image.Dispose()
                ' tms collects the JPEG bytes that become the @Image_DB parameter of the detail
                ' insert.
                Dim tms As New MemoryStream()

                Try

                    ' When the picture box is empty, the Bitmap constructor throws, and the Catch
                    ' then writes a white 100×100 JPEG instead. This means every detail row gets
                    ' image bytes.
                    Dim originalBitmap As New Bitmap(PictureBox1.BackgroundImage)
                    Dim Resize_Image As System.Drawing.Image

                    ' Any Compress_Images value other than "1" uses the plain resize. "1" uses the
                    ' compressing variant.
                    If Not Frm_Main.Compress_Images = "1" Then
                        Resize_Image = Cls_Other_Functions.ResizeAndPadImage(originalBitmap, 1)
                    Else
                        Resize_Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(originalBitmap, 1, 500)

                    End If
                    Resize_Image.Save(tms, ImageFormat.Jpeg)
                    Resize_Image.Dispose()
                    originalBitmap.Dispose()

                Catch
                    Dim blankBitmap As New Bitmap(100, 100)
                    Using g As Graphics = Graphics.FromImage(blankBitmap)
                        g.Clear(Color.White)
                    End Using
                    blankBitmap.Save(tms, ImageFormat.Jpeg)
                    blankBitmap.Dispose()

                End Try

                ' Without split charges, prices come from grid columns 5, 7 and 9 and from the
                ' dsDetails amounts, converted by the exchange rate when the secondary currency is
                ' checked. The split branch instead derives prices from Money_Selling_Price and
                ' never converts them.
                If Not CB_Split_Charges.Checked Then

                    sql = "insert into Z_Invoice_Details (  G_Tagged_Weight_Gold,Barcode2,Employee,Counter, Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,
                        Color,Remarks) Values 
                    ( @G_Tagged_Weight_Gold,@Barcode2,@Employee,@Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks) "


                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    ' Barcode2 stores the barcode wrapped in asterisks. For example, "A123" is
                    ' stored as "*A123*".
                    cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" & DG_Details.Item(3, i).Value.ToString() & "*"
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item(24, i).Value.ToString()
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, i).Value.ToString()
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, i).Value.ToString()
                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item(6, i).Value.ToString()
                    cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = DG_Details.Item(8, i).Value.ToString()
                    ' This column is looked up by name, unlike the positional columns around it.
                    ' The split-charges insert does not write it.
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item("G_Tagged_Weight_Gold", i).Value.ToString()

                    If CB_Secondary_Currency.Checked = True Then
                        If Frm_Main.Currency_Control = "Multiply" Then
                            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = CStr(Math.Round(DG_Details.Item(5, i).Value.ToString() / T_EXCHANGE_RATE.Text, 2))
                            cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(DG_Details.Item(7, i).Value.ToString() / T_EXCHANGE_RATE.Text, 2))
                            cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(DG_Details.Item(9, i).Value.ToString() / T_EXCHANGE_RATE.Text, 2))
                            ' These dsDetails amounts are rounded to two decimals before the
                            ' exchange rate is applied, so the stored quotient is not itself
                            ' rounded. For example, 12.5 / 3 is stored as 4.1666….
                            cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price").ToString()), 2) / T_EXCHANGE_RATE.Text)
                            cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price_Equiv").ToString()), 2) / T_EXCHANGE_RATE.Text)
                            cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Final_Price_Equiv").ToString()), 2) / T_EXCHANGE_RATE.Text)
                            cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("VAT_Amount").ToString()), 2) / T_EXCHANGE_RATE.Text)
                        Else
                            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = CStr(Math.Round(DG_Details.Item(5, i).Value.ToString() * T_EXCHANGE_RATE.Text, 2))
                            cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(DG_Details.Item(7, i).Value.ToString() * T_EXCHANGE_RATE.Text, 2))
                            cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(DG_Details.Item(9, i).Value.ToString() * T_EXCHANGE_RATE.Text, 2))
                            cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price").ToString()), 2) * T_EXCHANGE_RATE.Text)
                            cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price_Equiv").ToString()), 2) * T_EXCHANGE_RATE.Text)
                            cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Final_Price_Equiv").ToString()), 2) * T_EXCHANGE_RATE.Text)
                            cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("VAT_Amount").ToString()), 2) * T_EXCHANGE_RATE.Text)
                        End If
                    Else
                        ' Without secondary currency, the grid price texts are stored unchanged.
                        ' The dsDetails amounts are parsed with CDbl and rounded to two decimals.
                        cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Details.Item(5, i).Value.ToString()
                        cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = DG_Details.Item(7, i).Value.ToString()
                        cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = DG_Details.Item(9, i).Value.ToString()
                        cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price").ToString()), 2))
                        cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price_Equiv").ToString()), 2))
                        cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Final_Price_Equiv").ToString()), 2))
                        cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("VAT_Amount").ToString()), 2))


                    End If
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item(13, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item(15, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item(16, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item(17, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = String_Text
                    ' These last fields are read from dsDetails row i, so dsDetails must list the
                    ' items in the same order as DG_Details.
                    cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("VAT_Percentage").ToString()), 2))
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(i)("G_Stock_Type").ToString()
                    cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(i)("G_Color").ToString()
                    cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(i)("Remarks").ToString()
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = tms.ToArray()
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                Else
                    ' This insert has the same columns as the one above except
                    ' G_Tagged_Weight_Gold.
                    sql = "insert into Z_Invoice_Details ( Employee,Barcode2,Counter, Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,Color,Remarks) Values  (@Employee,@Barcode2, @Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks) "

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                    cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" & DG_Details.Item(3, i).Value.ToString() & "*"
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                    cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item(24, i).Value.ToString()
                    cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, i).Value.ToString()
                    cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, i).Value.ToString()
                    ' The unit price is the selling money spread over the quantity. For example, a
                    ' Money_Selling_Price of 300 and a Qty of 4 give 75.
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = CStr(Math.Round(dsDetails.Rows(i)("Money_Selling_Price").ToString() / dsDetails.Rows(i)("Qty").ToString(), 2))
                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item(6, i).Value.ToString()
                    cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Money_Selling_Price").ToString()), 2))
                    ' The discount is fixed at "0", and Total_Price and Final_Price both hold the
                    ' rounded Money_Selling_Price.
                    cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Money_Selling_Price").ToString()), 2))
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item(13, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item(15, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item(16, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item(17, i).Value.ToString()
                    cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = String_Text
                    cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price").ToString()), 2))
                    cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Unit_Price_Equiv").ToString()), 2))
                    cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("Final_Price_Equiv").ToString()), 2))
                    cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("VAT_Percentage").ToString()), 2))
                    cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(i)("VAT_Amount").ToString()), 2))
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = tms.ToArray()
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(i)("G_Stock_Type").ToString()
                    cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(i)("G_Color").ToString()
                    cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(i)("Remarks").ToString()
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' SMS_Body cuts the description to its first 15 characters. For example, "Diamond
                ' Necklace 18K" becomes "Diamond Necklac", followed by "/", the column 23 text,
                ' and the final price from column 9.
                If DG_Details.Item(4, i).Value.Length > 15 Then
                    SMS_Body += DG_Details.Item(4, i).Value.ToString().Substring(0, 15) + "/" & String_Text & vbCrLf & Frm_Main.Main_Currency_Label & DG_Details.Item(9, i).Value.ToString() & vbCrLf
                Else
                    SMS_Body += DG_Details.Item(4, i).Value.ToString() + "/" & String_Text & vbCrLf & Frm_Main.Main_Currency_Label & DG_Details.Item(9, i).Value.ToString() & vbCrLf
                End If
                ' In Visual Basic, "\n" is not an escape sequence, so SMS_BODY2 gets a literal
                ' backslash and "n" before each " - " entry, while SMS_Body uses vbCrLf.
                SMS_BODY2 = SMS_BODY2 + " \n" & " - " + DG_Details.Item(4, i).Value.ToString() + "(" & String_Text & ")" & " $" + DG_Details.Item(9, i).Value.ToString()
                'Inc Counter
                i += 1
            Loop Until i = DG_Details.Rows.Count() - 1

        Catch
        End Try

        ' The print form is opened only when A4 or template 2 or 3 is ticked. Otherwise nothing is
        ' shown, but the balance lookup and the SMS still run.
        If CB_Print_A4.Checked = True Or CB_Invoice_Template2.Checked = True Or CB_Invoice_Template3.Checked = True Then
            If Frm_Main.Dynamic_Print_Layouts.Trim() = "1" Then
                ' The e-mail and invoice id are assigned before Show is called.
                Frm_Print_Consignment_Dynamic.Email = Email
                Frm_Print_Consignment_Dynamic.InvoiceID = I_ID
                Frm_Print_Consignment_Dynamic.Show()
            Else
                Frm_Print_Consignment_Dynamic.Email = Email
                Frm_Print_Consignment_Dynamic.InvoiceID = I_ID
                Frm_Print_Consignment_Dynamic.Show()
            End If

        End If
        ' The client's balance is read only after the invoice rows are written. DG_Temp just
        ' carries the single result cell into Balance_After.
        sql = "Select Account_balance from clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        ' If no client matches C_ID, the table is empty and Item(0, 0) throws. This exception is
        ' not caught, so no SMS is sent.
        Balance_After = DG_Temp.Item(0, 0).Value.ToString
        If CB_Send_SMS.Checked = True Then
            ' With the "Total Balance" template, the itemised SMS_Body built in the loop is
            ' replaced by a short text giving the consignment total and the balance. Any other
            ' template keeps the itemised text.
            If SMS_Template = "Total Balance" Then

                SMS_Body = "Dear " + T_Client_Name.Text + vbCrLf & "Your Consignment amount is " & Frm_Main.Main_Currency_Label & " " & T_Total.Text & vbCrLf & "Your Current Balance is " & Frm_Main.Main_Currency_Label & " " & Balance_After
            End If
            Send_SMS_To_Client()
        End If

    End Sub


End Class
