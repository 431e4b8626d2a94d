' Prepares the sales order form each time it opens. It applies the language, layout and feature
' flags stored on Frm_Main and fills the lookup lists from the database. It then branches on
' Receiver: "New Order" inserts an empty order row and either opens the item lookup or books a
' repair or remodel service line; "Open Existing" and "Report" reload the client and the order
' items, and "Report" also locks the form for reprinting. Every query reuses the shared con, sql,
' Cmd and Adp fields, opening and closing con around each call, so con must be built before the
' first query.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports QRCoder
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices.WindowsRuntime
Imports System.Web.UI.WebControls
Imports System.Web
Imports Microsoft.Reporting.WinForms
Imports FaceSDK.NET
Imports System.Net.WebRequestMethods
Imports System.Runtime.Serialization.Formatters.Binary
Imports SyriLix.CONTROLS_AND_PERMISSIONS
Imports DevExpress.Utils.CommonDialogs.Internal
Imports BCrypt.Net
Imports System.Runtime.InteropServices.ComTypes
Imports System.Data.SqlClient
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports Microsoft.Web.WebView2.WinForms
Imports System.Windows
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Sales_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The four currencies are appended on every load and never cleared here, so each extra
        ' load of the same form instance adds them again.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.LBP))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.AED))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.QR))
        con = New SqlClient.SqlConnection()
        ' The connection string is the first appSettings entry by position, so reordering the
        ' config file changes which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        Frm_Main.Load_Gold_Rates()
        ' The automatic flag only sets the default tick; the visibility check below can still
        ' clear it when the WhatsApp feature is off.
        If Frm_Main.Whatsapp_Invoice_Automatic = "1" Then
            CB_Send_Whatsapp.Checked = True
        Else
            CB_Send_Whatsapp.Checked = False
        End If

        If Frm_Main.Whatsapp_Invoice = "1" Then
            CB_Send_Whatsapp.Visible = True
        Else
            CB_Send_Whatsapp.Visible = False
            CB_Send_Whatsapp.Checked = False
        End If

        If Frm_Main.On_Account_Label <> "" Then
            B_Credit_Order.Text = Frm_Main.On_Account_Label
        End If

        If Frm_Main.Invoice_Print_B1 <> "" Then
            CB_Print_A4.Text = Frm_Main.Invoice_Print_B1
        End If
        If Frm_Main.Invoice_Print_B2 <> "" Then
            CB_Invoice_Template2.Text = Frm_Main.Invoice_Print_B2
        End If
        If Frm_Main.Invoice_Print_B3 <> "" Then
            CB_Invoice_Template3.Text = Frm_Main.Invoice_Print_B3
        End If
        ' In a single-line If, the Else covers both statements after it, so any value other than
        ' "1" hides the box and also unticks it.
        If Frm_Main.TAX_Control_At_Sales_Order.Trim = "1" Then CB_Stop_Sales_TAX.Visible = True Else CB_Stop_Sales_TAX.Visible = False : CB_Stop_Sales_TAX.Checked = False
        If Frm_Main.Sales_Discount_On_Total = "1" Then
            P_Discount_On_Total.Visible = True
        Else
            P_Discount_On_Total.Visible = False

        End If
        ' Setting values are strings compared with "1"; trimming here lets padded values still
        ' match.
        If Frm_Main.Override_Selling_Price_Per_Gram.Trim = "1" Then
            L_Gold_Price_Per_Gram.Visible = True
            T_Gold_Price_Per_Gram.Visible = True
            Dim gr24 As String = Frm_Main.Gold_Selling_18K
            Dim [type] As String = Frm_Main.Sales_Price_Gram_Purity
            L_Gold_Price_Per_Gram.Text = "Gold Price Per Gram Purity: " & Frm_Main.Sales_Price_Gram_Purity
            ' The 18K selling price is scaled by purity in thousandths, with 750 as 18K: at 60 per
            ' gram and purity 999 this gives 60 * 999 / 750 = 79.92, and purity 750 leaves 60.
            T_Gold_Price_Per_Gram.Text = Math.Round(Frm_Main.Gold_Selling_18K * Frm_Main.Sales_Price_Gram_Purity / 750, 2)
        Else
            L_Gold_Price_Per_Gram.Visible = False
            T_Gold_Price_Per_Gram.Visible = False
        End If
        ' These values are copied from Frm_Main once, at load; the order number lookup and insert
        ' below use the copies.
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter
        If Frm_Main.Invoice_Extra_Layout = "1" Then
            P_Extra_Invoice_Layout.Visible = True
        Else
            P_Extra_Invoice_Layout.Visible = False
        End If
        Load_Grid_H()
        If Frm_Main.Split_Charges <> "1" Then
            CB_Split_Charges.Checked = False
            CB_Split_Charges.Visible = False
        Else
            CB_Split_Charges.Visible = True
        End If
        If Frm_Main.AutoPrint_Appraisal_Price.Trim = "1" Then CB_Include_Price.Checked = True
        If Frm_Main.Future_Payments_Reminder = "1" Then
            P_Payment_Reminder.Visible = True
        Else
            P_Payment_Reminder.Visible = False
            CB_Payment_Reminders.Text = ""
        End If
        If Frm_Main.Send_SMS_Auto.Trim = "1" Then CB_Send_SMS.Checked = True Else CB_Send_SMS.Checked = False
        If Frm_Main.Print_Invoice = "1" Then CB_Print_Invoice_Receipt.Checked = True Else CB_Print_Invoice_Receipt.Checked = False
        If Frm_Main.Print_Invoice_A4 = "1" Then CB_Print_A4.Checked = True Else CB_Print_A4.Checked = False
        If Frm_Main.Gold_Purchase_Auto.Trim = "1" Then CB_Gold_Purchase.Checked = True Else CB_Gold_Purchase.Checked = False
        ' The GoTo skips the fallback, so any template name other than these two becomes "Invoice
        ' Details".
        If Frm_Main.Send_SMS_Sales_Template = "Total Balance" Then SMS_Template = "Total Balance" : GoTo a
        If Frm_Main.Send_SMS_Sales_Template = "Informative" Then SMS_Template = "Informative" : GoTo a
        SMS_Template = "Invoice Details"
