' Builds the printable copy of a consignment invoice in staging tables, then hands it to the
' print, SMS and receipt steps. It first clears Z_Invoice and Z_Invoice_Details for the current
' counter. It then writes one header row with totals, amounts in words, balances and VAT
' equivalents, and one detail row per item read from DG_Details and dsDetails, including a JPEG of
' the item image. Form-level values such as C_ID, I_ID, Entry_date, the Balance_* strings and
' sales_Sql must be set before Print_Invoice runs. After the rows are written it opens the chosen
' print forms with I_ID, re-reads the client balance, and may send an SMS and show the receipt
' form.
Imports System.Data.SqlClient
Imports System.IO
Imports DPFP
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports System.Text.RegularExpressions
Partial Public Class Frm_Operations_Consignment_Order
    Inherits Form

    '================ Start Print ================
    Sub Print_Invoice()

        ' Both SMS texts start with the client name. The item loop appends one part per item to
        ' each, and the chosen SMS template may later replace SMS_Body entirely.
        SMS_Body = "Dear " + T_Client_Name.Text + vbCrLf + "Jewelry details:" + vbCrLf
        SMS_BODY2 = "Dear " + T_Client_Name.Text
        ' With split charges the money total replaces T_Total. Every later use of T_Total.Text
        ' then works on the money part only: the amount in words, the equivalent, Subtotal and the
        ' SMS.
        If CB_Split_Charges.Checked = True Then
            T_Total.Text = T_Total_Money.Text

        End If
        ' Rows already stored under this Counter are removed from both staging tables before
        ' anything is inserted, so the rows written below are the ones left for the counter. A
        ' Nothing counter is sent as an empty string.
        sql = " Delete Z_Invoice where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = If(Frm_Main.Counter, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Delete  Z_Invoice_Details where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = If(Frm_Main.Counter, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The lookups below pick currencies by index: 0 USD, 1 LBP, 2 AED, 3 QR. This matches the
        ' order of these adds when the list starts empty.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.LBP))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.AED))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.QR))
        Dim VAT_Total_Number_Format As String = "0"
        Dim INVOICE_TEXT As String = ""
        ' When sales VAT is on, the amount in words uses the VAT-inclusive T_Total_TTC; otherwise
        ' it uses T_Total. AED and QR main currencies get their own wording, and any other label
        ' is worded as USD. A failed conversion, such as non-numeric text, is swallowed and leaves
        ' INVOICE_TEXT empty.
        If Frm_Main.Sales_VAT_Calculations = "1" Then

            Try
                If Frm_Main.Main_Currency_Label = "AED" Then
                    Dim obj1 As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(2))
                    INVOICE_TEXT = obj1.ConvertToEnglish()
                ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                    Dim obj1 As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(3))
                    INVOICE_TEXT = obj1.ConvertToEnglish()


                Else
                    Dim obj1 As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(0))
                    INVOICE_TEXT = obj1.ConvertToEnglish()

                End If
            Catch
            End Try
        Else
            Try
                If Frm_Main.Main_Currency_Label = "AED" Then
                    Dim obj1 As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(2))
                    INVOICE_TEXT = obj1.ConvertToEnglish()
                ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                    Dim obj1 As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(3))
                    INVOICE_TEXT = obj1.ConvertToEnglish()

                Else
                    Dim obj1 As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(0))
                    INVOICE_TEXT = obj1.ConvertToEnglish()

                End If
            Catch
            End Try
        End If
        Dim INVOICE_TEXT_Equivalent As String
        ' The equivalent amount and the VAT equivalent both use the selling rate, rounded to 2
        ' decimals. In "Multiply" mode the amount is divided by the rate; otherwise it is
        ' multiplied. For example, a total of 200 with rate 4 gives 50 in Multiply mode and 800
        ' otherwise.
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            If Frm_Main.Currency_Control = "Multiply" Then
                INVOICE_TEXT_Equivalent = CStr(Math.Round(CDbl(T_Total_TTC.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2))
                VAT_Total_Number_Format = CStr(Math.Round(CDbl(T_Total_VAT.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2))
            Else
                INVOICE_TEXT_Equivalent = CStr(Math.Round(CDbl(T_Total_TTC.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2))
                VAT_Total_Number_Format = CStr(Math.Round(CDbl(T_Total_VAT.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2))
            End If
        Else
            If Frm_Main.Currency_Control = "Multiply" Then
                INVOICE_TEXT_Equivalent = CStr(Math.Round(CDbl(T_Total.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2))
                VAT_Total_Number_Format = CStr(Math.Round(CDbl(T_Total_VAT.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2))
            Else
                INVOICE_TEXT_Equivalent = CStr(Math.Round(CDbl(T_Total.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2))
                VAT_Total_Number_Format = CStr(Math.Round(CDbl(T_Total_VAT.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2))
            End If

        End If

        ' The equivalent is spelled out in the secondary currency. Here an unmatched label falls
        ' back to LBP (index 1) rather than USD. Errors again leave the text empty.
        Dim INVOICE_TEXT1 As String = ""
        Try
            If Frm_Main.Secondary_Currency_Label = "AED" Then
                Dim obj As New ToWord(Convert.ToDecimal(INVOICE_TEXT_Equivalent), currencies(2))
                Dim result As String = obj.ConvertToEnglish
                INVOICE_TEXT1 = result
            ElseIf Frm_Main.Secondary_Currency_Label = "QR" Then
                Dim obj As New ToWord(Convert.ToDecimal(INVOICE_TEXT_Equivalent), currencies(3))
                Dim result As String = obj.ConvertToEnglish
                INVOICE_TEXT1 = result
            ElseIf Frm_Main.Secondary_Currency_Label = "USD" Then
                Dim obj As New ToWord(Convert.ToDecimal(INVOICE_TEXT_Equivalent), currencies(0))
                Dim result As String = obj.ConvertToEnglish
                INVOICE_TEXT1 = result
            Else
                Dim obj As New ToWord(Convert.ToDecimal(INVOICE_TEXT_Equivalent), currencies(1))
                Dim result As String = obj.ConvertToEnglish
                INVOICE_TEXT1 = result
            End If
        Catch
        End Try
        ' Nothing values are replaced with empty strings before they become parameters of the
        ' header insert.
        If Payment_Method Is Nothing Then
            Payment_Method = ""
        End If
        If MOF Is Nothing Then
            MOF = ""
        End If
        If Address Is Nothing Then
            Address = ""
        End If


        ' Sets the balance note printed on the invoice. Reprints from the report screen say so,
        ' CASH and VISA payments show as settled, and every other payment type points the client
        ' to a receipt or statement.
        Dim Client_Balance As String
        If Receiver = "Report" Then
            Client_Balance = "Invoice Re-Print"
        Else
            If Payment_Type = "CASH" Or Payment_Type = "VISA" Then
                Client_Balance = "Invoice Settled"
            Else
                Client_Balance = "Check Receipt / Statement"
            End If
        End If

        ' Reads the client's current money and gold balances for the header. The client row must
        ' exist, since Rows(0) on an empty result throws.
        sql = "Select Account_Balance, Account_Balance_Gold from Clients where ID =@C_ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = If(C_ID, "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dsBalance As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsBalance)
        con.Close()
        ' These balances are read before this invoice's detail rows are written.
        ' Current_Balance_Gold is also quoted later in the split-charges SMS.
        Dim Balance_After_USD As String = dsBalance.Rows(0).Item("Account_Balance")
        Dim Current_Balance_Gold As String = dsBalance.Rows(0).Item("Account_Balance_Gold")

        ' NEW ADDED , ADD EXCHANGE RATE TO ACUNT FOR THE CASE IF THE ENTRY DATE LOCATES INBETWEEN START AND END DATE

        sql = "Select Rate from Setup_VAT_Exchange_Rate
                            where @Entry_Date 
                             between start_Date and End_Date and Delete_Flag='0' "
        ' Looks up the VAT exchange rate whose start and end dates enclose the entry date,
        ' skipping rows flagged as deleted.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = If(Entry_date, "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dsExch As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsExch)
        con.Close()
        Dim VAT_EX_RATE As String
        Dim VAT_EQUIVALENT As String

        ' The first matching rate is used. When no row matches, Rows(0) throws and the rate falls
        ' back to "1".
        Try
            VAT_EX_RATE = CStr(dsExch.Rows(0).ItemArray(0))
        Catch
            VAT_EX_RATE = "1"
        End Try


        ' VAT_EQUIVALENT follows the same Multiply rule but uses the VAT period rate instead of
        ' the selling rate. VAT of 15 with rate 3 gives 5 in Multiply mode and 45 otherwise. With
        ' the fallback rate of 1 it equals the VAT itself.
        If Frm_Main.Currency_Control = "Multiply" Then
            VAT_EQUIVALENT = CStr(Math.Round(CDbl(T_Total_VAT.Text) / CDbl(VAT_EX_RATE), 2))
        Else
            VAT_EQUIVALENT = CStr(Math.Round(CDbl(T_Total_VAT.Text) * CDbl(VAT_EX_RATE), 2))
        End If


        ' 30/09/2018
        If Balance_Before = "" Then
            ' In VB a Nothing string also compares equal to "", so both empty and Nothing balances
            ' are stored as "0".
            Balance_Before = "0"
        End If

        If Balance_Before_Gold = "" Then
            Balance_Before_Gold = "0"
        End If

        If Balance_After = "" Then
            Balance_After = "0"
        End If

        If Balance_After_Gold = "" Then
            Balance_After_Gold = "0"
        End If

        ' Writes exactly one header row for the counter. Balance_USD and Balance_Gold hold the
        ' balances just read from Clients, while Balance_Before/After hold the values prepared on
        ' the form.
        sql = "Insert into Z_Invoice (Balance_Before, 
                  Balance_Before_Gold, Balance_After, Balance_After_Gold,
VAT_Exchange_Rate, VAT_Equivalent,Invoice_Number_Barcode,Balance,Balance_USD,
Balance_Gold,Payment_Method,Client_Balance,MOF,Counter,Entry_Date, 
                    Invoice_id, Total,Total_Equiv, C_ID, Client_Name, Phone, Address
            ,Invoice_Text,Invoice_Text1,Gold_Ounce,Total_Tax,Total_TTC,
                    Invoice_Remarks,Total_Gold,Subtotal) values 
           (@Balance_Before, 
                  @Balance_Before_Gold, @Balance_After, @Balance_After_Gold,@VAT_Exchange_Rate, @VAT_Equivalent,@Invoice_Number_Barcode,@Balance,@Balance_USD,@Balance_Gold,@Payment_Method,@Client_Balance,@MOF,@Counter,@Entry_Date, @Invoice_id, @Total,@Total_Equiv, @C_ID, @Client_Name, @Phone, @Address
            ,@Invoice_Text,@Invoice_Text1,@Gold_Ounce,@Total_Tax,@Total_TTC,@Invoice_Remarks,@Total_Gold,@Subtotal) "

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = MOF
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_date
        'NEW 06/01/2019 , Solving InvoiceID Equal to New
        cmd.Parameters.Add("@Invoice_id", SqlDbType.NVarChar).Value = I_ID

        ' The invoice ID is stored wrapped in asterisks here, while @Invoice_id keeps the bare ID;
        ' for example, 1045 is stored as *1045*.
        cmd.Parameters.Add("@Invoice_Number_Barcode", SqlDbType.NVarChar).Value = "*" + I_ID + "*"

        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        cmd.Parameters.Add("@Client_Name", SqlDbType.NVarChar).Value = T_Client_Name.Text
        cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = Mobile.ToString
        cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
        cmd.Parameters.Add("@Gold_Ounce", SqlDbType.NVarChar).Value = Frm_Main.Gold_Ounce
        cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
        ' The Balance column receives TQTy; the money balances go to the Balance_* columns
        ' instead.
        cmd.Parameters.Add("@Balance", SqlDbType.NVarChar).Value = TQTy
        ' 30/09/2018
        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
        cmd.Parameters.Add("@Balance_Before_Gold", SqlDbType.NVarChar).Value = Balance_Before_Gold
        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
        cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold

        ' If a conversion to words failed above, these texts are stored as empty strings.
        cmd.Parameters.Add("@Invoice_Text", SqlDbType.NVarChar).Value = INVOICE_TEXT
        cmd.Parameters.Add("@Invoice_Text1", SqlDbType.NVarChar).Value = INVOICE_TEXT1
        cmd.Parameters.Add("@Client_Balance", SqlDbType.NVarChar).Value = Client_Balance
        cmd.Parameters.Add("@Balance_USD", SqlDbType.NVarChar).Value = Balance_After_USD
        cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = Current_Balance_Gold
        cmd.Parameters.Add("@Total_Tax", SqlDbType.NVarChar).Value = T_Total_VAT.Text
        cmd.Parameters.Add("@Total_Tax_Equivalent", SqlDbType.NVarChar).Value = VAT_Total_Number_Format
        cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text
        cmd.Parameters.Add("@Payment_Method", SqlDbType.NVarChar).Value = Payment_Method
        cmd.Parameters.Add("@Total_Gold", SqlDbType.NVarChar).Value = T_Total_Gold_995.Text
        cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
        ' Total_Equiv stores the rounded equivalent figure, while Invoice_Text1 stores the same
        ' amount spelled out.
        cmd.Parameters.Add("@Total_Equiv", SqlDbType.NVarChar).Value = INVOICE_TEXT_Equivalent.ToString
        ' Subtotal is computed from the text boxes at insert time: a total of 115 with VAT of 15
        ' stores 100. With split charges, the total here is the money total copied at the start.
        cmd.Parameters.Add("@Subtotal", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Total.Text) - CDbl(T_Total_VAT.Text), 2)
        cmd.Parameters.Add("@VAT_Exchange_Rate", SqlDbType.NVarChar).Value = VAT_EX_RATE
        cmd.Parameters.Add("@VAT_Equivalent", SqlDbType.NVarChar).Value = VAT_EQUIVALENT
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        '******************************* Z_Details Start*********************
        'Note : Z_Detail include both services & stocks

        If Frm_Main.Group_Sales_By_Description.Trim = "1" Then
            ' Grouping by description is valid and stock only 
            sql = " Select '0','0','0',Description,Sum(PRICE) as [Price],Sum(QTY) as [Qty]
                ,Sum(TOTAL_PRICE) as [Total_Price],  Item_Discount,Sum(Final_Price) as [Final_Price], '',Stock_Type,Inventory_Type, Sum(Weight_Gold) as [Weight_Gold],Sum(Weight_Silver) as [Weight_Silver], 
                Sum(Weight_Diamond_A) as [Weight_Diamond_A] ,Sum(Weight_Diamond_B) as [Weight_Diamond_B]
                ,Sum(Weight_OS) as [Weight_OS],sum(Cost_Price) as [Cost_Price]
                ,Item_Type,
                     SUM(CAST(MD_Stones_Qty AS numeric(18, 2))),
SUM(CAST(OD_Stones_Qty AS numeric(18, 2))),
SUM(CAST(CS_Stones_Qty AS numeric(18, 2))),'','',''
                       ,Sum(Unit_Price) as [Unit_Price],Sum(Unit_Price_Equiv) as [Unit_Price_Equiv] ,
                       Sum(Final_Price_Equiv) as [Final_Price_Equiv] 
                            ,Sum(Money_Selling_Price) as [Money_Selling_Price],Sum(Weight_995) as [Weight_995] ,
                       Sum(Weight_Platinum) as [Weight_Platinum],VAT_Percentage,Sum(VAT_Amount) as [VAT_Amount],'', G_Stock_Type,G_Color,Remarks,'',''
                            
                        from ( " & sales_Sql & " ) as Temp

                        Group by Item_Discount,Description,
                Stock_Type,Inventory_Type, Item_Type,
                   VAT_Percentage,G_Stock_Type,G_Color,Remarks
                        "
            ' When grouping by description is on, the item rows are re-queried from sales_Sql and
            ' summed per description, discount, stock and inventory type, item type, VAT
            ' percentage, G_Stock_Type, G_Color and remarks. The loop reads the grid by column
            ' position, so the order of columns selected here decides what each index returns.
            dsDetails.Clear()
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)

            Rows_Count = 0
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsDetails)
            con.Close()
            ' Rebinding replaces the rows the grid showed, so Rows.Count in the loop test now
            ' counts grouped rows.
            DG_Details.DataSource = dsDetails
        End If

        ' Do...Loop Until runs the body before testing, so row 0 is always read. The loop ends
        ' once s reaches Rows.Count - 1; for example, with 4 grid rows it handles rows 0, 1 and 2.
        Dim s As Int16
        s = 0
        Do
            Dim Weight_String As String
            ' The weight text comes from grid column 23. For one specific business name, slashes
            ' in it become line breaks so each weight sits on its own line, in both the detail row
            ' and the SMS.
            Weight_String = DG_Details.Item(23, s).Value.ToString
            If Frm_Main.Business_Name = "Sample Boutique" Then Weight_String = Weight_String.Replace("/", vbCrLf)
            Dim Location As String
            Location = DG_Details.Item(20, s).Value.ToString
            Location = DG_Details.Item(21, s).Value.ToString
            Location = DG_Details.Item(22, s).Value.ToString
            Location = DG_Details.Item(23, s).Value.ToString
            Location = DG_Details.Item(24, s).Value.ToString
            ' Inventory_Type and Stock_Id are form-level fields overwritten for each row, so after
            ' the loop they hold the values of the last row handled.
            Inventory_Type = DG_Details.Item(12, s).Value.ToString
            Stock_Id = DG_Details.Item(2, s).Value.ToString

            ' The previous picture is kept so it can be disposed once the new one is in place.
            Dim Old_Image As Image = PictureBox1.BackgroundImage
            If Frm_Main.Images_Location = "DB" Then
                Try
                    ' In DB mode the bytes come from the row's Image_DB column. Copying into a new
                    ' Bitmap lets the stream be disposed, since an image made by FromStream needs
                    ' its stream kept open. Any failure leaves the picture empty.
                    Dim cc2 = New MemoryStream(CType(dsDetails.Rows(s)("Image_DB"), Byte()))
                    Using cc2_Image As Image = System.Drawing.Image.FromStream(cc2)
                        PictureBox1.BackgroundImage = New Bitmap(cc2_Image)
                    End Using
                    cc2.Dispose()
                Catch
                    PictureBox1.BackgroundImage = Nothing

                End Try
            Else
                Try

                    ' Otherwise the path in grid column 24 is loaded through Load_Image_Copy. The
                    ' same path is also stored as the @Image text in both detail inserts.
                    PictureBox1.BackgroundImage = Load_Image_Copy(DG_Details.Item(24, s).Value.ToString)

                Catch

                    PictureBox1.BackgroundImage = Nothing
                End Try
            End If
            ' The old image is disposed only after PictureBox1 holds its replacement, so the
            ' control never points at a disposed image.
            If Old_Image IsNot Nothing Then Old_Image.Dispose()
            ' imageStream receives a JPEG of the picture, resized and padded at scale 1.0, or
            ' compressed when Compress_Images is "1". If there is no picture or encoding fails, a
            ' plain white 100 by 100 JPEG is written instead, so @Image_DB always gets image
            ' bytes.
            Dim imageStream As New MemoryStream()
            Try
                Dim bmp1 As New Bitmap(PictureBox1.BackgroundImage)
                Dim FinalBmp As Image
                If Frm_Main.Compress_Images <> "1" Then
                    FinalBmp = ResizeAndPadImage(bmp1, 1.0)
                Else
                    FinalBmp = ResizeAndPadImageWithCompression(bmp1, 1.0, 500)

                End If

                ' The resized bitmap and its source are disposed once encoded; only the bytes in
                ' imageStream are carried into the insert.
                FinalBmp.Save(imageStream, Imaging.ImageFormat.Jpeg)
                FinalBmp.Dispose()
                bmp1.Dispose()
            Catch
                ' Set no image if appropriate
                Dim bmp1 As New Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(bmp1)
                    g.Clear(Color.White)
                End Using
                bmp1.Save(imageStream, Imaging.ImageFormat.Jpeg)
                bmp1.Dispose()
            End Try

            ' 11/12/2018

            Dim Clarity, Stone_Color, Certificate_Type, Certificate_Number, Dimensions, Cut, Stock_Type As String
            Clarity = dsDetails.Rows(s).Item("Clarity").ToString
            ' Weight_995 is a form-level field and is left holding the last row's value after the
            ' loop.
            Weight_995 = dsDetails.Rows(s).Item("Weight_995").ToString
            Stone_Color = dsDetails.Rows(s).Item("Stone_Color").ToString
            Certificate_Type = dsDetails.Rows(s).Item("Certificate_Type").ToString
            Certificate_Number = dsDetails.Rows(s).Item("Certificate_Number").ToString
            Dimensions = dsDetails.Rows(s).Item("Dimensions").ToString
            Cut = dsDetails.Rows(s).Item("Cut").ToString
            Stock_Type = dsDetails.Rows(s).Item("Stock_Type").ToString


            ' Without split charges, the detail row copies the grid's prices and discount and adds
            ' diamond details (clarity, stone colour, certificate, dimensions, cut). Grid row s
            ' and dsDetails row s are read together, so both must describe the same item in the
            ' same order.
            If CB_Split_Charges.Checked = False Then

                sql = "insert into Z_Invoice_Details ( location, G_Tagged_Weight_Gold,Weight_995, Barcode2,Employee,Counter, 
                    Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,Color,
                Remarks,Clarity, Stone_Color, Certificate_Type, Certificate_Number, Dimensions,Cut,Size) Values 
                    (@location,@G_Tagged_Weight_Gold, @Weight_995,@Barcode2,@Employee,@Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks,@Clarity, @Stone_Color, @Certificate_Type, @Certificate_Number, @Dimensions,@Cut,@Size) "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                ' Barcode2 holds the item barcode wrapped in asterisks, while Barcode keeps it
                ' bare.
                cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" + DG_Details.Item(3, s).Value.ToString + "*"
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item(24, s).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, s).Value.ToString
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item(6, s).Value.ToString
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_995", s).Value.ToString
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, s).Value.ToString
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Details.Item(5, s).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = DG_Details.Item(7, s).Value.ToString
                cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = DG_Details.Item(8, s).Value.ToString
                cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = DG_Details.Item(9, s).Value.ToString


                ' The price equivalents and VAT values are parsed from the table row and rounded
                ' to 2 decimals before storing; for example, 12.3456 becomes 12.35.
                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Unit_Price").ToString), 2))
                cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Unit_Price_Equiv").ToString), 2))
                cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Final_Price_Equiv").ToString), 2))
                cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("VAT_Percentage").ToString), 2))
                cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("VAT_Amount").ToString), 2))

                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item(13, s).Value.ToString
                cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item(15, s).Value.ToString
                cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item(16, s).Value.ToString
                cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item(17, s).Value.ToString
                cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = Weight_String

                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Stock_Type").ToString
                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Color").ToString
                cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Size").ToString
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Remarks").ToString


                cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Clarity").ToString
                cmd.Parameters.Add("@Stone_Color", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Stone_Color").ToString
                cmd.Parameters.Add("@Certificate_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Certificate_Type").ToString
                cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Certificate_Number").ToString
                cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Dimensions").ToString
                cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Cut").ToString
                cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Location").ToString

                ' When the row has no tagged gold weight, the plain gold weight from grid column
                ' 13 is stored in its place.
                If dsDetails.Rows(s).Item("G_Tagged_Weight_Gold").ToString = "" Then
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item(13, s).Value.ToString
                Else
                    cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("G_Tagged_Weight_Gold").ToString
                End If
                ' ToArray copies the whole stream regardless of its position, giving the complete
                ' JPEG for the binary Image parameter.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = CType(imageStream.ToArray(), Byte())



                ' Finally closes the connection even if the insert throws; the exception still
                ' leaves the method and stops the loop.
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
            Else
                ' With split charges, only the money part of each item is written. The price is
                ' Money_Selling_Price divided by Qty, Total and Final price are
                ' Money_Selling_Price, and the discount is forced to "0". For example, a money
                ' selling price of 300 on Qty 3 stores price 100 and totals of 300. No diamond
                ' detail columns are written, and Stock_Type comes from G_Stock_Type.
                sql = "insert into Z_Invoice_Details ( location,Weight_995,Employee,Barcode2,Counter, Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,Color,Remarks,Size) Values 
                (@location,@Weight_995,@Employee,@Barcode2, @Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks,@Size) "


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" + DG_Details.Item(3, s).Value.ToString + "*"
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item(24, s).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, s).Value.ToString
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, s).Value.ToString
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Money_Selling_Price").ToString) / CDbl(dsDetails.Rows(s).Item("Qty").ToString), 2))
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item(6, s).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Money_Selling_Price").ToString), 2))
                cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Money_Selling_Price").ToString), 2))
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item(13, s).Value.ToString
                cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item(15, s).Value.ToString
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_995", s).Value.ToString

                cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item(16, s).Value.ToString
                cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item(17, s).Value.ToString
                cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = Weight_String

                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Unit_Price").ToString), 2))
                cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Unit_Price_Equiv").ToString), 2))
                cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("Final_Price_Equiv").ToString), 2))
                cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("VAT_Percentage").ToString), 2))
                cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(s).Item("VAT_Amount").ToString), 2))
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = CType(imageStream.ToArray(), Byte())

                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("G_Stock_Type").ToString
                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Color").ToString
                cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Size").ToString
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Remarks").ToString
                cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = dsDetails.Rows(s).Item("Location").ToString

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            End If



            'NEW , 03/01/2019
            If DG_Details.Item(4, s).Value.Length > 15 Then
                ' Descriptions longer than 15 characters are cut for the SMS: "Diamond Necklace
                ' Set" becomes "Diamond Necklac". The line continues with "/", the weight text,
                ' then the main currency label and the final price from column 9.
                SMS_Body = SMS_Body & DG_Details.Item(4, s).Value.ToString.Substring(0, 15) & "/" & Weight_String & vbCrLf & Frm_Main.Main_Currency_Label & DG_Details.Item(9, s).Value.ToString & vbCrLf
            Else
                SMS_Body = SMS_Body & DG_Details.Item(4, s).Value.ToString & "/" & Weight_String & vbCrLf & Frm_Main.Main_Currency_Label & DG_Details.Item(9, s).Value.ToString & vbCrLf
            End If


            ' SMS_BODY2 gets one segment per item. In VB, " \n - " holds a literal backslash and n
            ' rather than a line break, and the price is prefixed with "$" whatever the currency
            ' label.
            SMS_BODY2 = SMS_BODY2 & " \n - " & DG_Details.Item(4, s).Value.ToString & "(" & Weight_String & ") $" & DG_Details.Item(9, s).Value.ToString

            s = s + 1
        Loop Until s = DG_Details.Rows.Count - 1
        '*********************Z_Inovice_Details End**********************
        If CB_Print_A4.Checked = True Or CB_Invoice_Template2.Checked = True Or CB_Invoice_Template3.Checked = True Then

            ' Split_Flag tells the consignment print form whether this is a split-charges invoice.
            ' The form opens when A4 or either alternate template is ticked, and receives the
            ' email and invoice ID before Show.
            If CB_Split_Charges.Checked = True Then Frm_Print_Consignment_Dynamic.Split_Flag = "1" Else Frm_Print_Consignment_Dynamic.Split_Flag = "0"
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Consignment_Dynamic.Email = Email
                Frm_Print_Consignment_Dynamic.InvoiceID = I_ID
                Frm_Print_Consignment_Dynamic.Show()
            Else
                Frm_Print_Consignment_Dynamic.Email = Email
                Frm_Print_Consignment_Dynamic.InvoiceID = I_ID
                Frm_Print_Consignment_Dynamic.Show()
            End If

        End If


        ' The money balance is read again after the staging rows are written and placed in
        ' Balance_After through DG_Temp cell (0,0). The "Total Balance" SMS quotes this value.
        sql = "Select Account_balance from clients where id=@C_ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = If(C_ID, "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dsTempBalance As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsTempBalance)
        con.Close()
        DG_Temp.DataSource = dsTempBalance
        Balance_After = DG_Temp.Item(0, 0).Value.ToString

        If CB_Send_SMS.Checked = True Then

            ' "Total Balance" and "Informative" replace the item list built in the loop; with any
            ' other template the per-item SMS_Body is sent. Under split charges, the balance
            ' message also reports the gold amount and the gold balance read from Clients before
            ' the inserts.
            If SMS_Template = "Total Balance" Then
                If CB_Split_Charges.Checked = True Then
                    SMS_Body = "Dear " + T_Client_Name.Text + vbCrLf + "Your Invoice amount is " + Frm_Main.Main_Currency_Label + " " + T_Total.Text + vbCrLf + "Gold amount is " + T_Total_Gold_995.Text + "(g)" + vbCrLf + "Your Current Balance is " + Frm_Main.Main_Currency_Label + " " + Balance_After + vbCrLf + "Your Gold Balance is " + Current_Balance_Gold + vbCrLf + Frm_Main.Sales_SMS_Template

                Else
                    SMS_Body = "Dear " + T_Client_Name.Text + vbCrLf + "Your Invoice amount is " + Frm_Main.Main_Currency_Label + " " + T_Total.Text + vbCrLf + "Your Current Balance is " + Frm_Main.Main_Currency_Label + " " + Balance_After + vbCrLf + Frm_Main.Sales_SMS_Template
                End If
            ElseIf SMS_Template = "Informative" Then
                SMS_Body = "Dear " + T_Client_Name.Text + vbCrLf + Frm_Main.Sales_SMS_Template
            End If

            ' Runs only when sending is ticked, after SMS_Body has its final text.
            Send_SMS_To_Client()

        End If
        If CB_Print_Invoice_Receipt.Checked = True Then
            ' When Print_Double_Invoice is "1", the receipt form gets its email and invoice ID and
            ' Show is called twice; otherwise it is called once.
            If Frm_Main.Print_Double_Invoice = "1" Then
                Frm_Print_Invoice_Receipt.Email = Email
                Frm_Print_Invoice_Receipt.InvoiceID = I_ID
                Frm_Print_Invoice_Receipt.Show()
                Frm_Print_Invoice_Receipt.Email = Email
                Frm_Print_Invoice_Receipt.InvoiceID = I_ID
                Frm_Print_Invoice_Receipt.Show()

            Else
                Frm_Print_Invoice_Receipt.Email = Email
                Frm_Print_Invoice_Receipt.InvoiceID = I_ID
                Frm_Print_Invoice_Receipt.Show()
            End If
        End If

    End Sub

End Class
