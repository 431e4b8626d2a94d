' Handles the admin tool form's controls: toggles that switch one-column flags in VELTENIX_Config,
' text boxes saved as settings, a bulk re-costing of inventory and consignment lines from a new
' gold ounce price, an image export to disk, and a search that highlights matching labels. Each
' setting handler writes the database first, then copies the same value into the matching field on
' Frm_Main so the running app sees it, then shows a message. All database work uses the shared
' sql, cmd and con variables. The connection is opened just around one command and closed in
' Finally, so each handler needs con to be closed when it starts. The two export handlers decode
' each stored image into PictureBox and pass it to SaveImageFromPictureBox, which writes the file.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    Private Sub TG_WholeSale_Rv_Load(sender As Object, e As EventArgs) Handles TG_WholeSale_Rv.Load
        ' Sets the toggle from the flag Frm_Main already holds, so the stored state shows without
        ' a query. Trim lets a padded value such as "1 " still count as on; any other value shows
        ' the toggle off.
        TG_WholeSale_Rv.Checked = (Frm_Main.WholeSales_RV.Trim = "1")
    End Sub

    Private Sub TG_End_Day_Summary_Click(sender As Object, e As EventArgs) Handles TG_End_Day_Summary.Click


        Dim Result As String
        ' This writes '1' when the toggle reads unchecked at click time, so Checked is treated as
        ' the state before this click flips it. Every toggle Click handler below follows the same
        ' pattern.
        If TG_End_Day_Summary.Checked = False Then
            ' There is no WHERE clause, so every row of VELTENIX_Config receives the value.
            sql = "Update VELTENIX_Config Set End_Day_Summary='1'  "
            Result = "Enabled"
            ' Frm_Main keeps each flag as the string "1" or "0", and the value is copied here so
            ' other forms see the change without reloading the config.
            Frm_Main.End_Day_Summary = "1"

        Else
            sql = "Update VELTENIX_Config Set End_Day_Summary='0'  "
            Result = "Disabled"
            Frm_Main.End_Day_Summary = "0"
        End If


        ' If ExecuteNonQuery throws, Finally still closes the connection and the exception
        ' propagates with no message shown, but Frm_Main has already been given the new flag.
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("End Day Summary Control is " + Result + " !")
    End Sub

    Private Sub TG_Gems_Maintenance_Automatic_Rapnet_Load(sender As Object, e As EventArgs) Handles TG_Gems_Maintenance_Automatic_Rapnet.Load

    End Sub

    Private Sub TG_End_Day_Sales_Report_Click(sender As Object, e As EventArgs) Handles TG_End_Day_Sales_Report.Click


        Dim Result As String
        If TG_End_Day_Sales_Report.Checked = False Then
            sql = "Update VELTENIX_Config Set End_Day_Sales_Report='1'  "
            Result = "Enabled"
            Frm_Main.End_Day_Sales_Report = "1"

        Else
            sql = "Update VELTENIX_Config Set End_Day_Sales_Report='0'  "
            Result = "Disabled"
            Frm_Main.End_Day_Sales_Report = "0"
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("End Day Sales Report Control is " + Result + " !")
    End Sub

    Private Sub B_Barcode_Print_Stone_Details_Order_By_Click(sender As Object, e As EventArgs) Handles B_Barcode_Print_Stone_Details_Order_By.Click
        ' The order text goes in as a parameter, so quotes and other SQL characters are stored
        ' exactly as typed. As with the toggles, there is no WHERE clause, so every config row
        ' gets the value.
        sql = "      Update VELTENIX_Config
           Set Barcode_Print_Stone_Details_Order_By = @Order_By "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Order_By", T_Barcode_Print_Stone_Details_Order_By.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' The cached value is set only after the update succeeds, because an exception from
        ' ExecuteNonQuery leaves this method before this line.
        Frm_Main.Barcode_Print_Stone_Details_Order_By = T_Barcode_Print_Stone_Details_Order_By.Text

        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Barcode_Print_Cut_Prefix_Load(sender As Object, e As EventArgs) Handles TG_Barcode_Print_Cut_Prefix.Load

    End Sub

    Private Sub TG_End_Day_Dates_References_Click(sender As Object, e As EventArgs) Handles TG_End_Day_Dates_References.Click

        Dim Result As String
        If TG_End_Day_Dates_References.Checked = False Then
            sql = "Update VELTENIX_Config Set End_Day_Dates_References='1'  "
            Result = "Enabled"
            Frm_Main.End_Day_Dates_References = "1"

        Else
            sql = "Update VELTENIX_Config Set End_Day_Dates_References='0'  "
            Result = "Disabled"
            Frm_Main.End_Day_Dates_References = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("End Day Date References Control is " + Result + " !")
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles B_Update_Repair_Order_SMS_Template.Click

        ' The template is passed as a parameter and written to every config row. The confirmation
        ' message and the Frm_Main copy both happen only if the update did not throw.
        sql = "Update VELTENIX_Config Set Repair_Order_SMS_Template= @Template "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Template", T_Repair_Order_SMS_Template.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Repair Order SMS Template Updated Successfully !")
        Frm_Main.Repair_Order_SMS_Template = T_Repair_Order_SMS_Template.Text
    End Sub


    Private Sub B_Update_Special_Order_SMS_Template_Click(sender As Object, e As EventArgs) Handles B_Update_Special_Order_SMS_Template.Click

        ' Same steps as the repair order template, for the special order template column.
        sql = "Update VELTENIX_Config Set Special_Order_SMS_Template= @Template "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Template", T_Special_Order_SMS_Template.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Special Order SMS Template Updated Successfully !")
        Frm_Main.Special_Order_SMS_Template = T_Special_Order_SMS_Template.Text
    End Sub

    Private Sub TG_Sales_Source_Mandatory_Load(sender As Object, e As EventArgs) Handles TG_Sales_Source_Mandatory.Load

    End Sub

    Private Sub TG_LookUp_Suppliers_Show_Balances_Click(sender As Object, e As EventArgs) Handles TG_LookUp_Suppliers_Show_Balances.Click
        Dim Result As String
        If TG_LookUp_Suppliers_Show_Balances.Checked = False Then

            sql = "Update VELTENIX_Config Set LookUp_Suppliers_Show_Balances='1'  "
            Result = "Enabled"
            Frm_Main.LookUp_Suppliers_Show_Balances = "1"

        Else
            sql = "Update VELTENIX_Config Set LookUp_Suppliers_Show_Balances='0'  "
            Result = "Disabled"
            Frm_Main.LookUp_Suppliers_Show_Balances = "0"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("LookUp Suppliers Show Balances Control is " + Result + " !")
    End Sub

    Private Sub TG_Warehouse_Funds_View_Click(sender As Object, e As EventArgs) Handles TG_Warehouse_Funds_View.Click

        Dim Result As String
        ' Unlike most toggles here, this one sets Frm_Main before choosing the message text. The
        ' order does not matter, because the message tells the user a restart is needed either
        ' way.
        If TG_Warehouse_Funds_View.Checked = False Then
            sql = "Update VELTENIX_Config Set Warehouse_Funds_View='1'  "
            Frm_Main.Warehouse_Funds_View = "1"
            Result = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Warehouse_Funds_View='0'  "
            Frm_Main.Warehouse_Funds_View = "0"
            Result = "Disabled"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Warehouse Funds View Feature has been " + Result + " !" +
                        vbNewLine & "Restart the App to take effect")

    End Sub


    Private Sub TG_Link_Supplier_Client_Click(sender As Object, e As EventArgs) Handles TG_Link_Supplier_Client.Click

        Dim Result As String
        If TG_Link_Supplier_Client.Checked = False Then
            sql = "Update VELTENIX_Config Set Link_Supplier_Client='1'  "
            Result = "Enabled"
            Frm_Main.Link_Supplier_Client = "1"
        Else
            sql = "Update VELTENIX_Config Set Link_Supplier_Client='0'  "
            Result = "Disabled"
            Frm_Main.Link_Supplier_Client = "0"
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Link Supplier To Client Account Control is " + Result + " !")
    End Sub


    Private Sub TG_Sales_Popups_Load(sender As Object, e As EventArgs) Handles TG_Sales_Popups.Load

    End Sub

    ''' <summary>
    ''' This is the click side of the toggle whose Load handler reads Frm_Main.WholeSales_RV. It
    ''' writes that same field, so reopening the form shows the new state.
    ''' </summary>
    Private Sub TG_WholeSale_Rv_Click(sender As Object, e As EventArgs) Handles TG_WholeSale_Rv.Click

        Dim Result As String
        If TG_WholeSale_Rv.Checked = False Then
            sql = "Update VELTENIX_Config Set WholeSales_RV='1'  "
            Result = "Enabled"
            Frm_Main.WholeSales_RV = "1"
        Else
            sql = "Update VELTENIX_Config Set WholeSales_RV='0'  "
            Result = "Disabled"
            Frm_Main.WholeSales_RV = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Whole Sale Receipt Vouhcer Feature is  " + Result + " !")
    End Sub

    Private Sub TG_Inventory_Add_Keep_Stock_Type_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Add_Keep_Stock_Type.Load

    End Sub

    Private Sub TG_Unique_External_Load(sender As Object, e As EventArgs) Handles TG_Unique_External.Load

    End Sub


    Private Sub TG_Gems_Maintenance_Automatic_Rapnet_Click(sender As Object, e As EventArgs) Handles TG_Gems_Maintenance_Automatic_Rapnet.Click

        Dim Result As String
        If TG_Gems_Maintenance_Automatic_Rapnet.Checked = False Then
            sql = "Update VELTENIX_Config Set Gems_Maintenance_Automatic_Rapnet='1'  "
            Result = "Enabled"
            Frm_Main.Gems_Maintenance_Automatic_Rapnet = "1"

        Else
            sql = "Update VELTENIX_Config Set Gems_Maintenance_Automatic_Rapnet='0'  "
            Result = "Disabled"
            Frm_Main.Gems_Maintenance_Automatic_Rapnet = "0"
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Gems Maintenance Automatic Rapnet Feature is  " + Result + " !")
    End Sub

    ''' <summary>
    ''' Re-costs gold-weighted inventory items to the ounce price typed in T_Gold_Ounce in three
    ''' statements. The first logs each affected row, the second updates rows with
    ''' Secondary_Currency_Flag '0', and the third updates rows with flag '1', converting the
    ''' difference with Frm_Main.LBP_RATE_SELL. Items must be Diamond PO or Gold PO, not deleted,
    ''' and have a nonzero T_Equivalent_Gold_18K. The check boxes, date pickers and warehouse box
    ''' narrow the set in the same way for all three statements.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles B_Align_Costs.Click
        Dim Entry_Date As Date = Date.Now
        Dim Gold_Ounce_Value As Decimal
        ' TryParse follows the current culture. Text that fails, including an empty box, stops the
        ' method before any SQL runs.
        If Not Decimal.TryParse(T_Gold_Ounce.Text, Gold_Ounce_Value) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Return
        End If

        ' The log must come first because it reads each row's old Gold_Ounce; after the updates
        ' below, Gold_Ounce equals the new price and the logged difference would be zero. The
        ' select list has no column names, so its order must match the columns of
        ' Inventory_Bulk_Price_Update_Log.
        sql = "INSERT INTO Inventory_Bulk_Price_Update_Log "
        sql &= "SELECT ID, Barcode, @Entry_Date, Gold_Ounce, T_Total_Cost, T_Total_Selling, T_Equivalent_Gold_18K, "
        sql &= "@T_Gold_Ounce - Gold_Ounce AS Ounce_Difference, "
        ' Example: a new ounce price of 2100 against a stored 2000 gives 100 * 32 * 750 / 995000 ≈
        ' 2.412, and times a T_Equivalent_Gold_18K of 10 that is ≈ 24.12 added to cost. A lower
        ' new price gives a negative change, which lowers the cost.
        sql &= "((@T_Gold_Ounce - Gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K, @User,NULL "
        sql &= "FROM Inventory "
        ' There is no Secondary_Currency_Flag condition here, so this one insert logs rows for
        ' both updates below, always with the unconverted difference.
        sql &= "WHERE (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') AND T_Equivalent_Gold_18K <> 0 "

        ' With the box unchecked, only items with Fixed_Cost_Price = '1' are included. Checked
        ' drops the condition so items of every Fixed_Cost_Price value are included.
        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql &= "AND (Fixed_Cost_Price = '1') "
        End If

        ' When ALL_DATES is off, the range condition is appended here and its parameters are added
        ' below under the same test. The SQL text and the parameter list must stay in step or the
        ' command fails for an undeclared variable.
        If CB_ALL_DATES.Checked = False Then
            sql &= "AND entry_date BETWEEN @FromDate AND @ToDate "
        End If

        ' An empty warehouse box means all warehouses.
        If CB_Warehouse.Text <> "" Then
            sql &= "AND Warehouse = @Warehouse "
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        ' Entry_Date was taken once at the start, so the log rows and Last_Modified in both
        ' updates carry the same timestamp.
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)

        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            ' Extends the To day to its last second: its midnight plus one day minus one second is
            ' 23:59:59 of that same day, so BETWEEN includes entries made during it.
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If

        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' Main-currency rows only. SQL Server evaluates every SET expression from the row's values
        ' before the statement, so setting Gold_Ounce in this same UPDATE does not zero the
        ' difference used for the two cost columns.
        sql = " Update Inventory Set Last_Modified =@Entry_Date,
            Gold_Ounce =@Gold_Ounce,
 
            T_Total_Cost = T_Total_Cost + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K),  
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)
Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
            and  Secondary_Currency_Flag ='0' "

        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql &= "AND (Fixed_Cost_Price = '1') "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between @FromDate and @ToDate "
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql & " and Warehouse=@Warehouse "
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        ' @Gold_Ounce is sent as the raw text while @T_Gold_Ounce carries the parsed decimal. SQL
        ' Server converts the text when storing it in Gold_Ounce, while the arithmetic uses the
        ' decimal.
        cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        ' There is no transaction around the three statements and each commits on its own. An
        ' exception here leaves the log rows from the first statement in place, and a rerun would
        ' then log and move these rows again.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try


        sql = " Update Inventory Set Last_Modified =@Entry_Date, "
        sql = sql & "   Gold_Ounce =@Gold_Ounce, "
        ' Secondary-currency rows convert the ounce difference by LBP_RATE_SELL before the same
        ' formula: it is divided when Currency_Control is "Multiply" and multiplied otherwise. For
        ' example, a difference of 100 with a rate of 4 becomes 25 in Multiply mode and 400 in the
        ' other mode. The rate's string form is pasted into the SQL text, so it must read as a
        ' number SQL Server can parse. A zero rate in Multiply mode makes SQL Server raise a
        ' divide-by-zero error after the earlier statements have committed.
        If Frm_Main.Currency_Control = "Multiply" Then
            sql = sql & " T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K),
                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
                "
        Else
            sql = sql & "T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
            "
        End If

        ' The two updates split the logged rows by Secondary_Currency_Flag '0' and '1'. A row
        ' holding any other value in that column is logged by the first statement but is not
        ' re-costed.
        sql = sql & "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
            and  Secondary_Currency_Flag ='1' "

        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql &= "AND (Fixed_Cost_Price = '1') "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between @FromDate and @ToDate "
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql & " and Warehouse=@Warehouse "
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Gold_Ounce", T_Gold_Ounce.Text)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Prices Updated Successfully ")

    End Sub

    ''' <summary>
    ''' Aligns the pending consignment lines to the ounce price in T_Gold_Ounce, as B_Align_Costs does for the
    ''' inventory: each line is logged first in Consignment_Bulk_Price_Update_Log, then its cost and selling prices
    ''' move by the ounce difference on its gold weight and it takes the new ounce price.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim Entry_Date As Date = Date.Now
        Dim Gold_Ounce_Value As Decimal
        If Not Decimal.TryParse(T_Gold_Ounce.Text, Gold_Ounce_Value) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Return
        End If
        ' One expression is spliced into both statements, so the log records exactly the amount
        ' the update adds. For example, an ounce difference of 100 on a Weight_Gold of 5 gives 100
        ' * 32 * 750 / 995000 * 5 ≈ 12.06.
        Dim Difference As String = "(((@T_Gold_Ounce - Gold_Ounce)*32*750/995000)*Weight_Gold)"
        ' Only pending, undeleted lines with nonzero gold weight are touched. Unlike the inventory
        ' version, there is no fixed-cost condition and no currency split, so every line uses the
        ' unconverted difference.
        Dim Filter As String = " WHERE Status='Pending' AND Delete_Flag='0' AND Weight_Gold<>0 "
        If CB_ALL_DATES.Checked = False Then Filter &= "AND Entry_Date BETWEEN @FromDate AND @ToDate "
        If CB_Warehouse.Text <> "" Then Filter &= "AND Warehouse=@Warehouse "
        ' The INSERT comes first in the array so the log reads Gold_Ounce before the UPDATE
        ' overwrites it. Within the UPDATE, Difference still sees the old Gold_Ounce because SET
        ' expressions use pre-update values. Cost_Price, Price, Total_Price and Final_Price each
        ' move by the same amount, which does not depend on Qty.
        For Each Statement As String In {"INSERT INTO Consignment_Bulk_Price_Update_Log SELECT ID, Barcode, @Entry_Date, Gold_Ounce, Cost_Price, Qty, Total_Price, Item_Discount, Final_Price, Weight_Gold, @T_Gold_Ounce - Gold_Ounce, " & Difference & ", @User FROM Consignment_Details" & Filter,
                "UPDATE Consignment_Details SET Gold_Ounce=@T_Gold_Ounce, Modified_By=@User, Cost_Price=Cost_Price+" & Difference & ", Price=Price+" & Difference & ", Total_Price=Total_Price+" & Difference & ", Final_Price=Final_Price+" & Difference & Filter}
            cmd = New SqlClient.SqlCommand(Statement, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
            cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
            ' Every parameter is added to both commands whether or not Filter uses it. The date
            ' and warehouse values only matter when their conditions were appended to Filter
            ' above.
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            ' Each statement opens and closes the connection on its own with no transaction, so if
            ' the UPDATE fails the log rows from the INSERT remain.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        Next
        Cls_Other_Functions.LocalizedMsgBox("Prices Updated Successfully ")
    End Sub

    ''' <summary>
    ''' Copies the PictureBox's background image into a new Bitmap and saves it as JPEG at filePath,
    ''' whatever format the image was decoded from. With no image it writes nothing. Any save error,
    ''' such as a missing folder or a bad file name, is swallowed, so the caller cannot tell whether
    ''' the file was written.
    ''' </summary>
    Public Sub SaveImageFromPictureBox(ByVal PictureBox As PictureBox, ByVal filePath As String)
        If Not PictureBox.BackgroundImage Is Nothing Then
            Try
                ' Create a new Bitmap from the existing bitmap
                Using newBitmap As New Bitmap(PictureBox.BackgroundImage)
                    newBitmap.Save(filePath, System.Drawing.Imaging.ImageFormat.Jpeg)
                    newBitmap.Dispose()
                End Using
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Exports every stored item image to C:\Backoffice\Images as the barcode plus ".jpeg", then
    ''' opens the folder. Files already present are skipped, so a rerun writes only images not yet
    ''' exported.
    ''' </summary>
    Public Sub B_Download_Images_Click(sender As Object, e As EventArgs) Handles B_Download_Images.Click
        Dim DirLocation As String = "C:\Backoffice\Images\"
        If Not Directory.Exists(DirLocation) Then Directory.CreateDirectory(DirLocation)

        ' Deleted items and items without an image are left out, and all matching rows, image
        ' bytes included, are loaded into the DataTable at once.
        sql = " Select Barcode, Image_DB From Inventory Where Delete_Flag='0'  and Image_DB is not null "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim Tb_Invoice = New DataTable
        con.Open()
        Try
            ' CommandTimeout is in seconds, so each execution of this read may take up to six
            ' minutes.
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Tb_Invoice)
        Finally
            con.Close()
        End Try

        Dim Barcode As String
        Dim i As Integer = 0
        Do While i < Tb_Invoice.Rows.Count
            ' The barcode becomes the file name as it stands. Two items sharing a barcode map to
            ' one file, and the File.Exists check means only the first of them is written.
            Barcode = Tb_Invoice.Rows(i)("Barcode")
            Dim Item_Image As String = DirLocation & Barcode & ".jpeg"

            If Not File.Exists(Item_Image) Then
                Try

                    Try
                        ' The bytes are decoded into PictureBox.BackgroundImage rather than
                        ' written directly, so whatever format was stored is re-encoded as JPEG
                        ' when saved.
                        Dim imgstream As New MemoryStream(CType(Tb_Invoice.Rows(i)("Image_DB"), Byte()))
                        Dim oldImage = PictureBox.BackgroundImage
                        PictureBox.BackgroundImage = Nothing
                        ' The previous row's image is released before the next one is loaded, so
                        ' the loop does not keep one bitmap alive per row.
                        If oldImage IsNot Nothing Then oldImage.Dispose()
                        Using srcImage = System.Drawing.Image.FromStream(imgstream)
                            ' Copying into a new Bitmap lets the decoded source image be disposed
                            ' at End Using, while the copy no longer depends on the stream.
                            PictureBox.BackgroundImage = New Bitmap(srcImage)
                        End Using
                        imgstream.Dispose()
                        imgstream.Flush()
                    Catch ex As Exception
                        ' Bytes that fail to decode leave BackgroundImage empty. The save below
                        ' then writes no file for this row, so the next run will try the row
                        ' again.
                        PictureBox.BackgroundImage = Nothing
                    End Try
                    Dim pic = PictureBox.BackgroundImage
                Catch ex As Exception
                End Try

                ' The save runs even when decoding failed, which is safe because
                ' SaveImageFromPictureBox does nothing when no image is set.
                SaveImageFromPictureBox(PictureBox, Item_Image)
            End If

            i = i + 1
        Loop
        ' Passing a folder path to Process.Start opens that folder with the shell once all rows
        ' are processed.
        Process.Start(DirLocation)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The form closes on the first tick after Timer1 is enabled.
        Me.Close()
    End Sub

    Private Sub TG_Show_Gold_Details_Data_Sheet_Load(sender As Object, e As EventArgs) Handles TG_Show_Gold_Details_Data_Sheet.Load

    End Sub

    Private Sub TG_Barcode_Print_Cut_Prefix_Click(sender As Object, e As EventArgs) Handles TG_Barcode_Print_Cut_Prefix.Click


        Dim Result As String
        ' Same toggle pattern, for the Barcode_Print_Cut_Prefix flag.
        If TG_Barcode_Print_Cut_Prefix.Checked = False Then
            sql = "Update VELTENIX_Config Set Barcode_Print_Cut_Prefix='1'  "
            Result = "Enabled"
            Frm_Main.Barcode_Print_Cut_Prefix = "1"

        Else
            sql = "Update VELTENIX_Config Set Barcode_Print_Cut_Prefix='0'  "
            Result = "Disabled"
            Frm_Main.Barcode_Print_Cut_Prefix = "0"
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Barcode Print Cut Prefix Control is " + Result + " !")
    End Sub

    Private Sub Toggle1_Load_2(sender As Object, e As EventArgs) Handles TG_ProdMod2Convert995.Load

    End Sub

    Private Sub TG_Sales_Source_Mandatory_Click(sender As Object, e As EventArgs) Handles TG_Sales_Source_Mandatory.Click


        Dim Result As String
        ' Same toggle pattern, for the Sales_Source_Mandatory flag.
        If TG_Sales_Source_Mandatory.Checked = False Then
            sql = "Update VELTENIX_Config Set Sales_Source_Mandatory='1'  "
            Result = "Enabled"
            Frm_Main.Sales_Source_Mandatory = "1"

        Else
            sql = "Update VELTENIX_Config Set Sales_Source_Mandatory='0'  "
            Result = "Disabled"
            Frm_Main.Sales_Source_Mandatory = "0"
        End If


        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Sales Source Mandatory is  " + Result + " !")
    End Sub

    Private Sub Button10_Click_1(sender As Object, e As EventArgs)
        ' Lowering both the search text and each label's text makes the match case-insensitive. An
        ' empty or all-space box matches every label, since every string contains the empty
        ' string.
        Dim searchValue As String = T_Search.Text.Trim().ToLower()
        Dim resultFound As Boolean = False
        SearchLabelsInControls(Me.Controls, searchValue, resultFound)
        If Not resultFound Then Cls_Other_Functions.LocalizedMsgBox("No Matching Labels Found!")
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first through HasChildren, so labels inside panels, tab pages
    ''' and group boxes are searched too. Matching labels turn orange and all others become
    ''' transparent, which clears highlights from an earlier search. resultFound is ByRef, so a
    ''' match at any depth reaches the caller, and it is only ever set to True.
    ''' </summary>
    Private Sub SearchLabelsInControls(ByVal ctrls As Control.ControlCollection, ByVal searchValue As String, ByRef resultFound As Boolean)
        For Each ctrl As Control In ctrls
            If TypeOf ctrl Is Label Then
                Dim lbl As Label = CType(ctrl, Label)
                If lbl.Text.ToLower().Contains(searchValue) Then
                    lbl.BackColor = Color.Orange
                    lbl.ForeColor = Color.Black
                    resultFound = True
                Else
                    lbl.BackColor = Color.Transparent
                    lbl.ForeColor = Color.Black
                End If
            End If
            If ctrl.HasChildren Then SearchLabelsInControls(ctrl.Controls, searchValue, resultFound)
        Next
    End Sub

    Private Sub TG_Gems_PO_Disable_Discount_Click(sender As Object, e As EventArgs) Handles TG_Gems_PO_Disable_Discount.Click
        ' Result is not declared in this method, so it refers to a variable outside it, unlike the
        ' local Result in the toggles above. The handlers from here down share that one variable.
        If TG_Gems_PO_Disable_Discount.Checked = False Then
            sql = "Update VELTENIX_Config Set Gems_PO_Disable_Discount='1'  "
            Result = "Enabled"
            Frm_Main.Gems_PO_Disable_Discount = "1"
        Else
            sql = "Update VELTENIX_Config Set Gems_PO_Disable_Discount='0'  "
            Result = "Disabled"
            Frm_Main.Gems_PO_Disable_Discount = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Gems PO Disable Discount " + Result + " !")
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The search starts from the form's own Controls, so every label on the form is
        ' highlighted or reset on each click.
        Dim searchValue As String = T_Search.Text.Trim().ToLower()
        Dim resultFound As Boolean = False
        SearchLabelsInControls(Me.Controls, searchValue, resultFound)
        If Not resultFound Then Cls_Other_Functions.LocalizedMsgBox("No Matching Labels Found!")
    End Sub

    Private Sub T_Search_TextChanged(sender As Object, e As EventArgs) Handles T_Search.TextChanged

    End Sub

    Private Sub TG_Item_Group_Mandatory_Load(sender As Object, e As EventArgs) Handles TG_Item_Group_Mandatory.Load

    End Sub

    Private Sub TG_Loyalty_Points_Load(sender As Object, e As EventArgs) Handles TG_Loyalty_Points.Load

    End Sub

    Private Sub TG_Inventory_Add_Keep_Stock_Type_Click(sender As Object, e As EventArgs) Handles TG_Inventory_Add_Keep_Stock_Type.Click
        If TG_Inventory_Add_Keep_Stock_Type.Checked = False Then
            sql = "Update VELTENIX_Config Set Inventory_Add_Keep_Stock_Type='1'"
            Result = "Enabled"
            Frm_Main.Inventory_Add_Keep_Stock_Type = "1"
        Else
            sql = "Update VELTENIX_Config Set Inventory_Add_Keep_Stock_Type='0'"
            Result = "Disabled"
            Frm_Main.Inventory_Add_Keep_Stock_Type = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Like the Warehouse Funds View toggle, the message asks for a restart even though
        ' Frm_Main already holds the new value.
        Cls_Other_Functions.LocalizedMsgBox("Inventory Add Keep Stock_Type " + Result + " !" &
                        vbCrLf & "Restart the App to take effect")
    End Sub

    Private Sub TG_Sales_Popups_Click(sender As Object, e As EventArgs) Handles TG_Sales_Popups.Click
        If TG_Sales_Popups.Checked = False Then
            sql = "Update VELTENIX_Config Set Sales_Popups='1'  "
            Result = "Enabled"
            Frm_Main.Sales_Popups = "1"
        Else
            sql = "Update VELTENIX_Config Set Sales_Popups='0'  "
            Result = "Disabled"
            Frm_Main.Sales_Popups = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Sales Popups " + Result + " !")
    End Sub

    Private Sub TG_Show_Warehouse_Accounts_Click(sender As Object, e As EventArgs) Handles TG_Show_Warehouse_Accounts.Click
        ' The message text is the same for both branches apart from the state word.
        If TG_Show_Warehouse_Accounts.Checked = False Then
            sql = "Update VELTENIX_Config Set Show_Warehouse_Accounts='1'  "
            Result = "Enabled"
            Frm_Main.Show_Warehouse_Accounts = "1"
        Else
            sql = "Update VELTENIX_Config Set Show_Warehouse_Accounts='0'  "
            Result = "Disabled"
            Frm_Main.Show_Warehouse_Accounts = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully " + Result + " !")
    End Sub

    Private Sub TG_Unique_External_Click(sender As Object, e As EventArgs) Handles TG_Unique_External.Click
        If TG_Unique_External.Checked = False Then
            sql = "Update VELTENIX_Config Set Unique_External='1'  "
            Result = "Enabled"
            Frm_Main.Unique_External = "1"
        Else
            sql = "Update VELTENIX_Config Set Unique_External='0'  "
            Result = "Disabled"
            Frm_Main.Unique_External = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Unique External " + Result + " !")
    End Sub

    Private Sub TG_Inventory_Validation_Skip_Scanned_Item_Load(sender As Object, e As EventArgs) Handles TG_Inventory_Validation_Skip_Scanned_Item.Load

    End Sub

    Private Sub TG_Show_Gold_Details_Data_Sheet_Click(sender As Object, e As EventArgs) Handles TG_Show_Gold_Details_Data_Sheet.Click
        If TG_Show_Gold_Details_Data_Sheet.Checked = False Then
            sql = "Update VELTENIX_Config Set Show_Gold_Details_Data_Sheet='1'  "
            Result = "Enabled"
            Frm_Main.Show_Gold_Details_Data_Sheet = "1"
        Else
            sql = "Update VELTENIX_Config Set Show_Gold_Details_Data_Sheet='0'  "
            Result = "Disabled"
            Frm_Main.Show_Gold_Details_Data_Sheet = "0"
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Show_Gold_Details_Data_Sheet " + Result + " !")
    End Sub

    ''' <summary>
    ''' Same export as B_Download_Images, but Top 50 limits the read to at most 50 rows. With no
    ''' ORDER BY, SQL Server decides which 50 are returned, and rows whose files already exist still
    ''' count toward the 50.
    ''' </summary>
    Private Sub Button10_Click_2(sender As Object, e As EventArgs) Handles Button10.Click
        Dim DirLocation As String = "C:\Backoffice\Images\"
        If Not Directory.Exists(DirLocation) Then Directory.CreateDirectory(DirLocation)

        sql = " Select Top 50 Barcode, Image_DB From Inventory Where Delete_Flag='0'  and Image_DB is not null "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim Tb_Invoice = New DataTable
        con.Open()
        Try
            cmd.CommandTimeout = 360
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Tb_Invoice)
        Finally
            con.Close()
        End Try

        Dim Barcode As String
        Dim i As Integer = 0
        Do While i < Tb_Invoice.Rows.Count
            Barcode = Tb_Invoice.Rows(i)("Barcode")
            Dim Item_Image As String = DirLocation & Barcode & ".jpeg"

            If Not File.Exists(Item_Image) Then
                Try

                    Try
                        Dim imgstream As New MemoryStream(CType(Tb_Invoice.Rows(i)("Image_DB"), Byte()))
                        ' As in the full export, the previous image is disposed before the next is
                        ' decoded, and a failed decode leaves BackgroundImage empty so no file is
                        ' written for that row.
                        Dim oldImage = PictureBox.BackgroundImage
                        PictureBox.BackgroundImage = Nothing
                        If oldImage IsNot Nothing Then oldImage.Dispose()
                        Using srcImage = System.Drawing.Image.FromStream(imgstream)
                            PictureBox.BackgroundImage = New Bitmap(srcImage)
                        End Using
                        imgstream.Dispose()
                    Catch ex As Exception
                        PictureBox.BackgroundImage = Nothing
                    End Try
                    Dim pic = PictureBox.BackgroundImage
                Catch ex As Exception
                End Try

                SaveImageFromPictureBox(PictureBox, Item_Image)
            End If

            i = i + 1
        Loop
        Process.Start(DirLocation)
    End Sub

    Private Sub B_Gold_Ounce_Uplift_Click(sender As Object, e As EventArgs) Handles B_Gold_Ounce_Uplift.Click
        ' This value goes to VELTENIX_App_Config, not VELTENIX_Config. The text is passed unvalidated, and
        ' any conversion happens in SQL Server.
        sql = "Update VELTENIX_App_Config 
            Set Gold_Ounce_Uplift=@Gold_Ounce_Uplift  "

        cmd = New SqlClient.SqlCommand(sql, con)
        ' The text is passed unconverted as a parameter, so an empty box is sent as an empty
        ' string, which SQL Server then has to convert for the column.
        cmd.Parameters.AddWithValue("@Gold_Ounce_Uplift", T_Gold_Ounce_Uplift.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main keeps the raw text, set only after the update succeeded, so other forms see the
        ' new uplift exactly as typed.
        Frm_Main.Gold_Ounce_Uplift = T_Gold_Ounce_Uplift.Text

        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")

    End Sub

End Class
