' Stages the current sale into the Z_Invoice and Z_Invoice_Details tables under the key
' Frm_Main.Counter, then uses those rows and the form fields to print and message the client. The
' method first clears this Counter's rows. It then works out the totals in words and the
' secondary-currency amounts, reads the client's balances and the VAT exchange rate, and inserts
' one header row. Next it walks the detail grid, which may first be regrouped by description. For
' each line it turns the picture into JPEG bytes, inserts a detail row and adds the line to two
' SMS texts. Finally it can open an A4 print form, send an SMS and print a receipt report. Each
' line is read from DG_Details and from dsDetails at the same index i, so the grid rows and the
' table rows must stay in the same order.
Imports SyriLix.CurrencyInfo

Imports System.ComponentModel

Imports System.IO
Imports System.Net.Mail
Imports System.Drawing
Imports Newtonsoft.Json.Linq

Partial Public Class Frm_Operations_Quotation_Order
    Inherits Form

    Sub Print_Invoice()

        ' SMS_Body starts with a greeting and a heading, and the detail loop adds one block per
        ' item. A "Total Balance" or "Informative" template later replaces the whole text.
        ' SMS_BODY2 is a second, more compact text built in parallel from the same lines.
        SMS_Body = "Dear " & T_Client_Name.Text & Environment.NewLine & "Jewelry details:" & Environment.NewLine


        SMS_BODY2 = "Dear " & T_Client_Name.Text

        ' With split charges, T_Total is overwritten with the money-only total before anything
        ' else reads it. The amount in words, the secondary equivalent, the subtotal and the SMS
        ' amount all use this copied value.
        If CB_Split_Charges.Checked = True Then
            T_Total.Text = T_Total_Money.Text
        End If

        'Store Data In Z_Invoice
        'Delete all data from DB that matches With This User Counter
        sql = " Delete Z_Invoice where counter=@Counter "
        ' Both scratch tables are emptied for this Counter before any insert. The report query at
        ' the end joins them by Counter alone, so without these deletes the printout would also
        ' pick up rows left from an earlier invoice on the same Counter.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        sql = "Delete  Z_Invoice_Details where counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' Adding Currencies:
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        ' The ToWord calls below pick currencies by list position: 2 for AED, 3 for QR, 0 as the
        ' main fallback and 1 as the secondary fallback. These positions follow the order of the
        ' four Add calls here.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.LBP))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.AED))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.QR))


        ' Total_VAT holds the VAT amount after conversion with LBP_RATE_SELL further down. It
        ' starts as "0" so that it has a value even before that branch runs.
        Dim Total_VAT As String = "0"

        'Getting Text
        Dim Secondary_Currency_Total_Words As String
        Dim Main_Currency_Total_Words As String = ""

        ' When Sales_VAT_Calculations is "1", the amount in words comes from the tax-inclusive
        ' total T_Total_TTC; otherwise it comes from T_Total. The currency is AED or QR when the
        ' main label matches, and USD for any other label. If the text is not a valid decimal, the
        ' empty Catch leaves the words as "".
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            Try
                If Frm_Main.Main_Currency_Label = "AED" Then
                    Dim toword As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(2))
                    Main_Currency_Total_Words = toword.ConvertToEnglish()

                ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                    Dim toword As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(3))
                    Main_Currency_Total_Words = toword.ConvertToEnglish()

                Else
                    Dim toword As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(0))
                    Main_Currency_Total_Words = toword.ConvertToEnglish()
                End If
            Catch
            End Try
        Else
            Try
                If Frm_Main.Main_Currency_Label = "AED" Then
                    Dim toword As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(2))
                    Main_Currency_Total_Words = toword.ConvertToEnglish()

                ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                    Dim toword As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(3))
                    Main_Currency_Total_Words = toword.ConvertToEnglish()
                Else
                    Dim toword As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(0))
                    Main_Currency_Total_Words = toword.ConvertToEnglish()
                End If

            Catch
            End Try
        End If

        Dim Total_Money As String
        ' Total_Money is the invoice total expressed in the secondary currency. In "Multiply" mode
        ' the main amount is divided by LBP_RATE_SELL; in any other mode it is multiplied. For
        ' example, a total of 1000 with a rate of 4 gives 250 in Multiply mode and 4000 otherwise,
        ' rounded to 2 decimals. The text boxes are converted to Double implicitly, so non-numeric
        ' text throws here.
        If Frm_Main.Sales_VAT_Calculations = "1" Then

            If Frm_Main.Currency_Control = "Multiply" Then
                Total_Money = Math.Round(T_Total_TTC.Text / Frm_Main.LBP_RATE_SELL, 2)
                Total_VAT = Math.Round(T_Total_VAT.Text / Frm_Main.LBP_RATE_SELL, 2)
            Else
                Total_Money = Math.Round(T_Total_TTC.Text * Frm_Main.LBP_RATE_SELL, 2)
                Total_VAT = Math.Round(T_Total_VAT.Text * Frm_Main.LBP_RATE_SELL, 2)
            End If
        Else
            If Frm_Main.Currency_Control = "Multiply" Then
                Total_Money = Math.Round(T_Total.Text / Frm_Main.LBP_RATE_SELL, 2)
                Total_VAT = Math.Round(T_Total_VAT.Text / Frm_Main.LBP_RATE_SELL, 2)
            Else
                Total_Money = Math.Round(T_Total.Text * Frm_Main.LBP_RATE_SELL, 2)
                Total_VAT = Math.Round(T_Total_VAT.Text * Frm_Main.LBP_RATE_SELL, 2)
            End If
        End If


        ' Writes the secondary total in words using the secondary label. Any label that is not
        ' AED, QR or USD falls back to LBP. If the conversion fails, the text stays "" and the
        ' header row still gets inserted.
        Secondary_Currency_Total_Words = ""
        Try
            If Frm_Main.Secondary_Currency_Label = "AED" Then

                Dim toword As New ToWord(Convert.ToDecimal(Total_Money), currencies(2))
                Dim res = toword.ConvertToEnglish()
                Secondary_Currency_Total_Words = res
            ElseIf Frm_Main.Secondary_Currency_Label = "QR" Then
                Dim toword As New ToWord(Convert.ToDecimal(Total_Money), currencies(3))
                Dim res = toword.ConvertToEnglish()
                Secondary_Currency_Total_Words = res
            ElseIf Frm_Main.Secondary_Currency_Label = "USD" Then
                Dim toword As New ToWord(Convert.ToDecimal(Total_Money), currencies(0))
                Dim res = toword.ConvertToEnglish()
                Secondary_Currency_Total_Words = res
            Else
                Dim toword As New ToWord(Convert.ToDecimal(Total_Money), currencies(1))
                Dim res = toword.ConvertToEnglish()
                Secondary_Currency_Total_Words = res
            End If
        Catch
        End Try

        'Saving Client Details
        If Payment_Method Is Nothing Then Payment_Method = ""
        ' Payment_Method, MOF and Address are set to empty text when Nothing, so the header insert
        ' gets a string value for each of them.
        If MOF Is Nothing Then MOF = ""
        If Address Is Nothing Then Address = ""

        ' State is a printed status line and is stored in the Client_Balance column. Receiver
        ' "Report" marks a re-print. CASH or VISA payments count as settled, and every other
        ' payment type is sent to a receipt or statement.
        Dim State As String

        If Receiver = "Report" Then
            State = "Invoice Re-Print"
        ElseIf Payment_Type = "CASH" Or Payment_Type = "VISA" Then
            State = "Invoice Settled"
        Else
            State = "Check Receipt / Statement"
        End If

        ' Reads the client's money and gold balances for the header row and for the gold line of
        ' the "Total Balance" SMS. C_ID must match a Clients row: if it doesn't, Rows(0) throws
        ' and nothing after this point runs, even though the scratch tables are already empty.
        sql = "Select Account_Balance, Account_Balance_Gold from Clients where ID =@C_ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Bonus As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Bonus)
        con.Close()
        ' The values are taken as they are stored and converted to String. A NULL balance would
        ' fail this conversion.
        Dim Account_Balance As String = dt_Bonus.Rows(0)("Account_Balance")
        Dim Account_Balance_Gold As String = dt_Bonus.Rows(0)("Account_Balance_Gold")
        'Persist VAT RATE
        'Getting VAt Exchange Rate
        sql = "Select Rate from Setup_VAT_Exchange_Rate
                            where @Entry_Date 
                             between start_Date and End_Date and Delete_Flag='0' "
        ' Looks up the VAT exchange rate whose start-to-end date range contains Entry_date,
        ' ignoring rows marked deleted. Entry_date is passed as NVarChar, so the server converts
        ' it when comparing it with the date columns.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_date
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Vat As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Vat)
        con.Close()
        Dim Exchange_Rate As String
        ' If no rate range covers the entry date, Rows(0) throws and the rate defaults to "1".
        ' With a rate of 1 the VAT equivalent equals the VAT amount.
        Try
            Exchange_Rate = dt_Vat.Rows(0).ItemArray(0)
        Catch
            Exchange_Rate = "1"
        End Try
        Dim Total_VAT_Equivalent As String
        ' Converts the VAT amount with the VAT exchange rate in the same direction as the totals
        ' above. For example, VAT 15 with rate 3.75 gives 4 in Multiply mode and 56.25 otherwise.
        If Frm_Main.Currency_Control = "Multiply" Then
            Total_VAT_Equivalent = Math.Round(T_Total_VAT.Text / Exchange_Rate, 2)
        Else
            Total_VAT_Equivalent = Math.Round(T_Total_VAT.Text * Exchange_Rate, 2)
        End If


        ' In VB string comparison Nothing equals "", so a balance field that was never set also
        ' becomes "0" here. The header row therefore always gets a numeric-looking text for all
        ' four balances.
        If Balance_Before = "" Then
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

        ' Writes the single header row for this Counter. The invoice id is stored both plain and
        ' as a barcode text, and the totals, balances, VAT data and words texts are all bound as
        ' NVarChar strings.
        sql = "Insert into Z_Invoice (Balance_Before, 
                  Balance_Before_Gold, Balance_After, Balance_After_Gold,
