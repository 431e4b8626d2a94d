' Lets an administrator change stored settings and bulk-adjust inventory prices. Every handler
' writes straight to SQL Server through the shared sql, cmd and con variables. Toggle clicks and
' save buttons each run one UPDATE on VELTENIX_Config with no WHERE clause and then show a
' message. Some also copy the new value into Frm_Main, while the rest ask for a restart. Four
' price buttons confirm with the user, then build an UPDATE on Inventory from a percentage, an
' optional entry-date range and an optional warehouse, and report how many rows changed. Each
' handler that runs SQL assigns sql and cmd afresh before opening con, so nothing depends on an
' earlier click.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.Logging

Partial Public Class Frm_Admin_Tool_Control
    Inherits Form

    ''' <summary>
    ''' Sets Gold_Purchase_Auto_Checked_Receipt to '0' in every config row, whatever state the
    ''' toggle is in. con.Open sits outside the Try, so a failed open throws straight to the caller.
    ''' The Finally closes con when ExecuteNonQuery throws, and the message is then skipped.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        sql = "Update VELTENIX_Config Set Gold_Purchase_Auto_Checked_Receipt='0'  "
        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Gold_Purchase_Auto_Checked_Receipt Set to OFF ! " & vbNewLine & "Restart the App to take effect")
    End Sub

    ''' <summary>
    ''' Only an exactly empty box is refused, and without a message. Whitespace or non-numeric text
    ''' is sent as a string parameter, and no numeric check is made here. Frm_Main is not updated,
    ''' which is why the message asks for a restart.
    ''' </summary>
    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        'Mandatory Data
        If T_Secondary_Currency_PO_Labor_Increase.Text = "" Then : Return : End If

        sql = "Update VELTENIX_Config Set Secondary_Currency_PO_Labor_Increase=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Secondary_Currency_PO_Labor_Increase.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Secondary_Currency_PO_Labor_Increase Set to " + T_Secondary_Currency_PO_Labor_Increase.Text + "  !" & vbNewLine & "Restart the App to take effect")

    End Sub

    Private Sub TG_Replace_Description_Category_Load(sender As Object, e As EventArgs) Handles TG_Replace_Description_Category.Load

    End Sub

    Private Sub TG_Secondary_Currency_PO_Auto_Check_Load(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_PO_Auto_Check.Load

    End Sub

    ''' <summary>
    ''' Saves Allowed_Flat_Discount_Sales_Order_Gold and also copies the text into Frm_Main's field.
    ''' The message carries no restart note, unlike the neighbouring setters.
    ''' </summary>
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        'Mandatory Data
        If T_Allowed_Flat_Discount_Sales_Order_Gold.Text = "" Then : Return : End If

        sql = "Update VELTENIX_Config Set Allowed_Flat_Discount_Sales_Order_Gold=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Allowed_Flat_Discount_Sales_Order_Gold.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Runs only after ExecuteNonQuery has returned. If the UPDATE throws, the Finally closes
        ' con and this assignment is skipped, so Frm_Main keeps its old value.
        Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold = T_Allowed_Flat_Discount_Sales_Order_Gold.Text
        Cls_Other_Functions.LocalizedMsgBox("Allowed_Flat_Discount_Sales_Order_Gold Set to " + T_Allowed_Flat_Discount_Sales_Order_Gold.Text + "  !")

    End Sub

    ''' <summary>
    ''' Has no empty check, so clearing the box stores an empty template. Frm_Main's copy is
    ''' replaced only after the write succeeds.
    ''' </summary>
    Private Sub B_UPDATE_SALES_SMS_TEMPLATE_Click(sender As Object, e As EventArgs) Handles B_UPDATE_SALES_SMS_TEMPLATE.Click

        sql = "Update VELTENIX_Config Set Sales_SMS_Template= @Value "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SALES_SMS_TEMPLATE.Text)
        con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Frm_Main.Sales_SMS_Template = T_SALES_SMS_TEMPLATE.Text
        Cls_Other_Functions.LocalizedMsgBox("Sales SMS Template Updated Successfully !")

    End Sub

    ''' <summary>
    ''' Raises T_Total_Cost and T_Total_Cost_before_Margin by a percentage. It touches only
    ''' undeleted 'Diamond PO' and 'Gold PO' rows whose Fixed_Cost_Price is '1'. The confirmation
    ''' appears before the empty check and uses DefaultButton2, so pressing Enter answers No. x
    ''' receives the affected-row count from ExecuteNonQuery for the closing message.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim x As Integer
        If Cls_Other_Functions.LocalizedMsgBox("Are You sure you want to commit to this Cost Price Increase by " + T_Diamond_Cost_Price.Text + "% ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then

            ' Return leaves before any SQL is built. Whitespace-only text passes this check and
            ' then throws FormatException in Decimal.Parse further down.
            If T_Diamond_Cost_Price.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Percentage Value is mandatory!") : Return

            ' Each value becomes V + (p*0.01)*V, which equals V*(1+p/100). With p = 10, a cost of
            ' 500 becomes 500 + 0.1*500 = 550. Both columns get the same factor, so their ratio is
            ' kept. The WHERE clause is already open, so the optional filters below append as AND
            ' terms.
            sql = "Update Inventory Set T_Total_Cost = T_Total_Cost + ( @Percentage *0.01 ) *T_Total_Cost,
                     T_Total_Cost_before_Margin =  T_Total_Cost_before_Margin + ( @Percentage *0.01 ) * T_Total_Cost_before_Margin
                    where Inventory_Type in ('Diamond PO','Gold PO')  
                        and Delete_Flag='0' and Fixed_Cost_Price='1' 
                        "
            ' Unchecked, CB_ALL_DATES limits the update to entry_date within the picked range.
            ' Checked, every matching row changes whatever its date.
            If CB_ALL_DATES.Checked = False Then
                sql += "  and entry_date between @From and @To "
            End If
            ' An empty warehouse box means every warehouse. Otherwise only rows whose Warehouse
            ' equals the box text are changed.
            If CB_Warehouse.Text <> "" Then
                sql += " and Warehouse=@Warehouse "
            End If

            cmd = New SqlCommand(sql, con)
            ' InvariantCulture makes '.' the decimal point whatever the machine's regional
            ' settings, so "2.5" gives 2.5. A value that is not a number throws FormatException
            ' here, before con is opened, and nothing is written.
            cmd.Parameters.AddWithValue("@Percentage", Decimal.Parse(T_Diamond_Cost_Price.Text, Globalization.CultureInfo.InvariantCulture))
            ' @From, @To and @Warehouse are added on every run, even when their clause was not
            ' appended. The statement then simply does not refer to them.
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            ' The end is pushed to 23:59:59 of the chosen day, so the inclusive BETWEEN also takes
            ' in entries made during that last day. Picking day D as the end gives D at 23:59:59.
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            con.Open() : Try : x = cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
            Cls_Other_Functions.LocalizedMsgBox("Diamond Inventory Cost Price Increased by " + T_Diamond_Cost_Price.Text + "% For " & x & " Items !!")
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the cost increase with subtraction. The confirmation order, filters, parameters and
    ''' row count all work the same way.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim x As Integer
        If Cls_Other_Functions.LocalizedMsgBox("Are You sure you want to commit to this Cost Price Decrease by " + T_Diamond_Cost_Price.Text + "% ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            If T_Diamond_Cost_Price.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Percentage Value is mandatory!") : Return
            ' V - (p*0.01)*V equals V*(1-p/100), so an equal decrease does not undo an increase:
            ' 550 cut by 10 gives 495, not 500. The code sets no bound on p, so p = 100 zeroes
            ' both costs and a larger p makes them negative.
            sql = "Update Inventory Set T_Total_Cost =   T_Total_Cost - ( @Percentage *0.01 ) *T_Total_Cost,
                T_Total_Cost_before_Margin =   T_Total_Cost_before_Margin - ( @Percentage *0.01 ) * T_Total_Cost_before_Margin
                    where Inventory_Type in ('Diamond PO','Gold PO')  
                        and Delete_Flag='0' and Fixed_Cost_Price='1'
                        "
            If CB_ALL_DATES.Checked = False Then
                sql += "  and entry_date between @From and @To "
            End If
            If CB_Warehouse.Text <> "" Then
                sql += " and Warehouse=@Warehouse "
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Percentage", Decimal.Parse(T_Diamond_Cost_Price.Text, Globalization.CultureInfo.InvariantCulture))
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            con.Open() : Try : x = cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
            Cls_Other_Functions.LocalizedMsgBox("Diamond Inventory Cost Price Decreased by " + T_Diamond_Cost_Price.Text + "% For " & x & " Items !!")
        End If
    End Sub

    ''' <summary>
    ''' Adjusts only T_Total_Selling and selects rows by Fixed_Selling_Price = '1' rather than
    ''' Fixed_Cost_Price. Under the same date and warehouse filters it can therefore touch a
    ''' different set of rows than the cost buttons. The percentage comes from
    ''' T_Diamond_Selling_Price.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim x As Integer
        If Cls_Other_Functions.LocalizedMsgBox("Are You sure you want to commit to this Selling Price Increase by " + T_Diamond_Selling_Price.Text + "% ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            If T_Diamond_Selling_Price.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Percentage Value is mandatory!") : Return
            ' With p = 5, a selling price of 2000 becomes 2000 + 0.05*2000 = 2100.
            sql = "Update Inventory Set T_Total_Selling = T_Total_Selling + ( @Percentage *0.01 ) *T_Total_Selling  
                    where Inventory_Type in ('Diamond PO','Gold PO')  
                        and Delete_Flag='0' and Fixed_Selling_Price='1'
                        "
            If CB_ALL_DATES.Checked = False Then
                sql += "  and entry_date between @From and @To "
            End If
            If CB_Warehouse.Text <> "" Then
                sql += " and Warehouse=@Warehouse "
            End If

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Percentage", Decimal.Parse(T_Diamond_Selling_Price.Text, Globalization.CultureInfo.InvariantCulture))
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            con.Open() : Try : x = cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
            Cls_Other_Functions.LocalizedMsgBox("Diamond Inventory Selling Price Increased by " + T_Diamond_Selling_Price.Text + "% For " & x & " Items !!")
        End If
    End Sub

    ''' <summary>
    ''' Handles Button1.Click and applies the selling-price decrease, T_Total_Selling*(1 - p/100).
    ''' It uses the same row selection, date range and warehouse filter as the selling-price
    ''' increase.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Dim x As Integer
        If Cls_Other_Functions.LocalizedMsgBox("Are You sure you want to commit to this Selling Price Decrease by " + T_Diamond_Selling_Price.Text + "% ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            If T_Diamond_Selling_Price.Text = "" Then Cls_Other_Functions.LocalizedMsgBox("Percentage Value is mandatory!") : Return
            ' With p = 5, 2100 becomes 2100 - 105 = 1995, not 2000. A negative p parses without
            ' error and raises the price instead.
            sql = "Update Inventory Set T_Total_Selling =   T_Total_Selling - ( @Percentage *0.01 ) *T_Total_Selling        
                  where Inventory_Type in ('Diamond PO','Gold PO')  
                        and Delete_Flag='0' and Fixed_Selling_Price='1'
                        "

            If CB_ALL_DATES.Checked = False Then
                sql += "  and entry_date between @From and @To "
            End If
            If CB_Warehouse.Text <> "" Then
                sql += " and Warehouse=@Warehouse "
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Percentage", Decimal.Parse(T_Diamond_Selling_Price.Text, Globalization.CultureInfo.InvariantCulture))
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            con.Open() : Try : x = cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
            Cls_Other_Functions.LocalizedMsgBox("Diamond Inventory Selling Price Decreased by " + T_Diamond_Selling_Price.Text + "% For " & x & " Items !!")
        End If
    End Sub

    ''' <summary>
    ''' Writes the inverse of Checked as read at click time. Checked False stores '1' (ON) and
    ''' Checked True stores '0' (OFF). Every toggle handler below follows the same rule. The
    ''' statement has no WHERE clause, so every row of VELTENIX_Config receives the value.
    ''' </summary>
    Private Sub TG_Replace_Description_Category_Click(sender As Object, e As EventArgs) Handles TG_Replace_Description_Category.Click
        Dim x As String
        ' x holds only the word shown in the message. The value actually stored is the literal
        ' inside the chosen sql string.
        If TG_Replace_Description_Category.Checked = False Then
            sql = "Update VELTENIX_Config Set Replace_Sales_Description_By_Category='1'  "
            x = "ON"
        Else
            sql = "Update VELTENIX_Config Set Replace_Sales_Description_By_Category='0'  "
            x = "OFF"
        End If

        ' This toggle reports ON/OFF, while the other toggles in this form report
        ' Enabled/Disabled.
        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Replace Sales Description By Category Updated to " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    ''' <summary>
    ''' Empty handler, so this toggle's Checked state is not set when it loads.
    ''' </summary>
    Private Sub TG_PO_Skip_Gold_Calculations_Load(sender As Object, e As EventArgs) Handles TG_PO_Skip_Gold_Calculations.Load

    End Sub

    ''' <summary>
    ''' This is the only Load handler in this form that sets Checked. Trim makes " 1 " count as
    ''' checked, and any other text, including "0" or empty, leaves the toggle unchecked.
    ''' </summary>
    Private Sub TG_Sales_Report_With_Images_Checked_Load(sender As Object, e As EventArgs) Handles TG_Sales_Report_With_Images_Checked.Load
        TG_Sales_Report_With_Images_Checked.Checked = (Frm_Main.Sales_Report_With_Images_Automatic_Check.Trim = "1")
    End Sub

    ''' <summary>
    ''' Writes Customer_360 and leaves Frm_Main untouched, hence the restart note.
    ''' </summary>
    Private Sub TG_Customer_360_Click(sender As Object, e As EventArgs) Handles TG_Customer_360.Click
        Dim x As String
        If TG_Customer_360.Checked = False Then
            sql = "Update VELTENIX_Config Set Customer_360='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Customer_360='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Customer 360 Degree Feature " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    ''' <summary>
    ''' Writes Show_Diamond_PO_Weight_B, using the same single-statement open, execute and close
    ''' pattern as the other toggles.
    ''' </summary>
    Private Sub TG_Show_Diamond_PO_Weight_B_Click(sender As Object, e As EventArgs) Handles TG_Show_Diamond_PO_Weight_B.Click
        Dim x As String
        If TG_Show_Diamond_PO_Weight_B.Checked = False Then
            sql = "Update VELTENIX_Config Set Show_Diamond_PO_Weight_B='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Show_Diamond_PO_Weight_B='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Show Diamond PO Weight B " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    Private Sub TG_Sell_Stone_By_PC_Auto_Load(sender As Object, e As EventArgs) Handles TG_Sell_Stone_By_PC_Auto.Load

    End Sub

    ''' <summary>
    ''' The column written is Show_Main_Screen_Detailed_Search, whose name differs from the
    ''' control's name.
    ''' </summary>
    Private Sub TG_Main_Screen_Details_Search_Click(sender As Object, e As EventArgs) Handles TG_Main_Screen_Details_Search.Click
        Dim x As String
        If TG_Main_Screen_Details_Search.Checked = False Then
            sql = "Update VELTENIX_Config Set Show_Main_Screen_Detailed_Search='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Show_Main_Screen_Detailed_Search='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Show Detailed Search on Main Screen " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    Private Sub TG_Secondary_Currency_Warehouse_Funds_Load(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_Warehouse_Funds.Load

    End Sub

    ''' <summary>
    ''' Writes the same Gold_Purchase_Auto_Checked_Receipt column that Button1_Click forces to '0'.
    ''' Whichever of the two runs last decides the stored value.
    ''' </summary>
    Private Sub TG_Gold_Purchase_Auto_Checked_Receipt_Click(sender As Object, e As EventArgs) Handles TG_Gold_Purchase_Auto_Checked_Receipt.Click
        Dim x As String

        If TG_Gold_Purchase_Auto_Checked_Receipt.Checked = False Then
            sql = "Update VELTENIX_Config Set Gold_Purchase_Auto_Checked_Receipt='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Gold_Purchase_Auto_Checked_Receipt='0'  "
            x = "Disabled"
        End If
        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Auto Print Receipt at Gold Purchase " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    Private Sub TG_Compress_Images_Load(sender As Object, e As EventArgs) Handles TG_Compress_Images.Load

    End Sub

    ''' <summary>
    ''' Writes Secondary_Currency_PO_Auto_Check. The related labour increase figure is saved
    ''' separately by Button42.
    ''' </summary>
    Private Sub TG_Secondary_Currency_PO_Auto_Check_Click(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_PO_Auto_Check.Click
        Dim x As String

        If TG_Secondary_Currency_PO_Auto_Check.Checked = False Then
            sql = "Update VELTENIX_Config Set Secondary_Currency_PO_Auto_Check='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Secondary_Currency_PO_Auto_Check='0'  "
            x = "Disabled"
        End If
        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Secondary Currency PO Auto Check " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    Private Sub TG_Mobile_Mandatory_Load(sender As Object, e As EventArgs) Handles TG_Mobile_Mandatory.Load

    End Sub

    ''' <summary>
    ''' The control's name mentions gold calculations, but the column written is
    ''' Automatic_Skip_Calculations.
    ''' </summary>
    Private Sub TG_PO_Skip_Gold_Calculations_Click(sender As Object, e As EventArgs) Handles TG_PO_Skip_Gold_Calculations.Click
        Dim x As String

        If TG_PO_Skip_Gold_Calculations.Checked = False Then
            sql = "Update VELTENIX_Config Set Automatic_Skip_Calculations='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Automatic_Skip_Calculations='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Automatic Skip Calculcations Auto Check " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    Private Sub TG_Invoice_Extra_Layout_Load(sender As Object, e As EventArgs) Handles TG_Invoice_Extra_Layout.Load

    End Sub

    ''' <summary>
    ''' Writes the column whose cached copy the Load handler above reads through Frm_Main. This
    ''' handler leaves that copy unchanged, so the Load handler keeps showing the old value.
    ''' </summary>
    Private Sub TG_Sales_Report_With_Images_Checked_Click(sender As Object, e As EventArgs) Handles TG_Sales_Report_With_Images_Checked.Click
        Dim x As String

        If TG_Sales_Report_With_Images_Checked.Checked = False Then
            sql = "Update VELTENIX_Config Set Sales_Report_With_Images_Automatic_Check='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Sales_Report_With_Images_Automatic_Check='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Sales Report with Images Auto Check " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    Private Sub TG_Gold_Weight_Validation_Load(sender As Object, e As EventArgs) Handles TG_Gold_Weight_Validation.Load

    End Sub

    ''' <summary>
    ''' Writes Gold_Purchase_To_Stock; the message describes it as automatic transfer to stock.
    ''' </summary>
    Private Sub TG_Gold_Purchase_To_Stock_Click(sender As Object, e As EventArgs) Handles TG_Gold_Purchase_To_Stock.Click
        Dim x As String

        If TG_Gold_Purchase_To_Stock.Checked = False Then
            sql = "Update VELTENIX_Config Set Gold_Purchase_To_Stock='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Gold_Purchase_To_Stock='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Gold Purchase Automatic Transfer To Stock " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    Private Sub TG_Diamond_PO_Virtual_Cost_Load(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Virtual_Cost.Load

    End Sub

    ''' <summary>
    ''' The control is named By_PC, but the column written is Sell_Stone_Per_Piece.
    ''' </summary>
    Private Sub TG_Sell_Stone_By_PC_Auto_Click(sender As Object, e As EventArgs) Handles TG_Sell_Stone_By_PC_Auto.Click
        Dim x As String

        If TG_Sell_Stone_By_PC_Auto.Checked = False Then
            sql = "Update VELTENIX_Config Set Sell_Stone_Per_Piece='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Sell_Stone_Per_Piece='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Sell Stone By Piece  " + x + " !" & vbNewLine & "Restart the App to take effect")
    End Sub

    ''' <summary>
    ''' Only an exactly empty box is refused, with a message. The text goes in as a string parameter
    ''' with no numeric check. Frm_Main is not updated, so the value applies after a restart.
    ''' </summary>
    Private Sub B_Diamond_PO_Virtual_Cost_Percentage_Click(sender As Object, e As EventArgs) Handles B_Diamond_PO_Virtual_Cost_Percentage.Click
        If T_Diamond_PO_Virtual_Cost_Percentage.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox(" Diamond PO Virtual Cost Percentage Value is mandatory ")
            Return
        End If
        sql = "Update VELTENIX_Config Set Diamond_PO_Virtual_Cost_Percentage=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Diamond_PO_Virtual_Cost_Percentage.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Diamond PO Virtual Cost Value has been Updated !" & vbNewLine & "Restart the App to take effect")
    End Sub

    ''' <summary>
    ''' Accepts only the two exact strings compared here. Any other ComboBox text, including typed
    ''' variants, is refused before any SQL runs.
    ''' </summary>
    Private Sub B_SLA_TYPE_Click(sender As Object, e As EventArgs) Handles B_SLA_TYPE.Click

        If CB_SLA_TYPE.Text <> "Days Before Expiry Date" And CB_SLA_TYPE.Text <> "Days After Entry Date" Then : Cls_Other_Functions.LocalizedMsgBox("Invalid SLA Type!") : Return : End If
        sql = "Update VELTENIX_Config Set SLA_Type= @Value "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", CB_SLA_TYPE.Text)
        con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        ' This assignment changes only Frm_Main in this process. The message still asks to restart
        ' every application.
        Frm_Main.SLA_Type = CB_SLA_TYPE.Text
        Cls_Other_Functions.LocalizedMsgBox("SLA Type Updated Successfully !, Restart All your applications to take effect")

    End Sub

    ''' <summary>
    ''' Refuses only an empty box, reusing the "Invalid SLA Type!" text. Any other text is stored as
    ''' given and copied into Frm_Main.Repairs_SLA after a successful write.
    ''' </summary>
    Private Sub B_REPAIRS_SLA_Click(sender As Object, e As EventArgs) Handles B_REPAIRS_SLA.Click

        If T_SLA_Repairs.Text = "" Then : Cls_Other_Functions.LocalizedMsgBox("Invalid SLA Type!") : Return : End If
        sql = "Update VELTENIX_Config Set Repairs_SLA= @Value "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SLA_Repairs.Text)
        con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Frm_Main.Repairs_SLA = T_SLA_Repairs.Text
        Cls_Other_Functions.LocalizedMsgBox("Repairs SLA Updated Successfully !, Restart All your applications to take effect")
    End Sub

    ''' <summary>
    ''' Same pattern as the repairs SLA, for Production_SLA: empty text is refused, and otherwise
    ''' the text is stored and mirrored into Frm_Main.Production_SLA.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        If T_SLA_Production.Text = "" Then : Cls_Other_Functions.LocalizedMsgBox("Invalid SLA !") : Return : End If
        sql = "Update VELTENIX_Config Set Production_SLA= @Value "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_SLA_Production.Text)
        con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Frm_Main.Production_SLA = T_SLA_Production.Text
        Cls_Other_Functions.LocalizedMsgBox("Production SLA Updated Successfully !, Restart All your applications to take effect")

    End Sub

    Private Sub TG_Override_Selling_Price_Per_Gram_Load(sender As Object, e As EventArgs) Handles TG_Override_Selling_Price_Per_Gram.Load

    End Sub

    ''' <summary>
    ''' Writes Secondary_Currency_Warehouse_Funds; nothing in Frm_Main is changed.
    ''' </summary>
    Private Sub TG_Secondary_Currency_Warehouse_Funds_Click(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_Warehouse_Funds.Click
        Dim x As String

        If TG_Secondary_Currency_Warehouse_Funds.Checked = False Then
            sql = "Update VELTENIX_Config Set Secondary_Currency_Warehouse_Funds='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Secondary_Currency_Warehouse_Funds='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Secondary Currency Warehouse Funds Feature has been " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    ''' <summary>
    ''' Stores Sales_Price_Gram_Purity and mirrors it into Frm_Main, yet the message still carries
    ''' the restart note. The text is not checked to be a number.
    ''' </summary>
    Private Sub B_Sales_Price_Per_Gram_at_Sales_Purity_Click(sender As Object, e As EventArgs) Handles B_Sales_Price_Per_Gram_at_Sales_Purity.Click
        If T_Sales_Price_Gram_Purity.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Override Sales Price Per Gram Purity Value is mandatory ")
            Return
        End If
        sql = "Update VELTENIX_Config Set Sales_Price_Gram_Purity=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", T_Sales_Price_Gram_Purity.Text)
        con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Frm_Main.Sales_Price_Gram_Purity = T_Sales_Price_Gram_Purity.Text
        Cls_Other_Functions.LocalizedMsgBox("Override Sales Price Per Gram Purity Value has been Updated !" & vbNewLine & "Restart the App to take effect")
    End Sub

    Private Sub TG_Show_Weight_Gold_Sales_Invoice_Load(sender As Object, e As EventArgs) Handles TG_Show_Weight_Gold_Sales_Invoice.Load

    End Sub

    ''' <summary>
    ''' Writes Compress_Images; the message reports Enabled or Disabled from x.
    ''' </summary>
    Private Sub TG_Compress_Images_Click(sender As Object, e As EventArgs) Handles TG_Compress_Images.Click
        Dim x As String

        If TG_Compress_Images.Checked = False Then
            sql = "Update VELTENIX_Config Set Compress_Images='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Compress_Images='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Compress Images Feature has been " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    ''' <summary>
    ''' Empty handler, so this toggle's Checked state is not set when it loads.
    ''' </summary>
    Private Sub TG_Sales_Description_With_Color_Size_Load(sender As Object, e As EventArgs) Handles TG_Sales_Description_With_Color_Size.Load

    End Sub

    ''' <summary>
    ''' Writes Mobile_Mandatory, following the same inverse-of-Checked rule as the other toggles.
    ''' </summary>
    Private Sub TG_Mobile_Mandatory_Click(sender As Object, e As EventArgs) Handles TG_Mobile_Mandatory.Click
        Dim x As String

        If TG_Mobile_Mandatory.Checked = False Then
            sql = "Update VELTENIX_Config Set Mobile_Mandatory='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Mobile_Mandatory='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Mobile Mandatory has been " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    Private Sub TG_Group_Stones_Label_Certificate_By_Type_Load(sender As Object, e As EventArgs) Handles TG_Group_Stones_Label_Certificate_By_Type.Load

    End Sub

    ''' <summary>
    ''' Writes Invoice_Extra_Layout; its Load handler above is empty.
    ''' </summary>
    Private Sub TG_Invoice_Extra_Layout_Click(sender As Object, e As EventArgs) Handles TG_Invoice_Extra_Layout.Click
        Dim x As String

        If TG_Invoice_Extra_Layout.Checked = False Then
            sql = "Update VELTENIX_Config Set Invoice_Extra_Layout='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Invoice_Extra_Layout='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Invoice Extra Layout has been " + x + " !" & vbNewLine & "Restart the App to take effect")


    End Sub

    Private Sub TG_Gems_Purchase_Price_Per_Carat_Only_Load(sender As Object, e As EventArgs) Handles TG_Gems_Purchase_Price_Per_Carat_Only.Load

    End Sub


    ''' <summary>
    ''' The message calls this sales order gold weight validation with balance, but the column
    ''' written is Gold_Weight_Validation.
    ''' </summary>
    Private Sub TG_Gold_Weight_Validation_Click(sender As Object, e As EventArgs) Handles TG_Gold_Weight_Validation.Click
        Dim x As String

        If TG_Gold_Weight_Validation.Checked = False Then
            sql = "Update VELTENIX_Config Set Gold_Weight_Validation='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Gold_Weight_Validation='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Sales Order Gold Weight Validation With Balance has been " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    Private Sub TG_Dynamic_Print_Layouts_Load(sender As Object, e As EventArgs) Handles TG_Dynamic_Print_Layouts.Load

    End Sub

    ''' <summary>
    ''' Switches the feature on or off. Its percentage is stored separately by
    ''' B_Diamond_PO_Virtual_Cost_Percentage.
    ''' </summary>
    Private Sub TG_Diamond_PO_Virtual_Cost_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Virtual_Cost.Click
        Dim x As String

        If TG_Diamond_PO_Virtual_Cost.Checked = False Then
            sql = "Update VELTENIX_Config Set Diamond_PO_Virtual_Cost='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Diamond_PO_Virtual_Cost='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Diamond PO Virtual Cost has been " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    Private Sub TG_Group_Stones_Label_Certificate_By_Type_Only_Load(sender As Object, e As EventArgs) Handles TG_Group_Stones_Label_Certificate_By_Type_Only.Load

    End Sub

    ''' <summary>
    ''' Writes Override_Selling_Price_Per_Gram. The purity value carrying the same override wording
    ''' is saved by B_Sales_Price_Per_Gram_at_Sales_Purity.
    ''' </summary>
    Private Sub TG_Override_Selling_Price_Per_Gram_Click(sender As Object, e As EventArgs) Handles TG_Override_Selling_Price_Per_Gram.Click
        Dim x As String

        If TG_Override_Selling_Price_Per_Gram.Checked = False Then
            sql = "Update VELTENIX_Config Set Override_Selling_Price_Per_Gram='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Override_Selling_Price_Per_Gram='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Override Selling Price Per Gram at sales time  " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    Private Sub TG_TAX_Control_At_Sales_Order_Load(sender As Object, e As EventArgs) Handles TG_TAX_Control_At_Sales_Order.Load

    End Sub

    ''' <summary>
    ''' Writes Show_Weight_Gold_Sales_Invoice with no Frm_Main update.
    ''' </summary>
    Private Sub TG_Show_Weight_Gold_Sales_Invoice_Click(sender As Object, e As EventArgs) Handles TG_Show_Weight_Gold_Sales_Invoice.Click
        Dim x As String

        If TG_Show_Weight_Gold_Sales_Invoice.Checked = False Then
            sql = "Update VELTENIX_Config Set Show_Weight_Gold_Sales_Invoice='1'  "
            x = "Enabled"
        Else
            sql = "Update VELTENIX_Config Set Show_Weight_Gold_Sales_Invoice='0'  "
            x = "Disabled"
        End If

        cmd = New SqlCommand(sql, con) : con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Show Weight Gold On Sales Invoice  " + x + " !" & vbNewLine & "Restart the App to take effect")

    End Sub

    ''' <summary>
    ''' Has no empty check and no Frm_Main update. Whatever CB_DEFAULT_PRODUCTION_DESCRIPTION shows
    ''' is written, including an empty string, and the message gives no restart note.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        sql = "Update VELTENIX_Config Set Default_Production_Description=@Value  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", CB_DEFAULT_PRODUCTION_DESCRIPTION.Text)
        con.Open() : Try : cmd.ExecuteNonQuery() : Finally : con.Close() : End Try
        Cls_Other_Functions.LocalizedMsgBox("Updated Successfully !")
    End Sub

    ''' <summary>
    ''' Empty handler, so this toggle's Checked state is not set when it loads.
    ''' </summary>
    Private Sub TG_Production_IN_OUT_Auto_Print_Slip_Load(sender As Object, e As EventArgs) Handles TG_Production_IN_OUT_Auto_Print_Slip.Load

    End Sub
End Class
