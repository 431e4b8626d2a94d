' Builds and outputs a sales invoice for the current counter. It clears the staging rows in
' Z_Invoice and Z_Invoice_Details, writes one header row, then writes one detail row per grid line
' with JPEG image bytes. The header holds totals, amount texts from ToWord, currency equivalents
' and client balances, drawn from form controls and shared Frm_Main settings. The details come
' from DG_Details and dsDetails, optionally regrouped by description first, and the loop also
' builds two message texts that go out by SMS, a queued WhatsApp row or a WhatsApp link. Only
' after all rows are written does it open an A4 print form or send Crystal Reports receipts that
' read those rows back, so the delete, insert, print order must hold.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Math
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports QRCoder
Imports System.Drawing.Printing
Imports FaceSDK

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared fields such as Loss, Balance_After, Mobile, SMS_Body, Inventory_Type, Stock_Id and
    ''' Weight_995 are overwritten here and keep their final values after the call. Many steps
    ''' swallow errors, but the totals math, the client lookup and the detail inserts have no Try.
    ''' Bad numeric text or a missing client therefore stops the method midway, after the staging
    ''' rows were already deleted.
    ''' </summary>
    Public Sub Print_Invoice()
        ' Every step below calls con.Open itself, and opening an already open SqlConnection
        ' throws. Any connection left open by an earlier caller is closed first.
        If con.State = ConnectionState.Open Then con.Close()
        ClientName = T_Client_Name.Text
        Dim inputString = T_Client_Name.Text
        ' The pattern matches any character outside ASCII letters, digits, whitespace, ampersand
        ' and apostrophe. "Smith & Sons" passes and is kept as written, while a name containing a
        ' hyphen or an accented letter, such as "Jean-Luc", switches the greeting to the generic
        ' text.
        Dim isMatch As Boolean = Regex.IsMatch(inputString, "[^a-zA-Z0-9\s&']")
        If isMatch Then
            ClientName = "Valued Client"
        End If
        ' SMS_Body starts as an itemised message, a greeting plus one line per item appended in
        ' the loop. SMS_BODY2 is a compact single-line variant built in parallel, and SMS_Template
        ' later decides which one survives.
        SMS_Body = "Dear " & ClientName & vbNewLine & "Jewelry details:" & vbNewLine

        SMS_BODY2 = "Dear " & ClientName

        ' With split charges, the money-only total replaces T_Total before anything reads it. The
        ' amount in words, the equivalents, the subtotal and the SMS all then use T_Total_Money's
        ' value.
        If CB_Split_Charges.Checked Then T_Total.Text = T_Total_Money.Text

        ' Z_Invoice and Z_Invoice_Details serve as a per-counter staging area for the printed
        ' report. Removing this Frm_Main.Counter's previous rows first means the report queries at
        ' the end see only this invoice.
        sql = " Delete Z_Invoice where counter=@Counter "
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


        ' Total_Tax_Equiv and Inv_Text keep these defaults whenever the conversions below fail. An
        ' empty Inv_Text is written to the header as-is.
        Dim Total_Tax_Equiv = "0"
        Dim Inv_Text = ""


        ' With Sales_VAT_Calculations "1", the VAT-inclusive T_Total_TTC is converted; otherwise
        ' T_Total is used. The main currency label picks the currencies entry: AED uses index 2,
        ' QR uses index 3 and any other label uses index 0. Non-numeric text makes
        ' Convert.ToDecimal throw, and the empty Catch then leaves Inv_Text empty.
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            Try
                If Frm_Main.Main_Currency_Label = "AED" Then
                    Dim Tow As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(2))
                    Inv_Text = Tow.ConvertToEnglish
                ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                    Dim Tow As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(3))
                    Inv_Text = Tow.ConvertToEnglish
                Else
                    Dim Tow As New ToWord(Convert.ToDecimal(T_Total_TTC.Text), currencies(0))
                    Inv_Text = Tow.ConvertToEnglish
                End If

            Catch ex As Exception

            End Try
        Else
            Try
                If Frm_Main.Main_Currency_Label = "AED" Then
                    Dim Tow As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(2))
                    Inv_Text = Tow.ConvertToEnglish
                ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                    Dim Tow As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(3))
                    Inv_Text = Tow.ConvertToEnglish
                Else
                    Dim Tow As New ToWord(Convert.ToDecimal(T_Total.Text), currencies(0))
                    Inv_Text = Tow.ConvertToEnglish
                End If

            Catch ex As Exception

            End Try
        End If

        ' Total_Equiv is the total restated with LBP_RATE_SELL: "Multiply" divides and any other
        ' Currency_Control multiplies. For example, a total of 150 at rate 1.5 gives 100 under
        ' "Multiply" and 225 otherwise, rounded to 2 decimals. The Double result goes into a
        ' String through implicit conversion. Unlike the word conversion above, nothing here
        ' catches a non-numeric total or rate.
        Dim Total_Equiv As String
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            If Frm_Main.Currency_Control = "Multiply" Then
                Total_Equiv = Math.Round(CDbl(T_Total_TTC.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                Total_Tax_Equiv = Math.Round(CDbl(T_Total_VAT.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
            Else
                Total_Equiv = Math.Round(CDbl(T_Total_TTC.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                Total_Tax_Equiv = Math.Round(CDbl(T_Total_VAT.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
            End If
        Else
            If Frm_Main.Currency_Control = "Multiply" Then
                Total_Equiv = Math.Round(CDbl(T_Total.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                Total_Tax_Equiv = Math.Round(CDbl(T_Total_VAT.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
            Else
                Total_Equiv = Math.Round(CDbl(T_Total.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                Total_Tax_Equiv = Math.Round(CDbl(T_Total_VAT.Text) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
            End If
        End If


        ' Converts Total_Equiv through ToWord using the secondary currency label. AED uses index
        ' 2, QR index 3, USD index 0 and any other label index 1. Failures are swallowed and leave
        ' the text empty.
        Dim Inv_Text_Second = ""

        Try
            If Frm_Main.Secondary_Currency_Label = "AED" Then
                Dim Tow As New ToWord(Convert.ToDecimal(Total_Equiv), currencies(2))
                Dim Inv_Text1 = Tow.ConvertToEnglish
                Inv_Text_Second = Inv_Text1
            ElseIf Frm_Main.Secondary_Currency_Label = "QR" Then
                Dim Tow As New ToWord(Convert.ToDecimal(Total_Equiv), currencies(3))
                Dim Inv_Text1 = Tow.ConvertToEnglish
                Inv_Text_Second = Inv_Text1
            ElseIf Frm_Main.Secondary_Currency_Label = "USD" Then
                Dim Tow As New ToWord(Convert.ToDecimal(Total_Equiv), currencies(0))
                Dim Inv_Text1 = Tow.ConvertToEnglish
                Inv_Text_Second = Inv_Text1
            Else
                Dim Tow As New ToWord(Convert.ToDecimal(Total_Equiv), currencies(1))
                Dim Inv_Text1 = Tow.ConvertToEnglish
                Inv_Text_Second = Inv_Text1
            End If

        Catch ex As Exception

        End Try


        ' These fields may never have been assigned. An ADO.NET parameter whose Value is Nothing
        ' counts as not supplied, so each one becomes an empty string before the header insert.
        If IsNothing(Payment_Method) Then Payment_Method = ""
        If IsNothing(MOF) Then MOF = ""
        If IsNothing(Address) Then Address = ""

        ' Client_Balance is a status caption, not a number. A reprint with Receiver "Report" takes
        ' precedence over the payment type, CASH or VISA counts as settled, and every other type
        ' points to a receipt or statement.
        Dim Client_Balance As String
        If Receiver = "Report" Then
            Client_Balance = "Invoice Re-Print"
        ElseIf Payment_Type = "CASH" Or Payment_Type = "VISA" Then
            Client_Balance = "Invoice Settled"
        Else
            Client_Balance = "Check Receipt / Statement"
        End If

        ' Reads the client's money and gold balances before this method writes anything. Rows(0)
        ' requires a Clients row for C_ID; without one the method throws here. The gold value read
        ' now is reused later in the split-charges SMS.
        sql = "Select Account_Balance, Account_Balance_Gold from Clients where ID =@C_ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        Dim Client_Current_Balance As String = ds.Rows(0).Item("Account_Balance")
        Dim Client_Current_Balance_G As String = ds.Rows(0).Item("Account_Balance_Gold")


        ' Picks the VAT exchange rate whose start and end dates enclose Entry_date, skipping rows
        ' whose Delete_Flag is not '0'. Entry_date is sent as NVarChar and compared by SQL Server
        ' against both date columns.
        sql = "Select Rate from Setup_VAT_Exchange_Rate
                            where @Entry_Date 
                             between start_Date and End_Date and Delete_Flag='0' "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_date
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()
        Dim Rate As String
        ' When no rate period matches, Rows(0) throws and the rate falls back to "1".
        ' VAT_Equivalent then equals the VAT total rounded to 2 decimals.
        Try
            Rate = dt5.Rows(0).ItemArray(0)
        Catch ex As Exception
            Rate = "1"
        End Try
        Dim VAT_Equivalent As String
        ' Follows the same multiply or divide convention as Total_Equiv, but with the VAT table
        ' rate. VAT of 30 at rate 1.5 gives 20 under "Multiply" and 45 otherwise.
        If Frm_Main.Currency_Control = "Multiply" Then
            VAT_Equivalent = Math.Round(CDbl(T_Total_VAT.Text) / CDbl(Rate), 2)
        Else
            VAT_Equivalent = Math.Round(CDbl(T_Total_VAT.Text) * CDbl(Rate), 2)
        End If

        ' Empty balance strings become "0" so these header columns never receive blank text.
        ' Non-empty values are written unchanged.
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

        ' This only supplies a default; each detail row reassigns Loss inside the loop.
        If Loss = "" Then Loss = "0"

        ' The header insert writes one row per counter. Parameters are added in a different order
        ' from the column list, which works because SqlClient binds them by name. Every name in
        ' the VALUES list must be added before execution, or the command fails.
        sql = "Insert into Z_Invoice (Warehouse,Source,Balance_Before, 
                  Balance_Before_Gold, Balance_After, Balance_After_Gold,
VAT_Exchange_Rate, VAT_Equivalent,Invoice_Number_Barcode,Balance,Balance_USD,Balance_Gold,Payment_Method,Client_Balance,MOF,Counter,Entry_Date, 
                    Invoice_id, Total,Total_Equiv, C_ID, Client_Name, Phone, Address
            ,Invoice_Text,Invoice_Text1,Gold_Ounce,Total_Tax,Total_TTC,
                    Invoice_Remarks,Total_Gold,Subtotal) values 
           (@Warehouse,@Source,@Balance_Before, 
                  @Balance_Before_Gold, @Balance_After, @Balance_After_Gold,@VAT_Exchange_Rate, @VAT_Equivalent,@Invoice_Number_Barcode,@Balance,@Balance_USD,@Balance_Gold,@Payment_Method,@Client_Balance,@MOF,@Counter,@Entry_Date, @Invoice_id, @Total,@Total_Equiv, @C_ID, @Client_Name, @Phone, @Address
            ,@Invoice_Text,@Invoice_Text1,@Gold_Ounce,@Total_Tax,@Total_TTC,@Invoice_Remarks,@Total_Gold,@Subtotal) "
        cmd = New SqlClient.SqlCommand(sql, con)

        cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = MOF
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_date
        cmd.Parameters.Add("@Invoice_id", SqlDbType.NVarChar).Value = I_ID
        ' The id is wrapped in asterisks, the start/stop form that Code 39 barcode fonts expect;
        ' I_ID 1042 becomes "*1042*".
        cmd.Parameters.Add("@Invoice_Number_Barcode", SqlDbType.NVarChar).Value = "*" & I_ID & "*"
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        ' The raw textbox name is stored here, not the sanitised ClientName, which only the
        ' messages use.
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
        cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = CB_Source.Text
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        ' A no-price invoice blanks the amount texts and the payment method. It writes "0" for
        ' every amount, balance and rate, so no monetary value from this sale reaches the header
        ' row.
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
                cmd.Parameters.Add("@Invoice_Text", SqlDbType.NVarChar).Value = Inv_Text
                cmd.Parameters.Add("@Invoice_Text1", SqlDbType.NVarChar).Value = Inv_Text_Second
                cmd.Parameters.Add("@Client_Balance", SqlDbType.NVarChar).Value = Client_Balance
                ' Balance_USD and Balance_Gold carry the client balances as read before any
                ' writing, not Balance_After.
                cmd.Parameters.Add("@Balance_USD", SqlDbType.NVarChar).Value = Client_Current_Balance
                cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = Client_Current_Balance_G
                cmd.Parameters.Add("@Total_Tax", SqlDbType.NVarChar).Value = T_Total_VAT.Text
                cmd.Parameters.Add("@Total_Tax_Equivalent", SqlDbType.NVarChar).Value = Total_Tax_Equiv
                cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text
                cmd.Parameters.Add("@Payment_Method", SqlDbType.NVarChar).Value = Payment_Method
                cmd.Parameters.Add("@Total_Gold", SqlDbType.NVarChar).Value = T_Total_Gold_995.Text
                cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
                cmd.Parameters.Add("@Total_Equiv", SqlDbType.NVarChar).Value = Total_Equiv.ToString
                ' Subtotal is derived rather than read: T_Total minus T_Total_VAT, so 115 and 15
                ' give 100. Both texts go through CDbl outside any Try.
                cmd.Parameters.Add("@Subtotal", SqlDbType.NVarChar).Value = Math.Round(CDbl(T_Total.Text) - CDbl(T_Total_VAT.Text), 2)
                cmd.Parameters.Add("@VAT_Exchange_Rate", SqlDbType.NVarChar).Value = Rate
                cmd.Parameters.Add("@VAT_Equivalent", SqlDbType.NVarChar).Value = VAT_Equivalent
            End If

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' When grouping is on, the detail source is rebuilt from Sales_Sql. Amounts and weights
        ' are summed across lines that share description, discount, stock and inventory types, VAT
        ' percentage, colour and remarks. Literal '0' and '' columns fill the ungrouped slots.
        ' Column order matters because the loop reads several grid cells by position.
        If Frm_Main.Group_Sales_By_Description.Trim = "1" Then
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
            ' Clear empties dsDetails so that Fill does not append the grouped lines after the old
            ' ones. DG_Details is then rebound to the same table.
            dsDetails.Clear()
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Rows_Count = 0
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsDetails)
            con.Close()
            DG_Details.DataSource = dsDetails
        End If


        Dim I As Int16 = 0
        Do
            ' The grid's Invoice_Text cell supplies the weight text used for Weight_String and for
            ' both messages. For one specific business name, its slashes become line breaks, so
            ' "18K/5.2g" turns into two lines.
            Dim Inv_Client_Weight_Gold As String = DG_Details.Item("Invoice_Text", I).Value.ToString
            If Frm_Main.Business_Name = "Contoso Gems" Then Inv_Client_Weight_Gold = Inv_Client_Weight_Gold.Replace("/", vbNewLine)
            Dim t = DG_Details.Item(20, I).Value.ToString
            t = DG_Details.Item(21, I).Value.ToString
            t = DG_Details.Item(22, I).Value.ToString
            t = DG_Details.Item(23, I).Value.ToString
            t = DG_Details.Item(24, I).Value.ToString
            ' Inventory_Type and Stock_Id are shared fields; after the loop they hold the values
            ' of the last processed row.
            Inventory_Type = DG_Details.Item("Inventory_Type", I).Value.ToString
            Stock_Id = DG_Details.Item(2, I).Value.ToString
            ' With "DB", image bytes come from the table row. Otherwise, Image_File_Directory is treated
            ' as a file path. Any failure leaves no image.
            Dim Old_Image As Image = PictureBox1.BackgroundImage
            If Frm_Main.Images_Location = "DB" Then

                Try
                    ' Copying into a new Bitmap detaches the picture from the stream. An Image
                    ' created by FromStream needs its stream open for its whole lifetime, and the
                    ' copy lets both the decoded image and the MemoryStream be disposed. A DBNull
                    ' or non-image value throws into the Catch.
                    Dim ms As New MemoryStream(CType(dsDetails.Rows(I)("Image_DB"), Byte()))
                    Using ms_Image As Image = Image.FromStream(ms)
                        PictureBox1.BackgroundImage = New Bitmap(ms_Image)
                    End Using
                    ms.Dispose()
                Catch ex As Exception
                    PictureBox1.BackgroundImage = Nothing
                End Try

            Else
                Try
                    PictureBox1.BackgroundImage = Load_Image_Copy(DG_Details.Item("Image_File_Directory", I).Value.ToString)
                Catch ex As Exception
                    PictureBox1.BackgroundImage = Nothing
                End Try

            End If
            ' Disposal happens only after the replacement is in place, so the PictureBox never
            ' holds a disposed image. Without it, each row would leave its previous image
            ' undisposed.
            If Old_Image IsNot Nothing Then Old_Image.Dispose()
            ' ms1 collects the JPEG bytes stored in Image_DB. If no image was loaded, New
            ' Bitmap(Nothing) throws, and the Catch writes a 100 x 100 white JPEG instead, so
            ' every detail row gets image bytes.
            Dim ms1 As New MemoryStream
            Try


                Dim originalImage As New Bitmap(PictureBox1.BackgroundImage)
                Dim paddedImage As Image
                ' Compress_Images "1" selects the compression variant in Cls_Other_Functions,
                ' called with 500 as its extra argument. Both variants are called with 1.0, and
                ' either result is encoded as JPEG.
                If Frm_Main.Compress_Images <> "1" Then
                    paddedImage = Cls_Other_Functions.ResizeAndPadImage(originalImage, 1.0)
                Else
                    paddedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(originalImage, 1.0, 500)
                End If

                paddedImage.Save(ms1, System.Drawing.Imaging.ImageFormat.Jpeg)
                paddedImage.Dispose()
                originalImage.Dispose()

            Catch ex As Exception
                Dim blankImage As New Bitmap(100, 100)
                Using gfx As Graphics = Graphics.FromImage(blankImage)
                    gfx.Clear(Color.White)
                End Using
                blankImage.Save(ms1, System.Drawing.Imaging.ImageFormat.Jpeg)
                blankImage.Dispose()
            End Try

            Dim Clarity As String = dsDetails.Rows(I)("Clarity").ToString
            ' Weight_995 is a shared field, overwritten for each row.
            Weight_995 = dsDetails.Rows(I)("Weight_995").ToString

            Dim Stone_Color As String = dsDetails.Rows(I)("Stone_Color").ToString
            Dim Certificate_Type As String = dsDetails.Rows(I)("Certificate_Type").ToString
            Dim Certificate_Number As String = dsDetails.Rows(I)("Certificate_Number").ToString
            Dim Dimensions As String = dsDetails.Rows(I)("Dimensions").ToString
            Dim Cut As String = dsDetails.Rows(I)("Cut").ToString
            Dim Stock_Type As String = dsDetails.Rows(I)("Stock_Type").ToString
            Dim G_Tagged_Weight_Gold As String = dsDetails.Rows(I)("G_Tagged_Weight_Gold").ToString
            ' With CB_No_Specs, the tagged gold weight is forced to "0". Otherwise an empty tagged
            ' weight falls back to the grid's Weight_Gold, so a blank tag with 4.8 in the grid
            ' stores 4.8.
            If CB_No_Specs.Checked Then
                G_Tagged_Weight_Gold = "0"
            Else
                If G_Tagged_Weight_Gold = "" Then G_Tagged_Weight_Gold = DG_Details.Item("Weight_Gold", I).Value.ToString
            End If

            ' Loss is reread for each row, and an empty cell is stored as "0".
            Loss = DG_Details.Item("Loss", I).Value.ToString
            If Loss = "" Then Loss = "0"
            ' There are two row shapes. The normal insert honours the no-price and no-specs
            ' options and also stores clarity, stone colour, certificate, dimensions, cut and the
            ' tagged gold weight. The split-charges insert always derives money from
            ' Money_Selling_Price with zero discount, takes Stock_Type from G_Stock_Type and masks
            ' nothing.
            If Not CB_Split_Charges.Checked Then
                sql = "insert into Z_Invoice_Details (Loss,Category,Location, G_Tagged_Weight_Gold,Weight_995, Barcode2,Employee,Counter, 
                    Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,Color,
                Remarks,Clarity, Stone_Color, Certificate_Type, Certificate_Number, Dimensions,Cut,Size) Values 
                    (@Loss,@Category,@Location,@G_Tagged_Weight_Gold, @Weight_995,@Barcode2,@Employee,@Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks,@Clarity, @Stone_Color, @Certificate_Type, @Certificate_Number, @Dimensions,@Cut,@Size) "
                cmd = New SqlClient.SqlCommand(sql, con)

                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                ' Barcode2 is the item barcode in the same asterisk-wrapped form as the invoice
                ' barcode. Both barcode values come from grid column 3 by position, and the
                ' description from column 4.
                cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" & DG_Details.Item(3, I).Value.ToString & "*"
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item("Image_File_Directory", I).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, I).Value.ToString


                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item("QTY", I).Value.ToString
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_995", I).Value.ToString
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, I).Value.ToString
                ' A no-price invoice zeroes every per-line amount and VAT value, matching the
                ' zeroed header.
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
                    cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Details.Item("PRICE", I).Value.ToString
                    cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = DG_Details.Item("TOTAL_PRICE", I).Value.ToString
                    cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = DG_Details.Item("Item_Discount", I).Value.ToString
                    cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = DG_Details.Item("Final_Price", I).Value.ToString
                    ' These values are read from dsDetails by name and passed through CDbl, so an
                    ' empty or DBNull value throws and aborts the method. Math.Round uses
                    ' round-half-to-even, so an exact midpoint such as 0.125 becomes 0.12.
                    cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Unit_Price").ToString), 2))
                    cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Unit_Price_Equiv").ToString), 2))
                    cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Final_Price_Equiv").ToString), 2))
                    cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("VAT_Percentage").ToString), 2))
                    cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("VAT_Amount").ToString), 2))
                End If


                ' No-specs hides the weights, the weight text and the stock type. Weight_SO is fed
                ' from the grid's Weight_OS column.
                If CB_No_Specs.Checked Then
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = "0"
                    cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = ""
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = ""
                Else
                    cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Gold", I).Value.ToString
                    cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_A", I).Value.ToString
                    cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_B", I).Value.ToString
                    cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_OS", I).Value.ToString


                    cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = Inv_Client_Weight_Gold
                    cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Stock_Type").ToString
                End If

                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Color").ToString
                cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Size").ToString
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Remarks").ToString
                cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Clarity").ToString
                cmd.Parameters.Add("@Stone_Color", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Stone_Color").ToString
                cmd.Parameters.Add("@Certificate_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Certificate_Type").ToString
                cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Certificate_Number").ToString
                cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Dimensions").ToString
                cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Cut").ToString
                cmd.Parameters.Add("@G_Tagged_Weight_Gold", SqlDbType.NVarChar).Value = G_Tagged_Weight_Gold
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Category").ToString
                cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Location").ToString

                cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = Loss

                ' The JPEG bytes built in ms1 go into an Image-typed parameter.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms1.ToArray

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                sql = "insert into Z_Invoice_Details ( Loss,Category,Location,Weight_995,Employee,Barcode2,Counter, Image,Barcode, Description, Price, Qty, Total_Price, Item_Discount, 
                        Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO,Weight_String,
                    Unit_Price,Unit_Price_Equiv,Final_Price_Equiv,Vat_Percentage,Vat_Amount,Image_DB,Stock_Type,Color,Remarks,Size) Values 
                (@Loss,@Category,@Location,@Weight_995,@Employee,@Barcode2, @Counter, @Image,@Barcode, @Description,
                    @Price, @Qty, @Total_Price, @Item_Discount, 
                        @Final_Price, @Weight_Gold, @Weight_Diamond_A, @Weight_Diamond_B, @Weight_SO,@Weight_String,
                    @Unit_Price,@Unit_Price_Equiv,@Final_Price_Equiv,@Vat_Percentage,@Vat_Amount,@Image_DB,@Stock_Type,@Color,@Remarks,@Size) "
                cmd = New SqlClient.SqlCommand(sql, con)

                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Barcode2", SqlDbType.NVarChar).Value = "*" & DG_Details.Item(3, I).Value.ToString & "*"
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter

                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = DG_Details.Item("Image_File_Directory", I).Value.ToString
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG_Details.Item(3, I).Value.ToString
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Details.Item(4, I).Value.ToString
                ' Unit price is recomputed as money selling price over quantity, so 300 over 2
                ' gives 150. Total_Price and Final_Price both take the rounded money selling price
                ' itself.
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Money_Selling_Price").ToString) / CDbl(dsDetails.Rows(I)("Qty").ToString), 2))
                ' On this path, Qty comes from grid column 6 and Weight_Gold from column 13 by
                ' position, while the normal path reads them by column name.
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Details.Item(6, I).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Money_Selling_Price").ToString), 2))
                cmd.Parameters.Add("@Item_Discount", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Final_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Money_Selling_Price").ToString), 2))
                cmd.Parameters.Add("@Weight_Gold", SqlDbType.NVarChar).Value = DG_Details.Item(13, I).Value.ToString

                cmd.Parameters.Add("@Weight_Diamond_A", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_A", I).Value.ToString
                cmd.Parameters.Add("@Weight_995", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_995", I).Value.ToString
                cmd.Parameters.Add("@Weight_Diamond_B", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_Diamond_B", I).Value.ToString
                cmd.Parameters.Add("@Weight_SO", SqlDbType.NVarChar).Value = DG_Details.Item("Weight_OS", I).Value.ToString
                cmd.Parameters.Add("@Weight_String", SqlDbType.NVarChar).Value = Inv_Client_Weight_Gold
                cmd.Parameters.Add("@Unit_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Unit_Price").ToString), 2))
                cmd.Parameters.Add("@Unit_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Unit_Price_Equiv").ToString), 2))
                cmd.Parameters.Add("@Final_Price_Equiv", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("Final_Price_Equiv").ToString), 2))
                cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("VAT_Percentage").ToString), 2))
                cmd.Parameters.Add("@Vat_Amount", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(dsDetails.Rows(I)("VAT_Amount").ToString), 2))
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms1.ToArray
                cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("G_Stock_Type").ToString
                cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Color").ToString
                cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Size").ToString
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Remarks").ToString
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Category").ToString
                cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = dsDetails.Rows(I)("Location").ToString

                cmd.Parameters.Add("@Loss", SqlDbType.NVarChar).Value = Loss
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            ' Item lines in SMS_Body cut descriptions to 15 characters, so "Diamond Necklace Set"
            ' becomes "Diamond Necklac". Each line adds the weight text, then the main currency
            ' label with grid column 9 on the next line.
            If DG_Details.Item(4, I).Value.Length > 15 Then
                SMS_Body &= DG_Details.Item(4, I).Value.ToString.Substring(0, 15) & "/" & Inv_Client_Weight_Gold & vbNewLine & Frm_Main.Main_Currency_Label & DG_Details.Item(9, I).Value.ToString & vbNewLine
            Else
                SMS_Body &= DG_Details.Item(4, I).Value.ToString & "/" & Inv_Client_Weight_Gold & vbNewLine & Frm_Main.Main_Currency_Label & DG_Details.Item(9, I).Value.ToString & vbNewLine
            End If

            ' VB strings have no escape sequences, so " \n - " puts a literal backslash and n into
            ' SMS_BODY2. The price is prefixed with a dollar sign whatever the currency label is.
            SMS_BODY2 &= " \n - " & DG_Details.Item(4, I).Value.ToString & "(" & Inv_Client_Weight_Gold & ") $" & DG_Details.Item(9, I).Value.ToString

            I += 1
        Loop Until I = DG_Details.Rows.Count - 1

        ' Any of the A4 or template options opens the A4 print form, and only after all rows
        ' exist. Dynamic_Print_Layouts "1" picks the dynamic form. Email and InvoiceID are set on
        ' the form's default instance before Show.
        If CB_Print_A4.Checked Or CB_Invoice_Template2.Checked Or CB_Invoice_Template3.Checked Then
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Invoice_A4_Dynamic.Email = Email
                Frm_Print_Invoice_A4_Dynamic.InvoiceID = I_ID
                Frm_Print_Invoice_A4_Dynamic.Show()
            Else
                Frm_Print_Invoice_A4.Email = Email
                Frm_Print_Invoice_A4.InvoiceID = I_ID
                Frm_Print_Invoice_A4.Show()
            End If
        End If

        ' Balance_After is re-read from Clients after the inserts and taken from DG_Temp's first
        ' cell. If the client row is missing, that cell access throws.
        sql = "Select Account_balance from clients where id=@C_ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim ds2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds2)
        con.Close()
        DG_Temp.DataSource = ds2
        Balance_After = DG_Temp.Item(0, 0).Value.ToString
        ' This repeats the sanitising rule from the start, because the templates below rebuild the
        ' greeting.
        ClientName = T_Client_Name.Text
        inputString = T_Client_Name.Text
        isMatch = Regex.IsMatch(inputString, "[^a-zA-Z0-9\s&']")
        If isMatch Then
            ClientName = "Valued Client"
        End If

        ' "Total Balance" replaces the itemised body with the invoice amount and the re-read
        ' balance. With split charges it also adds T_Total_Gold_995 and the gold balance read at
        ' the start. "Informative" keeps only the greeting and Sales_SMS_Template. Any other
        ' template leaves the itemised body from the loop in place.
        If SMS_Template = "Total Balance" Then
            If CB_Split_Charges.Checked Then
                SMS_Body = "Dear " & ClientName & vbNewLine & "Your Invoice amount is " & Frm_Main.Main_Currency_Label & " " & T_Total.Text & vbNewLine & "Gold amount is " & T_Total_Gold_995.Text & "(g)" & vbNewLine & "Your Current Balance is " & Frm_Main.Main_Currency_Label & " " & Balance_After & vbNewLine & "Your Gold Balance is " & Client_Current_Balance_G & vbNewLine & Frm_Main.Sales_SMS_Template
            Else
                SMS_Body = "Dear " & ClientName & vbNewLine & "Your Invoice amount is " & Frm_Main.Main_Currency_Label & " " & T_Total.Text & vbNewLine & "Your Current Balance is " & Frm_Main.Main_Currency_Label & " " & Balance_After & vbNewLine & Frm_Main.Sales_SMS_Template
            End If

        Else
            If SMS_Template = "Informative" Then
                SMS_Body = "Dear " & ClientName & vbNewLine & Frm_Main.Sales_SMS_Template
            End If
        End If

        ' Send_SMS_To_Client runs only after SMS_Body has its final content.
        If CB_Send_SMS.Checked Then
            Send_SMS_To_Client()
        End If
        If CB_Send_Whatsapp.Checked Then
            ' Mobile is normalised in the shared field. An 8-character number starting "03" drops
            ' its leading 0 and gains 961, so "03123456" becomes "9613123456". Any other
            ' 8-character number is simply prefixed, so "71234567" becomes "96171234567". Shorter
            ' numbers jump to label 10 and skip WhatsApp, while longer ones are used unchanged.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            ElseIf Mobile.Length < 8 Then
                GoTo 10
            End If
            ' With scheduling on, the message is queued in Scheduled_Messages with Process_Flag
            ' "0". Its Schedule_Date is Schedule_Sales_Message_Days after now, and both dates are
            ' stored as current-culture text from CStr. The two named templates queue SMS_Body;
            ' any other template queues SMS_BODY2.
            If Frm_Main.Schedule_Sales_Message = "1" Then
                sql = "Insert into  Scheduled_Messages 
                (Entry_Date, Schedule_Date, Mobile, Message_Body, Message_Type,
                    Process_Flag, Delete_Flag, Created_By,Warehouse,Sender_ID,Counter )
                    Values    (@Entry_Date, @Schedule_Date, @Mobile, @Message_Body, @Message_Type,
                    @Process_Flag,@Delete_Flag, @Created_By,@Warehouse,@Sender_ID,@Counter )
    "
                cmd = New SqlClient.SqlCommand(sql, con)

                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Schedule_Date", SqlDbType.NVarChar).Value = CStr(Now.AddDays(Frm_Main.Schedule_Sales_Message_Days))

                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
                If SMS_Template = "Total Balance" Or SMS_Template = "Informative" Then
                    cmd.Parameters.Add("@Message_Body", SqlDbType.NVarChar).Value = SMS_Body
                Else
                    cmd.Parameters.Add("@Message_Body", SqlDbType.NVarChar).Value = SMS_BODY2
                End If

                cmd.Parameters.Add("@Message_Type", SqlDbType.NVarChar).Value = "Whatsapp"
                cmd.Parameters.Add("@Process_Flag", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Created_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = Frm_Main.Default_Warehouse
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Sender_ID", SqlDbType.NVarChar).Value = Frm_Main.Sender_ID
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                ' Without scheduling, a WhatsApp send link is handed to Process.Start with
                ' SMS_Body percent-encoded, so line breaks and spaces survive inside the text
                ' parameter. SMS_BODY2 is never used on this path.
                Dim urlSegment = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & Uri.EscapeDataString(SMS_Body)
                System.Diagnostics.Process.Start(urlSegment)
            End If

        End If
10:
        ' Receipt printing runs in two independent Try blocks whose errors are swallowed, so a
        ' failed first receipt does not block the second. Each report reads back this counter's
        ' staging rows joined with Logo and Display. Split charges pick the _Split layout, and
        ' Print_Double_Invoice "1" sends the same job twice to Printer_Cashier.
        Try
            If CB_Print_Invoice_Receipt.Checked Then
                If Frm_Main.Print_Double_Invoice = "1" Then
                    If CB_Split_Charges.Checked Then
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS_Split.rpt", Frm_Main.Printer_Cashier)
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS_Split.rpt", Frm_Main.Printer_Cashier)
                    Else
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS.rpt", Frm_Main.Printer_Cashier)
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS.rpt", Frm_Main.Printer_Cashier)
                    End If

                Else
                    If CB_Split_Charges.Checked Then
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS_Split.rpt", Frm_Main.Printer_Cashier)

                    Else
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS.rpt", Frm_Main.Printer_Cashier)
                    End If

                End If
            End If
        Catch ex As Exception

        End Try
        ' The second receipt option repeats the same choices using the layouts whose names end in
        ' 2.
        Try
            If CB_Print_Invoice_Receipt2.Checked Then
                If Frm_Main.Print_Double_Invoice = "1" Then
                    If CB_Split_Charges.Checked Then
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS_Split2.rpt", Frm_Main.Printer_Cashier)
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS_Split2.rpt", Frm_Main.Printer_Cashier)
                    Else
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS2.rpt", Frm_Main.Printer_Cashier)
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS2.rpt", Frm_Main.Printer_Cashier)
                    End If

                Else
                    If CB_Split_Charges.Checked Then
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS_Split2.rpt", Frm_Main.Printer_Cashier)
                    Else
                        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice Z ,Z_Invoice_Details ZZ,Logo,Display 
            Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter ='" & Frm_Main.Counter & "'  ", "Invoice_DT", "CR_Invoice_DS2.rpt", Frm_Main.Printer_Cashier)
                    End If

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