VAT_Exchange_Rate, VAT_Equivalent,Invoice_Number_Barcode,Balance,Balance_USD,Balance_Gold,Payment_Method,Client_Balance,MOF,Counter,Entry_Date, 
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
        cmd.Parameters.Add("@Invoice_id", SqlDbType.NVarChar).Value = I_ID
        ' The barcode text is the invoice id wrapped in asterisks, for example I_ID 1052 becomes
        ' *1052*. The detail barcodes below follow the same pattern.
        cmd.Parameters.Add("@Invoice_Number_Barcode", SqlDbType.NVarChar).Value = "*" & I_ID & "*"
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        cmd.Parameters.Add("@Client_Name", SqlDbType.NVarChar).Value = T_Client_Name.Text
        cmd.Parameters.Add("@Phone", SqlDbType.NVarChar).Value = Mobile.ToString
        cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
        cmd.Parameters.Add("@Gold_Ounce", SqlDbType.NVarChar).Value = Frm_Main.Gold_Ounce
        cmd.Parameters.Add("@Invoice_Remarks", SqlDbType.NVarChar).Value = T_INVOICE_REMARKS.Text
        cmd.Parameters.Add("@Balance", SqlDbType.NVarChar).Value = TQTy

        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
        cmd.Parameters.Add("@Balance_Before_Gold", SqlDbType.NVarChar).Value = Balance_Before_Gold
        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
        cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold

        ' With "no price" checked, every money field, both words texts, the payment method, the
        ' State text and the balances are blanked to "0" or "". The printed header then shows no
        ' amounts, whatever the totals are.
        If CB_I_No_Price.Checked Then
            cmd.Parameters.Add("@Invoice_Text", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Invoice_Text1", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Client_Balance", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Balance_USD", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Total_Tax", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Payment_Method", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Total_Gold", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Total_Equiv", SqlDbType.NVarChar).Value = "0"

            cmd.Parameters.Add("@Subtotal", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Total_Tax_Equivalent", SqlDbType.NVarChar).Value = "0"

            cmd.Parameters.Add("@VAT_Exchange_Rate", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@VAT_Equivalent", SqlDbType.NVarChar).Value = "0"

        Else
            cmd.Parameters.Add("@Invoice_Text", SqlDbType.NVarChar).Value = Main_Currency_Total_Words
            cmd.Parameters.Add("@Invoice_Text1", SqlDbType.NVarChar).Value = Secondary_Currency_Total_Words
            ' Client_Balance receives the State text computed above, not an amount. Balance_USD
            ' and Balance_Gold carry the balances read from Clients.
            cmd.Parameters.Add("@Client_Balance", SqlDbType.NVarChar).Value = State
            cmd.Parameters.Add("@Balance_USD", SqlDbType.NVarChar).Value = Account_Balance
            cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = Account_Balance_Gold

            cmd.Parameters.Add("@Total_Tax", SqlDbType.NVarChar).Value = T_Total_VAT.Text
            cmd.Parameters.Add("@Total_Tax_Equivalent", SqlDbType.NVarChar).Value = Total_VAT
            cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text
            cmd.Parameters.Add("@Payment_Method", SqlDbType.NVarChar).Value = Payment_Method
            cmd.Parameters.Add("@Total_Gold", SqlDbType.NVarChar).Value = T_Total_Gold_995.Text
            cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
            cmd.Parameters.Add("@Total_Equiv", SqlDbType.NVarChar).Value = Total_Money.ToString


            ' The subtotal is the total minus its VAT, rounded to 2 decimals. For example, T_Total
            ' 115 and T_Total_VAT 15 give 100. Both text boxes must hold numbers or CType throws.
            cmd.Parameters.Add("@Subtotal", SqlDbType.NVarChar).Value = Math.Round(CType(T_Total.Text, Double) - CType(T_Total_VAT.Text, Double), 2)

            cmd.Parameters.Add("@VAT_Exchange_Rate", SqlDbType.NVarChar).Value = Exchange_Rate
            cmd.Parameters.Add("@VAT_Equivalent", SqlDbType.NVarChar).Value = Total_VAT_Equivalent

        End If

        ' The header row is committed before the detail loop starts. A failure inside the loop
        ' leaves a header with no or only some detail rows for this Counter.
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '-- Fill_Poduct_Group

        If Frm_Main.Group_Sales_By_Description.Trim = "1" Then
            ' With grouping enabled, Sales_Sql is wrapped as a derived table and its lines are
            ' summed per description, discount, stock and inventory type, item type, VAT
            ' percentage, gold stock type, color and remarks. Literal '0' and '' columns fill the
            ' select-list positions that have no grouped value. The stone quantities are cast to
            ' numeric(18,2) before summing, so their source text must be numeric.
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
                            
                        from ( " & Sales_Sql & " ) as Temp

                        Group by Item_Discount,Description,
                Stock_Type,Inventory_Type, Item_Type,
                   VAT_Percentage,G_Stock_Type,G_Color,Remarks
                        "
            ' DataAdapter.Fill adds rows to a table that already has some, so the table is cleared
            ' first. Without this, the grouped rows would be appended after the old ones.
            dsDetails.Clear()

            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Rows_Count = 0
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsDetails)
            con.Close()

            ' Rebinding makes the grid show the grouped rows, so the loop reads DG_Details and
            ' dsDetails at the same index for the same line.
            DG_Details.DataSource = dsDetails

        End If

        Dim i As Int16 = 0
        ' The body runs once for row 0 before the condition is tested, and the loop stops when i
        ' reaches Rows.Count - 1, so the last grid row is not read. For example, with 4 grid rows
        ' it handles i = 0, 1 and 2. The index is an Int16, which limits it to 32767.
        Do

            ' Invoice_Text is the weight text used on the line and in both SMS bodies. For one
            ' configured business name, each "/" is put on its own line.
            Dim s As String = DG_Details.Item("Invoice_Text", i).Value.ToString

            If Frm_Main.Business_Name = "Sample Gem House" Then
                s = s.Replace("/", vbNewLine)
            End If

            Dim SA As String = DG_Details.Item(20, i).Value.ToString
            SA = DG_Details.Item(21, i).Value.ToString
            SA = DG_Details.Item(22, i).Value.ToString
            SA = DG_Details.Item(23, i).Value.ToString
            SA = DG_Details.Item(24, i).Value.ToString


            ' Inventory_Type and Stock_Id are class-level fields, so after the loop they hold the
            ' values of the last line processed. Stock_Id is read from grid column 2 by position.
            Inventory_Type = DG_Details.Item("Inventory_Type", i).Value.ToString
            Stock_Id = DG_Details.Item(2, i).Value.ToString


            'Get Image From DB or Path
            If PictureBox1.BackgroundImage IsNot Nothing Then
                ' The previous line's picture is detached and disposed before a new one is loaded.
                ' This frees its GDI resources on each pass instead of leaving them for the
                ' garbage collector.
                Dim Old_Image As Image = PictureBox1.BackgroundImage
                PictureBox1.BackgroundImage = Nothing
                Old_Image.Dispose()
            End If
            If Frm_Main.Images_Location = "DB" Then
                ' The picture comes either from the Image_DB bytes of the line or from the file
                ' path in Image_File_Directory. Any failure leaves no picture, which is handled below.
                Try
                    ' Image.FromStream needs its stream to stay open for the image's lifetime.
                    ' Copying the picture into a new Bitmap lets both the decoded image and the
                    ' MemoryStream be disposed while PictureBox1 keeps a standalone copy. A DBNull
                    ' or missing Image_DB fails the DirectCast and goes to the Catch.
                    Dim MS2 As New MemoryStream(DirectCast(dsDetails.Rows(i).Item("Image_DB"), Byte()))
                    Using Pic_DB_image As Image = Image.FromStream(MS2)
                        PictureBox1.BackgroundImage = New Bitmap(Pic_DB_image)
                    End Using
                    MS2.Dispose()
                Catch
                    PictureBox1.BackgroundImage = Nothing
                End Try
            Else
            Try
                ' In file mode the picture is loaded from the path in Image_File_Directory. Any
                ' failure, such as an empty or missing path, leaves PictureBox1 without a picture.
                PictureBox1.BackgroundImage = Load_Image_Copy(DG_Details.Item("Image_File_Directory", i).Value.ToString)

            Catch
                    PictureBox1.BackgroundImage = Nothing
                End Try
            End If

            ' ms3 collects the JPEG bytes stored in Image_DB for this detail row. It is filled
            ' either from the processed picture or, if that fails, from the blank fallback, so the
            ' insert always gets a byte array.
            Dim ms3 As New MemoryStream()
            Try
                Using bmPhoto As New Bitmap(PictureBox1.BackgroundImage)
                
                ' Compress the image if the setting is enabled
                Dim processedImage As Image
                ' Both helpers work on a copy of the picture. The compressing one is used only
                ' when Compress_Images is "1", and its result is disposed once it has been written
                ' to ms3.
                If Frm_Main.Compress_Images = "1" Then
                    processedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(CType(bmPhoto, Bitmap), 1, 500)
                Else
                    processedImage = Cls_Other_Functions.ResizeAndPadImage(CType(bmPhoto, Bitmap), 1)
                End If
                
                processedImage.Save(ms3, System.Drawing.Imaging.ImageFormat.Jpeg)
                processedImage.Dispose()
                End Using
            Catch ex As Exception
                ' New Bitmap(Nothing) throws when no picture was loaded, so a line without a
                ' picture gets a 100 by 100 white JPEG instead. The fallback is also used when
                ' resizing or saving fails.
                Using emptyImage As New Bitmap(100, 100)
                Using g As Graphics = Graphics.FromImage(emptyImage)
                    g.Clear(Color.White) ' You can choose any color
                End Using
                emptyImage.Save(ms3, System.Drawing.Imaging.ImageFormat.Jpeg)
                End Using

            End Try

            ' DataRow.Item with a column name throws ArgumentException if that column is absent
            ' from dsDetails. The table must therefore contain Clarity, Weight_995, Stone_Color,
            ' the certificate columns, Dimensions, Cut, Stock_Type and G_Tagged_Weight_Gold.
            Dim SClarity As String = dsDetails.Rows(i).Item("Clarity").ToString
            Weight_995 = dsDetails.Rows(i).Item("Weight_995").ToString
            Dim SC_Stone_Color As String = dsDetails.Rows(i).Item("Stone_Color").ToString
            Dim SC_Certificate_Type As String = dsDetails.Rows(i).Item("Certificate_Type").ToString
            Dim SC_Certificate_Number As String = dsDetails.Rows(i).Item("Certificate_Number").ToString
            Dim SC_Dimensions As String = dsDetails.Rows(i).Item("Dimensions").ToString
            Dim SCut As String = dsDetails.Rows(i).Item("Cut").ToString
            Dim Stock_Type As String = dsDetails.Rows(i).Item("Stock_Type").ToString
            Dim G_Tagged_Weight_Gold As String = dsDetails.Rows(i).Item("G_Tagged_Weight_Gold").ToString

            ' With "no specs" checked, the tagged gold weight is printed as "0". Otherwise an
            ' empty tagged weight falls back to the line's Weight_Gold from the grid, so a value
            ' is always written when specs are shown.
            If CB_No_Specs.Checked Then
                G_Tagged_Weight_Gold = "0"
            Else

                If G_Tagged_Weight_Gold = "" Then
                    G_Tagged_Weight_Gold = DG_Details.Item("Weight_Gold", i).Value.ToString
                End If

            End If


            ' Without split charges, each line keeps its own prices, discount and full stone and
            ' certificate details. The split branch below writes a smaller column set with prices
            ' derived from Money_Selling_Price.
            If Not CB_Split_Charges.Checked Then

                sql = "insert into Z_Invoice_Details (  G_Tagged_Weight_Gold,Weight_995, Barcode2,Employee,Counter, 
                    Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,Color,
                Remarks,Clarity, Stone_Color, Certificate_Type, Certificate_Number, Dimensions,Cut,Size) Values 
                    (@G_Tagged_Weight_Gold, @Weight_995,@Barcode2,@Employee,@Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks,@Clarity, @Stone_Color, @Certificate_Type, @Certificate_Number, @Dimensions,@Cut,@Size) "


                cmd = New SqlClient.SqlCommand(sql, con)

                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                ' Barcode comes from grid column 3 by position, and Barcode2 is the same value
                ' wrapped in asterisks, for example ABC12 becomes *ABC12*.
                cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" & DG_Details.Item(3, i).Value.ToString & "*"
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item("Image_File_Directory", i).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, i).Value.ToString

                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item("QTY", i).Value.ToString
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_995", i).Value.ToString
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, i).Value.ToString
                ' "No price" zeroes every money and VAT field of the line, in the same way as for
                ' the header, while the quantity, weights and descriptive fields are still
                ' written.
                If CB_I_No_Price.Checked Then
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = "0"
                Else
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Details.Item("PRICE", i).Value.ToString
                    cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = DG_Details.Item("TOTAL_PRICE", i).Value.ToString
                    cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = DG_Details.Item("Item_Discount", i).Value.ToString
                    cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = DG_Details.Item("Final_Price", i).Value.ToString
                    ' Unit and equivalent prices, VAT percentage and VAT amount are read as text,
                    ' converted to Double and rounded to 2 decimals, for example 12.3456 becomes
                    ' "12.35". An empty or non-numeric value makes CType throw, which ends the
                    ' method.
                    cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Unit_Price").ToString, Double), 2))
                    cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Unit_Price_Equiv").ToString, Double), 2))
                    cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Final_Price_Equiv").ToString, Double), 2))

                    cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("VAT_Percentage").ToString, Double), 2))
                    cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("VAT_Amount").ToString, Double), 2))
                End If


                ' "No specs" blanks the gold, diamond and other-stone weights, the weight text s
                ' and the stock type. Color, size, remarks and certificate fields below are
                ' written in both cases.
                If CB_No_Specs.Checked Then
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = ""
                Else

                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Gold", i).Value.ToString
                    cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_A", i).Value.ToString
                    cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_B", i).Value.ToString
                    cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_OS", i).Value.ToString
                    cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = s
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Stock_Type").ToString

                End If


                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Color").ToString
                cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Size").ToString
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Remarks").ToString
                cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Clarity").ToString
                cmd.Parameters.Add("@Stone_Color", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Stone_Color").ToString
                cmd.Parameters.Add("@Certificate_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Certificate_Type").ToString
                cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Certificate_Number").ToString
                cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Dimensions").ToString
                cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Cut").ToString
                cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = G_Tagged_Weight_Gold


                ' The JPEG bytes from ms3 are sent as an Image-typed parameter, so the report can
                ' show each line's picture without reading the file path.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms3.ToArray()
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else

                ' The split-charges row leaves out Clarity, Stone_Color, the certificate fields,
                ' Dimensions, Cut and G_Tagged_Weight_Gold, so those columns are not filled here.
                ' Its discount is always "0".
                sql = "insert into Z_Invoice_Details ( Weight_995,Employee,Barcode2,Counter, Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,Color,Remarks,Size) Values 
                (@Weight_995,@Employee,@Barcode2, @Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks,@Size) "


                cmd = New SqlClient.SqlCommand(sql, con)

                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" & DG_Details.Item(3, i).Value.ToString & "*"
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item("Image_File_Directory", i).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, i).Value.ToString
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, i).Value.ToString
                ' The price is Money_Selling_Price divided by Qty, rounded to 2 decimals. For
                ' example, 300 over a quantity of 3 gives "100". Total_Price and Final_Price both
                ' take the full Money_Selling_Price.
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Money_Selling_Price").ToString, Double) / CType(dsDetails.Rows(i).Item("Qty").ToString, Double), 2))
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item(6, i).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Money_Selling_Price").ToString, Double), 2))
                cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Money_Selling_Price").ToString, Double), 2))
                ' Weight_Gold is taken from grid column 13 by position here, while the non-split
                ' branch reads the column named Weight_Gold.
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item(13, i).Value.ToString
                cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_A", i).Value.ToString
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_995", i).Value.ToString
                cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_B", i).Value.ToString
                cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_OS", i).Value.ToString
                cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = s

                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Unit_Price").ToString, Double), 2))
                cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Unit_Price_Equiv").ToString, Double), 2))
                cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("Final_Price_Equiv").ToString, Double), 2))
                cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("VAT_Percentage").ToString, Double), 2))
                cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CType(dsDetails.Rows(i).Item("VAT_Amount").ToString, Double), 2))

                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms3.ToArray()

                ' In this branch Stock_Type is filled from G_Stock_Type rather than from the
                ' Stock_Type column.
                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("G_Stock_Type").ToString

                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Color").ToString
                cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Size").ToString
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(i).Item("Remarks").ToString


                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If


            ' Long descriptions are cut to their first 15 characters before the weight text. For
            ' example, "Diamond Solitaire Ring" becomes "Diamond Solitai/" followed by s. The next
            ' line holds the main currency label and the amount from grid column 9.
            If DG_Details.Item(4, i).Value.Length > 15 Then
                SMS_Body &= DG_Details.Item(4, i).Value.ToString.Substring(0, 15) & "/" & s & Environment.NewLine & Frm_Main.Main_Currency_Label & DG_Details.Item(9, i).Value.ToString & Environment.NewLine
            Else
                SMS_Body &= DG_Details.Item(4, i).Value.ToString & "/" & s & Environment.NewLine & Frm_Main.Main_Currency_Label & DG_Details.Item(9, i).Value.ToString & Environment.NewLine
            End If


          
        ' In VB, "\n" inside a string is a backslash followed by n, not a line break, so these two
        ' characters go into SMS_BODY2 as text. Each item adds the description, the weight text in
        ' parentheses and the column 9 amount after a "$".
        SMS_BODY2 &= " \n - " & DG_Details.Item(4, i).Value.ToString & "(" & s & ") $" & DG_Details.Item(9, i).Value.ToString


        i = i + 1
        Loop While (Not i = (DG_Details.Rows.Count() - 1))

        ' Any of the three layout checkboxes opens an A4 print form, the dynamic one when
        ' Dynamic_Print_Layouts is "1". Email and InvoiceID are set before Show. The form opens
        ' only after the header and detail rows for this Counter have been written.
        If CB_Print_A4.Checked = True Or CB_Invoice_Template2.Checked Or CB_Invoice_Template3.Checked Then
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Quotation_A4_Dynamic.Email = Email
                Frm_Print_Quotation_A4_Dynamic.InvoiceID = I_ID
                Frm_Print_Quotation_A4_Dynamic.Show()
            Else
                Frm_Print_Quotation_A4.Email = Email
                Frm_Print_Quotation_A4.InvoiceID = I_ID
                Frm_Print_Quotation_A4.Show()


            End If
        End If


        ' Balance_After is re-read from Clients after the invoice is staged and replaces the value
        ' written into the header. It is passed through a grid bound to dt3 and taken from cell
        ' (0, 0), which throws if the client row is missing.
        sql = "Select Account_balance from clients where id=@C_ID"


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()

        DG_Temp.DataSource = dt3
        Balance_After = DG_Temp.Item(0, 0).Value.ToString

        If CB_Send_SMS.Checked = True Then

            ' "Total Balance" replaces the itemised SMS text with the invoice amount and the
            ' current balance, plus gold lines when charges are split. "Informative" keeps only
            ' the greeting and the configured template text. Any other template sends the itemised
            ' text built in the loop.
            If SMS_Template = "Total Balance" Then
                If CB_Split_Charges.Checked = True Then
                    SMS_Body = "Dear " & T_Client_Name.Text & Environment.NewLine & "Your Invoice amount is " & Frm_Main.Main_Currency_Label & " " & T_Total.Text & Environment.NewLine & "Gold amount is " & T_Total_Gold_995.Text & "(g)" & Environment.NewLine & "Your Current Balance is " & Frm_Main.Main_Currency_Label & " " & Balance_After & Environment.NewLine & "Your Gold Balance is " & Account_Balance_Gold & Environment.NewLine & Frm_Main.Sales_SMS_Template
                Else
                    SMS_Body = "Dear " & T_Client_Name.Text & Environment.NewLine & "Your Invoice amount is " & Frm_Main.Main_Currency_Label & " " & T_Total.Text & Environment.NewLine & "Your Current Balance is " & Frm_Main.Main_Currency_Label & " " & Balance_After & Environment.NewLine & Frm_Main.Sales_SMS_Template
                End If
            ElseIf SMS_Template = "Informative" Then
                SMS_Body = "Dear " & T_Client_Name.Text & Environment.NewLine & Frm_Main.Sales_SMS_Template
            End If
            Send_SMS_To_Client()


        End If


        'Print Crystal Reports
        'Check if Can Print crystal Report
        Try
            ' Both receipt reports select the joined header and detail rows by Counter and bind
            ' them under "Invoice_DT" on the cashier printer. Any exception from printing is
            ' caught and dropped, so the method still ends normally when a print fails.
            If CB_Print_Invoice_Receipt.Checked Then
                ' Double Invoice
                If Frm_Main.Print_Double_Invoice = "1" Then
                    ' In double-invoice mode the receipt report is printed twice with the same
                    ' query and layout, whether or not charges are split.
                    If CB_Split_Charges.Checked Then
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Quotation_Receipt.rpt", Frm_Main.Printer_Cashier)

                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Quotation_Receipt.rpt", Frm_Main.Printer_Cashier)

                    Else
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Quotation_Receipt.rpt", Frm_Main.Printer_Cashier)

                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Quotation_Receipt.rpt", Frm_Main.Printer_Cashier)
                    End If
                Else
                    ' In single-print mode the layout depends on split charges:
                    ' CR_Invoice_DS_Split.rpt for split charges and CR_Invoice_DS.rpt otherwise.
                    If CB_Split_Charges.Checked Then
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS_Split.rpt", Frm_Main.Printer_Cashier)

                    Else
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS.rpt", Frm_Main.Printer_Cashier)

                    End If
                End If

            End If
        Catch

        End Try

    End Sub


End Class