a:
        'print certifictae
        If Frm_Main.Print_Certificate.Trim = "1" Then P_Certificate.Visible = True Else P_Certificate.Visible = False

        ' The discount button is disabled only when all three conditions hold; any one of them
        ' passing leaves it enabled.
        If Frm_Main.Set_Discount_Sales_Enabled <> "1" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Admin_Approval <> "1" Then
            B_Set_Discount.Enabled = False
        Else
            B_Set_Discount.Enabled = True
        End If
        ' DropDown lets the user type a warehouse name that is not in the list; DropDownList
        ' limits the choice to the listed warehouses.
        If Frm_Main.Gen_Search_All_Warehouses.Trim = "ON" Then
            CB_Warehouse.DropDownStyle = ComboBoxStyle.DropDown
        Else
            CB_Warehouse.DropDownStyle = ComboBoxStyle.DropDownList

        End If
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Setting Text after binding selects the default warehouse if its name is in the bound
        ' table.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        CB_Location.Items.Clear()
        ' Only locations not flagged as deleted are listed, in alphabetical order.
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        Cmd = New SqlClient.SqlCommand(sql, con)
        Adp = New SqlClient.SqlDataAdapter(Cmd)
        Dim Dt_CB_Location As New DataTable
        con.Open()
        ' The rows come from Fill below; ExecuteNonQuery runs the same select and returns no rows
        ' to the form.
        Adp.SelectCommand.ExecuteNonQuery()
        Adp.Fill(Dt_CB_Location)
        con.Close()
        ' The hidden grid is used as a staging area, and the values are read back from its cells.
        DG_Temp.DataSource = Dt_CB_Location
        Try
            Dim f As Integer = 0
            ' The loop stops once f reaches Rows.Count - 1, so it reads indexes 0 to Count - 2.
            ' With one or no rows, a read goes past the last row and the empty Catch ends the fill
            ' without an error.
            Do
                CB_Location.Items.Add(DG_Temp.Item(0, f).Value.ToString)
                f = f + 1
            Loop Until f = DG_Temp.Rows.Count - 1
        Catch
        End Try

        'secondary currency
        If Frm_Main.Secondary_Currency_Feature.Trim = "1" Then
            L_Price_Secondary.Visible = True
            T_Price_Secondary.Visible = True
            L_Price_Secondary.Text = "Price " & Frm_Main.Secondary_Currency_Label
        Else
            L_Price_Secondary.Visible = False
            T_Price_Secondary.Visible = False
        End If
        ' The total and remaining labels always carry the main currency label, whatever the
        ' secondary currency setting.
        L_Total.Text = "TOTAL " & Frm_Main.Main_Currency_Label
        L_REMAINING.Text = "REMAINING " & Frm_Main.Main_Currency_Label

        'vat calculation
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            L_VAT.Visible = True
            T_Total_VAT.Visible = True
            L_Total_TTC.Visible = True
            T_Total_TTC.Visible = True
            L_Price_TTC.Visible = True
            T_Price_TTC.Visible = True
        Else
            L_VAT.Visible = False
            T_Total_VAT.Visible = False
            L_Total_TTC.Visible = False
            T_Total_TTC.Visible = False
            L_Price_TTC.Visible = False
            T_Price_TTC.Visible = False
        End If


        ' Showing category
        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        Cmd = New SqlClient.SqlCommand(sql, con)
        Adp = New SqlClient.SqlDataAdapter(Cmd)
        Dim Dt_CB_Category As New DataTable
        con.Open()
        Adp.SelectCommand.ExecuteNonQuery()
        Adp.Fill(Dt_CB_Category)
        con.Close()
        ' DG_DROP is rebound here and again for sources, so its contents only hold whichever list
        ' was loaded last.
        DG_DROP.DataSource = Dt_CB_Category
        Try
            Dim f As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_DROP.Item(0, f).Value.ToString)
                f = f + 1
            Loop Until f = DG_DROP.Rows.Count - 1
        Catch
        End Try

        'Source
        sql = " select Source FROM Setup_Source order by Source ASC "
        Cmd = New SqlClient.SqlCommand(sql, con)
        Adp = New SqlClient.SqlDataAdapter(Cmd)
        Dim Dt_CB_Source As New DataTable
        con.Open()
        Adp.SelectCommand.ExecuteNonQuery()
        Adp.Fill(Dt_CB_Source)
        con.Close()
        DG_DROP.DataSource = Dt_CB_Source
        Try
            Dim f As Integer = 0
            ' CB_Source is not cleared first, so it keeps any items already in it when the sources
            ' are appended.
            Do
                CB_Source.Items.Add(DG_DROP.Item(0, f).Value.ToString)
                f = f + 1
            Loop Until f = DG_DROP.Rows.Count - 1
        Catch
        End Try
        ' Any value other than "Gems" selects the jewelry inventory.
        If Frm_Main.Sales_Order_Inventory_Default.Trim = "Gems" Then
            RB_Gems_Inventory.Checked = True
        Else
            RB_Jewelry_Inventory.Checked = True
        End If
        ' Fixed sizes and positions are used for small screens, and the description panel is
        ' hidden to make room.
        If Frm_Main.Screen_Resolution = "1024x768" Then
            'reduce size of item details
            DG_Details.Width = 519

            DG_Details.Location = New Point(10, 420)
            ' reduce size of gride
            DG_Main.Width = 900

            P_Discount.Location = New Point(530, 415)
            P_Buttons.Location = New Point(772, 405)
            L_Total.Location = New Point(388, 374)
            T_Total.Location = New Point(478, 374)
            P_Description.Visible = False
            L_Total_Qty.Location = New Point(700, 374)
        End If
        'trans from gold min
        If Receiver = "New Order" Then
            ' The next order number is counted within the current operation day and day-order id:
            ' if the highest is 7, O_ID becomes 8. A missing maximum gives "" and becomes "1", and
            ' any read failure also falls back to "1".
            sql = " Select max(O_ID) from Order_Main
            where Operation_Day =@Operation_Day 
            and Operation_Day_Order_Id=@Operation_Day_Order_ID "
            Cmd = New SqlClient.SqlCommand(sql, con)
            Cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day & "")
            Cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Operation_Day_Order_ID & "")
            Adp = New SqlClient.SqlDataAdapter(Cmd)
            Dim Dt_CMin As New DataTable
            con.Open()
            Adp.SelectCommand.ExecuteNonQuery()
            Adp.Fill(Dt_CMin)
            con.Close()
            DG_Temp.DataSource = Dt_CMin
            Try
                O_ID = DG_Temp.Item(0, 0).Value.ToString
                If O_ID = "" Or O_ID = "0" Then O_ID = "1" Else O_ID = CInt(O_ID) + 1
            Catch
                O_ID = "1"
            End Try
            L_Order_Number.Text = "ORDER#" & O_ID
            ' Entry_date is joined with "" before it is bound, so the date goes to the database as
            ' text in the current culture's format.
            Entry_date = Now
            ' A header row is stored at once with zero totals and status, payment and delete flags
            ' of '0', so the order number is taken before any items are added.
            sql = " Insert into Order_Main (Remarks,Shopify_Order_Name,Shopify_Order_Id,warehouse,O_Id,O_Date,O_Status,Subtotal,Discount,Total,Operation_Day,Operation_Day_Order_ID, Shift_ID,I_ID,Payment_Flag,Delete_Flag,Counter,Employee) values ( @Remarks, @Shopify_Order_Name,@Shopify_Order_Id,@Warehouse,@O_Id,@O_Date,'0','0','0','0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,'0','0','0',@Counter,@Employee)"
            Cmd = New SqlClient.SqlCommand(sql, con)
            Cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text & "")
            Cmd.Parameters.AddWithValue("@Shopify_Order_Name", Shopify_Order_Name & "")
            Cmd.Parameters.AddWithValue("@Shopify_Order_Id", Shopify_Order_ID & "")
            Cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text & "")
            Cmd.Parameters.AddWithValue("@O_Id", O_ID & "")
            Cmd.Parameters.AddWithValue("@O_Date", Entry_date & "")
            Cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day & "")
            Cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Operation_Day_Order_ID & "")
            Cmd.Parameters.AddWithValue("@Shift_ID", Shift_ID & "")
            Cmd.Parameters.AddWithValue("@Counter", Counter & "")
            Cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper & "")
            con.Open()
            Cmd.ExecuteNonQuery()
            con.Close()
            ' Plain sales, with no repair, return or remodel flag, open the item lookup so the
            ' user can pick stock.
            If Repair_Order_Flag <> "1" And Order_Return_Flag <> "1" And Remodel_Order_Flag <> "1" And Remodel_Order_Flag <> "2" Then Frm_LookUp.Receiver = "Sales New" : Frm_LookUp.Show()
            ' Repair and remodel orders become one service line: stock id 0, a label in place of a
            ' barcode, the typed remarks as its description, and cost and selling totals read from
            ' the form that raised the order.
            If Repair_Order_Flag = "1" Or Remodel_Order_Flag = "1" Or Remodel_Order_Flag = "2" Then
                Stock_Id = 0
                If Repair_Order_Flag = "1" Then
                    Barcode = "Repair"
                ElseIf Remodel_Order_Flag = "1" Then
                    Barcode = "Remodel"
                ElseIf Remodel_Order_Flag = "2" Then
                    Barcode = "Custom"
                Else : Barcode = ""
                End If
                Stock_Description = T_INVOICE_REMARKS.Text
                ' The remarks are cleared after being moved into the item description, so they are
                ' not saved again as invoice remarks.
                T_INVOICE_REMARKS.Clear()
                If Repair_Order_Flag = "1" Then
                    Cost_Price = Frm_Operations_Repair_Order.T_Total_Cost_Price.Text
                    Price = Frm_Operations_Repair_Order.T_Total_Selling_Price.Text
                ElseIf Remodel_Order_Flag = "1" Or Remodel_Order_Flag = "2" Then
                    Cost_Price = Frm_Operations_Remodel.T_Total_Cost_Price.Text
                    Price = Frm_Operations_Remodel.T_Total_Selling_Price.Text
                End If
                ' When the tax stop box is ticked, the service line is sold with zero VAT.
                If CB_Stop_Sales_TAX.Checked Then VAT_Percentage = "0"
                Service_Item_Flag = "1"
                Sell_Service()
                ' The barcode label is reset after use so later item lines do not inherit
                ' "Repair", "Remodel" or "Custom".
                Barcode = ""
                ' All three statements after Then depend on the condition: unless sales were
                ' pushed from the repair or remodel screen, the order is saved at once as a credit
                ' order and the form closes.
                If Repair_Push_Sales_Flag <> "1" And Remodel_Push_Sales_Flag <> "1" Then Payment_Type = "CREDIT ORDER" : Save_Invoice() : [Close]()
            Else
                ' When a source is mandatory the box stays empty, so the user must pick one.
                If Frm_Main.Sales_Source_Mandatory <> "1" Then
                    CB_Source.Text = Frm_Main.Default_Sales_Source
                End If
            End If
            'Open Existing Order
        ElseIf Receiver = "Open Existing" Then
            ' C_ID must match a client row; with no match, Rows(0) raises and the load stops.
            sql = "Select account_balance,Mobile2,Address,State,Town,PostCode 
            from clients where id =@C_ID "
            Cmd = New SqlClient.SqlCommand(sql, con)
            Cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
            Adp = New SqlClient.SqlDataAdapter(Cmd)
            Dim OC As New DataTable
            con.Open()
            Adp.SelectCommand.ExecuteNonQuery()
            Adp.Fill(OC)
            con.Close()
            ' The address is built line by line, and empty state, town or post code parts are
            ' skipped.
            MOF = OC.Rows(0).Item("Mobile2").ToString
            Address = OC.Rows(0).Item("Address").ToString
            If OC.Rows(0).Item("State").ToString <> "" Then Address += vbNewLine & OC.Rows(0).Item("State").ToString
            If OC.Rows(0).Item("Town").ToString <> "" Then Address += vbNewLine & OC.Rows(0).Item("Town").ToString
            If OC.Rows(0).Item("PostCode").ToString <> "" Then Address += vbNewLine & OC.Rows(0).Item("PostCode").ToString
            ' Item 0 of the row is account_balance, the first column selected.
            L_Balance.Text = "BALANCE " & Frm_Main.Main_Currency_Label & " " & OC.Rows(0).ItemArray(0).ToString
            L_Order_Number.Text = "ORDER#" & O_ID
            Load_Order_Items()
            'report
        ElseIf Receiver = "Report" Then
            sql = "Select account_balance,Mobile2,Address,State,Town,PostCode from clients where id =@C_ID "
            Cmd = New SqlClient.SqlCommand(sql, con)
            Cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
            Adp = New SqlClient.SqlDataAdapter(Cmd)
            Dim OC As New DataTable
            con.Open()
            Adp.SelectCommand.ExecuteNonQuery()
            Adp.Fill(OC)
            con.Close()
            MOF = OC.Rows(0).Item("Mobile2").ToString
            Address = OC.Rows(0).Item("Address").ToString
            If OC.Rows(0).Item("State").ToString <> "" Then Address += vbNewLine & OC.Rows(0).Item("State").ToString
            If OC.Rows(0).Item("Town").ToString <> "" Then Address += vbNewLine & OC.Rows(0).Item("Town").ToString
            If OC.Rows(0).Item("PostCode").ToString <> "" Then Address += vbNewLine & OC.Rows(0).Item("PostCode").ToString
            ' Unlike "Open Existing", this branch does not set the order number label.
            L_Balance.Text = "BALANCE " & Frm_Main.Main_Currency_Label & " " & OC.Rows(0).ItemArray(0).ToString
            Load_Order_Items()

            ' In report mode every editing and payment control is disabled or hidden, and the
            ' credit order button is relabeled to reprint the invoice.
            DG_Main.Enabled = False
            B_Set_Discount.Visible = False
            B_Delete_Item.Visible = False
            BP_Load_Client.Enabled = False
            Panel1.Enabled = False
            P_Stock_Filter.Enabled = False
            B_Cash.Visible = False
            B_Visa.Visible = False
            P_VISA.Visible = False
            B_Credit_Order.Text = "Reprint Invoice".ToUpper
            B_BILL_ITEM.Visible = False
            CB_Split_Charges.Visible = False
        End If

        ' The union appends a MIXED PAYMENT row with id '0', taken from the top row of
        ' Setup_Cards_Type, so that row appears only if the table has at least one row, deleted or
        ' not.
        sql = "select sc.id,sc.Card_Type as [PAY USING] from Setup_Cards_Type SC, Setup_Accounts A 
            where sc.delete_flag='0'  and A.Delete_Flag='0' and Sc.A_ID=A.ID 
           Union all Select top(1) '0','MIXED PAYMENT' from Setup_Cards_Type "

        Cmd = New SqlClient.SqlCommand(sql, con)
        Adp = New SqlClient.SqlDataAdapter(Cmd)
        Dim DtC As New DataTable
        con.Open()
        Adp.SelectCommand.ExecuteNonQuery()
        Adp.Fill(DtC)
        con.Close()
        If DtC.Rows.Count > 0 Then
            ' The card grid is shown only with more than two rows; otherwise it is hidden.
            If DtC.Rows.Count > 2 Then
                DG_CARD.DataSource = DtC
                DG_CARD.Columns(0).Visible = False
                DG_CARD.Columns(1).Width = 150
                DG_CARD.Rows(0).Selected = False
                Dim M As Integer = 0
                ' The loop checks indexes 0 to Count - 2 and paints the MIXED PAYMENT row red with
                ' white text.
                Do
                    If DG_CARD.Item("PAY USING", M).Value.ToString = "MIXED PAYMENT" Then
                        DG_CARD.Rows(M).DefaultCellStyle.BackColor = Color.FromArgb(213, 14, 0)
                        DG_CARD.Rows(M).DefaultCellStyle.ForeColor = Color.White
                    End If
                    M += 1
                Loop Until M = DG_CARD.Rows.Count - 1
            Else
                DG_CARD.Visible = False
            End If
        End If
        ' The scale check runs only when the main form's connection label reads "Balance
        ' Connected", in either letter case.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then Check_Scale_Connectivity()
        If Frm_Main.Sales_RV_Panel.Trim = "1" Then
            P_Receipt_Voucher.Visible = True
        Else
            P_Receipt_Voucher.Visible = False
        End If

        ' Single-function mode hides the card panel and the gold purchase option, whatever earlier
        ' settings did.
        If Frm_Main.Force_Single_Functions.Trim = "1" Then
            P_VISA.Visible = False
            CB_Gold_Purchase.Visible = False
        End If

        'as soon as we open selling price changes are allowed
        Lock_Selling_Price_Per_Gram_Change = "0"

        ' With cash receipt and payment vouchers turned off, cash and card buttons are hidden
        ' again, even after the report branch.
        If Frm_Main.Gen_Cash_RV_PV = "OFF" Then
            B_Cash.Visible = False
            B_Visa.Visible = False
            P_VISA.Visible = False
        End If


        ' This setting is compared with the number 1, unlike the other settings, which are
        ' compared as text.
        If Frm_Main.RFID_Sales_Connector = 1 Then
            L_Status.Visible = True

            'get prefixes and suffixes 
            sql = "Select Prefix, Suffix
                      FROM   RFID_Prefix_Suffix"

            Cmd = New SqlClient.SqlCommand(sql, con)
            Adp = New SqlClient.SqlDataAdapter(Cmd)
            Dim Dt As New DataTable
            con.Open()
            Adp.SelectCommand.ExecuteNonQuery()
            Adp.Fill(Dt)
            con.Close()
            ' Only the first prefix and suffix row is used; with no rows, both boxes keep their
            ' current text.
            If Dt.Rows.Count > 0 Then
                T_Prefix.Text = Dt.Rows(0).Item("Prefix").ToString().Trim()
                T_Suffix.Text = Dt.Rows(0).Item("Suffix").ToString().Trim()
            End If

            Try

                ' A connection is kept only if the USB connect and the version query both succeed;
                ' if the version query fails, the scanner is disconnected, and the status stays
                ' false.
                If rfidReaderConnectionStatus = False Then
                    rfidReaderCommandResult = Reader.VH_ConnectScannerUsb(rfidReaderHandle)

                    If rfidReaderCommandResult.Equals(rfidReaderCommandSuccessResult) Then
                        ' for increase devices control
                        Dim VersionMa As Integer
                        Dim VersionMi As Integer
                        rfidReaderCommandResult = Reader.VH_GetVersion(rfidReaderHandle, VersionMa, VersionMi)
                        If rfidReaderCommandResult.Equals(rfidReaderCommandSuccessResult) Then
                            rfidReaderConnectionStatus = True
                            L_Status.Text = "RFID Scanner Connected"

                        Else
                            Reader.VH_DisconnectScannerUsb(rfidReaderHandle)
                        End If
                    End If
                End If

                Try
                    ' The background reader starts only when connected and not already running, so
                    ' reopening the form does not start it twice.
                    If rfidReaderBackgroundWorker.IsBusy <> True Then
                        If rfidReaderConnectionStatus = True Then
                            rfidReaderBackgroundWorker.RunWorkerAsync()
                        End If
                    End If
                Catch ex As Exception

                End Try


                rfidReaderBackgroundWorker.WorkerReportsProgress = True

                ' Focus goes to the barcode box so scanned input lands there.
                T_S_Barcode.Focus()
            Catch ex As Exception
                ' Any error in the scanner setup marks the reader as disconnected and reports that
                ' in the status label.
                rfidReaderConnectionStatus = False
                L_Status.Text = "RFID Scanner Disconnected"
            End Try
        End If
    End Sub

End Class
