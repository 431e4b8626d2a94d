' Saves application settings from this form to SQL Server and copies each new value into the
' member of Frm_Main with the same name. It also highlights labels on the form that match a search
' text. Toggle handlers read the control's Checked state, pick "1" or "0", set the shared sql,
' Result and Frm_Main fields, and then run one UPDATE through the shared cmd and con. Text buttons
' bind a textbox's Text as a parameter and copy it to Frm_Main only after the write returns.
' VELTENIX_App_Config and VELTENIX_Config are updated across all rows, while most License updates
' touch only the row whose counter equals Frm_Main.Counter. Each handler opens con itself and
' closes it in a Finally block, so con must be closed when any handler starts.
Imports System.Data.SqlClient

Partial Public Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked is read as it stands when the handler runs and then inverted: False writes "1" and
    ''' reports "Enabled", True writes "0" and reports "Disabled". Every toggle handler in this
    ''' class, including App_Config_Toggle_Click, uses this same inversion.
    ''' </summary>
    Private Sub TG_Quote_Management_Click(sender As Object, e As EventArgs) Handles TG_Quote_Management.Click
        If TG_Quote_Management.Checked = False Then
            ' There is no WHERE clause, so every row of VELTENIX_App_Config gets the new value.
            sql = "Update VELTENIX_App_Config Set Quote_Management='1'"
            Result = "Enabled"
            ' Frm_Main's copy is set before the UPDATE runs. If the command throws, the in-memory
            ' flag keeps the new value while the database keeps the old one, and no message is
            ' shown.
            Frm_Main.Quote_Management = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Quote_Management='0'"
            Result = "Disabled"
            Frm_Main.Quote_Management = "0"
        End If
        ' A new SqlCommand is built over the shared connection on every click and stored in the
        ' shared cmd field, replacing whatever the previous handler left there.
        cmd = New SqlCommand(sql, con)
        ' Open sits outside the Try, so the Finally that closes con runs only once the connection
        ' has really opened. An exception from Open leaves the handler at once.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            ' Closing in Finally puts con back in the closed state that the next handler's Open
            ' needs, even when ExecuteNonQuery throws.
            con.Close()
        End Try
        ' The message is joined from the column name, Result and "!", with spaces between them:
        ' for example, "Quote_Management Enabled !".
        Call LocalizedMsgBox("Quote_Management" + " " + Result + " " + "!")
    End Sub

    Private Sub TG_Print_Double_Invoice_Load(sender As Object, e As EventArgs) Handles TG_Print_Double_Invoice.Load

    End Sub

    Private Sub TG_Allow_Zero_Gold_Prduction_Click(sender As Object, e As EventArgs) Handles TG_Allow_Zero_Gold_Prduction.Click
        If TG_Allow_Zero_Gold_Prduction.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Allow_Zero_Gold_Prduction='1'"
            Result = "Enabled"
            Frm_Main.Allow_Zero_Gold_Prduction = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Allow_Zero_Gold_Prduction='0'"
            Result = "Disabled"
            Frm_Main.Allow_Zero_Gold_Prduction = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Allow_Zero_Gold_Prduction" + " " + Result + " " + "!")
    End Sub

    Private Sub TG_Sales_VAT_Calculations_Load(sender As Object, e As EventArgs) Handles TG_Sales_VAT_Calculations.Load

    End Sub

    ''' <summary>
    ''' The control is named TG_Sales_Client_Supplier, but the column and Frm_Main member it writes
    ''' are Sales_Clients_Supplier. App_Config_Toggle_Click's Substring(3) rule would give
    ''' "Sales_Client_Supplier", so this setting needs its own names as written here.
    ''' </summary>
    Private Sub TG_Sales_Client_Supplier_Click(sender As Object, e As EventArgs) Handles TG_Sales_Client_Supplier.Click
        If TG_Sales_Client_Supplier.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Sales_Clients_Supplier='1'"
            Result = "Enabled"
            Frm_Main.Sales_Clients_Supplier = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Sales_Clients_Supplier='0'"
            Result = "Disabled"
            Frm_Main.Sales_Clients_Supplier = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Sales_Clients_Supplier" + " " + Result + " " + "!")
    End Sub

    Private Sub TG_Retrieve_Rappaport_Price_Automatically_Load(sender As Object, e As EventArgs) Handles TG_Retrieve_Rappaport_Price_Automatically.Load

    End Sub

    ''' <summary>
    ''' The same flag is written to two tables in two separate open, execute and close cycles with
    ''' no transaction around them. If the second UPDATE throws, VELTENIX_App_Config already holds
    ''' the new value, VELTENIX_Config does not, and no message is shown.
    ''' </summary>
    Private Sub TG_Secondary_Currency_Feature_Click(sender As Object, e As EventArgs) Handles TG_Secondary_Currency_Feature.Click
        If TG_Secondary_Currency_Feature.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Secondary_Currency_Feature='1'"
            Result = "Enabled"
            Frm_Main.Secondary_Currency_Feature = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Secondary_Currency_Feature='0'"
            Result = "Disabled"
            Frm_Main.Secondary_Currency_Feature = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' This feature is stored in two tables. The same Checked test is repeated so VELTENIX_Config
        ' gets the same "1" or "0" as VELTENIX_App_Config. Frm_Main is updated only once, above.
        If TG_Secondary_Currency_Feature.Checked = False Then
            sql = "Update VELTENIX_Config Set Secondary_Currency_Feature='1'"
        Else
            sql = "Update VELTENIX_Config Set Secondary_Currency_Feature='0'"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Result still holds the text chosen in the first branch, because the second branch
        ' changes only sql.
        Call LocalizedMsgBox("Secondary_Currency_Feature" + " " + Result + " " + "!")

    End Sub

    Private Sub TG_Quotation_Load(sender As Object, e As EventArgs) Handles TG_Quotation.Load

    End Sub

    Private Sub TG_Split_Charges_Click(sender As Object, e As EventArgs) Handles TG_Split_Charges.Click
        If TG_Split_Charges.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Split_Charges='1'"
            Result = "Enabled"
            Frm_Main.Split_Charges = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Split_Charges='0'"
            Result = "Disabled"
            Frm_Main.Split_Charges = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Split_Charges" + " " + Result + " " + "!")
    End Sub

    ''' <summary>
    ''' The statement spans two lines inside one string literal; SQL Server treats the embedded line
    ''' break as whitespace.
    ''' </summary>
    Private Sub B_Row_Template_Height_Click(sender As Object, e As EventArgs) Handles B_Row_Template_Height.Click
        sql = "Update VELTENIX_App_Config 
            Set Row_Template_Height=@Row_Template_Height  "
        cmd = New SqlCommand(sql, con)
        ' AddWithValue infers the parameter type from the .NET String, so the text is sent as a
        ' string. Any conversion to the column's type happens on the server, and a value the
        ' server cannot convert makes ExecuteNonQuery throw before Frm_Main is touched.
        cmd.Parameters.AddWithValue("@Row_Template_Height", T_Row_Template_Height.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Frm_Main gets the raw Text only after the UPDATE has returned, which is the reverse of
        ' the toggle handlers, where Frm_Main is set first.
        Frm_Main.Row_Template_Height = T_Row_Template_Height.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The query is trimmed and lowercased once here. The recursive walk compares it with each
        ' label's lowercased text, so matching ignores case and leading or trailing spaces in the
        ' search box.
        Dim searchValue As String = T_Search.Text.Trim().ToLower()
        ' resultFound starts False and is passed ByRef, so a match at any depth sets it. The flag
        ' keeps that value all the way back to this method.
        Dim resultFound As Boolean = False
        ' Call the recursive method to iterate through controls
        SearchLabelsInControls(Me.Controls, searchValue, resultFound)
        ' Show a message based on whether any matching labels were found
        If Not resultFound Then
            Call LocalizedMsgBox("No Matching Labels Found!")
        End If
    End Sub
    ''' <summary>
    ''' Visits every control under ctrls depth-first. Each Label is tested by substring and either
    ''' highlighted or reset, and any control with children, a Label included, is then searched in
    ''' turn. Because non-matching labels are reset to a transparent background, each search clears
    ''' the highlights left by the one before. resultFound is only ever set to True here, never back
    ''' to False.
    ''' </summary>
    Private Sub SearchLabelsInControls(ctrls As Control.ControlCollection, searchValue As String, ByRef resultFound As Boolean)
        For Each ctl As Control In ctrls
            ' If the control is a Label, check its Text property
            If TypeOf ctl Is Label Then
                Dim lbl As Label = DirectCast(ctl, Label)
                ' ToLower is applied to the label text using the current culture. The query is not
                ' lowercased here, so callers must pass an already lowercased searchValue, as
                ' B_Search_Click does.
                If lbl.Text.ToLower().Contains(searchValue) Then
                    ' Highlight the label by changing its background color
                    lbl.BackColor = Color.Orange
                    lbl.ForeColor = Color.Black
                    resultFound = True
                Else
                    ' Reset the background color if not matching
                    lbl.BackColor = Color.Transparent
                    ' ForeColor is set to black in both branches, so a label's earlier text color
                    ' is not kept after a search.
                    lbl.ForeColor = Color.Black
                End If
            End If
            ' If the control contains child controls, recursively search them
            If ctl.HasChildren Then
                SearchLabelsInControls(ctl.Controls, searchValue, resultFound)
            End If
        Next
    End Sub
    Private Sub T_Search_TextChanged(sender As Object, e As EventArgs) Handles T_Search.TextChanged

    End Sub

    Private Sub TG_Diamond_PO_Stones_Tag_Show_Prefix_Click(sender As Object, e As EventArgs) Handles TG_Diamond_PO_Stones_Tag_Show_Prefix.Click
        ' Like the other License toggles, this changes only the row matching Frm_Main.Counter. If
        ' no row matches, ExecuteNonQuery affects zero rows without raising an error, yet Frm_Main
        ' still holds the new value and the message still reports it.
        If TG_Diamond_PO_Stones_Tag_Show_Prefix.Checked = False Then
            ' License settings apply only to the row whose counter matches Frm_Main.Counter,
            ' unlike the VELTENIX_App_Config updates, which change every row.
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Prefix='1' where counter=@Counter "
            Result = "Enabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1"
        Else
            sql = "Update License Set Diamond_PO_Stones_Tag_Show_Prefix='0' where counter=@Counter "
            Result = "Disabled"
            Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "0"
        End If
        cmd = New SqlCommand(sql, con)
        ' The & operator turns Frm_Main.Counter into a String, so @Counter is sent as text and
        ' compared with the counter column on the server.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Diamond_PO_Stones_Tag_Show_Prefix" + " " + Result + " " + "!")
    End Sub

    Private Sub TG_Print_Invoice_A4_Click(sender As Object, e As EventArgs) Handles TG_Print_Invoice_A4.Click
        If TG_Print_Invoice_A4.Checked = False Then
            sql = "Update License Set Print_Invoice_A4='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Print_Invoice_A4 = "1"
        Else
            sql = "Update License Set Print_Invoice_A4='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Print_Invoice_A4 = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Print_Invoice_A4" + " " + Result + " " + "!")
    End Sub

    ''' <summary>
    ''' Follows the same save pattern as the row height button: a parameterized UPDATE across all
    ''' VELTENIX_App_Config rows, then Frm_Main is given the same Text.
    ''' </summary>
    Private Sub B_Other_Stock_Cost_Price_Click(sender As Object, e As EventArgs) Handles B_Other_Stock_Cost_Price.Click
        sql = "Update VELTENIX_App_Config 
            Set Other_Stock_Cost_Label=@Other_Stock_Cost_Label  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Other_Stock_Cost_Label", T_Other_Stock_Cost_Label.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Other_Stock_Cost_Label = T_Other_Stock_Cost_Label.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_COM_Port_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub TG_Print_Invoice_Load(sender As Object, e As EventArgs) Handles TG_Print_Invoice.Load

    End Sub

    ''' <summary>
    ''' Writes T_Menu_Ready_Made_Gold_Label into Menu_Ready_Made_Gold_Label. Button2 and Button3
    ''' below follow the same shape for their own textbox and column.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sql = "Update VELTENIX_App_Config 
            Set Menu_Ready_Made_Gold_Label=@Menu_Ready_Made_Gold_Label  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Menu_Ready_Made_Gold_Label", T_Menu_Ready_Made_Gold_Label.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Menu_Ready_Made_Gold_Label = T_Menu_Ready_Made_Gold_Label.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        sql = "Update VELTENIX_App_Config 
            Set Menu_Ready_Made_Gold_Predefined=@Menu_Ready_Made_Gold_Predefined  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Menu_Ready_Made_Gold_Predefined", T_Menu_Ready_Made_Gold_Predefined.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Menu_Ready_Made_Gold_Predefined = T_Menu_Ready_Made_Gold_Predefined.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        sql = "Update VELTENIX_App_Config 
            Set Menu_Ready_Made_Diamond=@Menu_Ready_Made_Diamond  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Menu_Ready_Made_Diamond", T_Menu_Ready_Made_Diamond.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Menu_Ready_Made_Diamond = T_Menu_Ready_Made_Diamond.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Download_Images_Grouped_By_Category_Load(sender As Object, e As EventArgs) Handles TG_Download_Images_Grouped_By_Category.Load

    End Sub

    Private Sub TG_Print_Double_Invoice_Click(sender As Object, e As EventArgs) Handles TG_Print_Double_Invoice.Click
        If TG_Print_Double_Invoice.Checked = False Then
            sql = "Update License Set Print_Double_Invoice='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Print_Double_Invoice = "1"
        Else
            sql = "Update License Set Print_Double_Invoice='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Print_Double_Invoice = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Print_Double_Invoice" + " " + Result + " " + "!")
    End Sub

    ''' <summary>
    ''' The combo box's Text is saved, that is, whatever it currently shows or holds as typed text.
    ''' It goes into the License row for Frm_Main.Counter and, once the write returns, into
    ''' Frm_Main.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        sql = "Update License Set Return_Default_Warehouse= @Return_Default_Warehouse where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Return_Default_Warehouse", CB_Return_Default_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Return_Default_Warehouse = CB_Return_Default_Warehouse.Text
        Call LocalizedMsgBox("Return Default Warehouse Updated Successfully")
    End Sub

    Private Sub TG_Sales_VAT_Calculations_Click(sender As Object, e As EventArgs) Handles TG_Sales_VAT_Calculations.Click
        If TG_Sales_VAT_Calculations.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Sales_VAT_Calculations='1'"
            Result = "Enabled"
            Frm_Main.Sales_VAT_Calculations = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Sales_VAT_Calculations='0'"
            Result = "Disabled"
            Frm_Main.Sales_VAT_Calculations = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Sales_VAT_Calculations" + " " + Result + " " + "!")
    End Sub

    Private Sub TG_Retrieve_Rappaport_Price_Automatically_Click(sender As Object, e As EventArgs) Handles TG_Retrieve_Rappaport_Price_Automatically.Click
        If TG_Retrieve_Rappaport_Price_Automatically.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Retrieve_Rappaport_Price_Automatically='1'"
            Result = "Enabled"
            Frm_Main.Retrieve_Rappaport_Price_Automatically = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Retrieve_Rappaport_Price_Automatically='0'"
            Result = "Disabled"
            Frm_Main.Retrieve_Rappaport_Price_Automatically = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Retrieve_Rappaport_Price_Automatically" + " " + Result + " " + "!")
    End Sub

    Private Sub TG_Sync_Website_Qty_Load(sender As Object, e As EventArgs) Handles TG_Sync_Website_Qty.Load

    End Sub

    Private Sub TG_Quotation_Click(sender As Object, e As EventArgs) Handles TG_Quotation.Click
        If TG_Quotation.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Quotation='1'"
            Result = "Enabled"
            Frm_Main.Quotation = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Quotation='0'"
            Result = "Disabled"
            Frm_Main.Quotation = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Quotation" + " " + Result + " " + "!")
    End Sub

    Private Sub T_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Search.KeyPress
        ' Asc of the pressed character is compared with Keys.Enter, whose value 13 is the carriage
        ' return. Pressing Enter in the search box therefore runs the same search as the button.
        ' Nothing is passed as the arguments because B_Search_Click does not read them.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub TG_Auto_Download_Images_Click(sender As Object, e As EventArgs) Handles TG_Auto_Download_Images.Click
        If TG_Auto_Download_Images.Checked = False Then
            sql = "Update License Set Auto_Download_Images='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Auto_Download_Images = "1"
        Else
            sql = "Update License Set Auto_Download_Images='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Auto_Download_Images = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Auto_Download_Images" + " " + Result + " " + "!")
    End Sub

    Private Sub TG_Download_Images_Grouped_By_Category_Click(sender As Object, e As EventArgs) Handles TG_Download_Images_Grouped_By_Category.Click
        If TG_Download_Images_Grouped_By_Category.Checked = False Then
            sql = "Update License Set Download_Images_Grouped_By_Category='1' where counter=@Counter"
            Result = "Enabled"
            Frm_Main.Download_Images_Grouped_By_Category = "1"
        Else
            sql = "Update License Set Download_Images_Grouped_By_Category='0' where counter=@Counter"
            Result = "Disabled"
            Frm_Main.Download_Images_Grouped_By_Category = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Return_Item_Print_Stock_Barcode_Click(sender As Object, e As EventArgs) Handles TG_Return_Item_Print_Stock_Barcode.Click
        If TG_Return_Item_Print_Stock_Barcode.Checked = False Then
            ' VELTENIX_Config is updated with no WHERE clause, so every row in that table takes the new
            ' value.
            sql = "Update VELTENIX_Config Set Return_Item_Print_Stock_Barcode='1' "
            Result = "Enabled"
            Frm_Main.Return_Item_Print_Stock_Barcode = "1"
        Else
            sql = "Update VELTENIX_Config Set Return_Item_Print_Stock_Barcode='0' "
            Result = "Disabled"
            Frm_Main.Return_Item_Print_Stock_Barcode = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Online_Order_Notification_Click(sender As Object, e As EventArgs) Handles TG_Online_Order_Notification.Click
        If TG_Online_Order_Notification.Checked = False Then
            sql = "Update License Set Online_Order_Notification='1' where counter =@Counter "
            Result = "Enabled"
            Frm_Main.Online_Order_Notification = "1"
        Else
            sql = "Update License Set Online_Order_Notification='0' where counter =@Counter"
            Result = "Disabled"
            Frm_Main.Online_Order_Notification = "0"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Switches of VELTENIX_App_Config settings that Frm_Main holds under the column's name. As with the other
    ''' toggles, a Checked of False on click gives "1" and "Enabled".
    ''' </summary>
    Private Sub App_Config_Toggle_Click(sender As Object, e As EventArgs) Handles Toggle9.Click, TG_Attendance_Management.Click, TG_Labor_Null.Click, TG_Auto_RV.Click, TG_Skip_Price_Calculation.Click
        ' Column is used first as the database column name and later as the Frm_Main member name,
        ' so both must be spelled exactly alike.
        Dim Column As String
        ' Three control names map to columns that differ from them. For every other wired control,
        ' Substring(3) drops the first three characters: "TG_Attendance_Management" becomes
        ' "Attendance_Management" and "TG_Skip_Price_Calculation" becomes
        ' "Skip_Price_Calculation". A control added to the Handles list must therefore carry a
        ' three-character prefix, or be given its own Case.
        Select Case CType(sender, Toggle).Name
            Case "Toggle9" : Column = "Finger_Print_Aaccess"
            Case "TG_Labor_Null" : Column = "Gold_PO_Labor_Selling_Null"
            Case "TG_Auto_RV" : Column = "Sales_Order_RV_Automatic"
            Case Else : Column = CType(sender, Toggle).Name.Substring(3)
        End Select
        ' Value is the inverse of Checked: True gives "0" and False gives "1", the same mapping as
        ' the explicit handlers use. Result is then derived from Value.
        Dim Value As String = If(CType(sender, Toggle).Checked, "0", "1")
        Result = If(Value = "1", "Enabled", "Disabled")
        ' A column name cannot be passed as a SQL parameter, so it is joined into the statement
        ' text, while the flag itself is bound as @Value. Column only ever comes from the Select
        ' Case above.
        sql = "Update VELTENIX_App_Config Set " & Column & "=@Value"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Value", Value)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' CallByName with CallType.Let assigns Value to the Frm_Main member named Column through
        ' late binding. If Frm_Main has no member with exactly that name, this throws at run time
        ' after the UPDATE has already been committed, and no message is shown.
        CallByName(Frm_Main, Column, CallType.Let, Value)
        ' The message has the same shape as the explicit handlers' messages, for example
        ' "Attendance_Management Enabled !".
        Cls_Other_Functions.LocalizedMsgBox(Column & " " & Result & " !")
    End Sub

    Private Sub TG_Sync_Website_Qty_Click(sender As Object, e As EventArgs) Handles TG_Sync_Website_Qty.Click
        If TG_Sync_Website_Qty.Checked = False Then
            sql = "Update License Set Sync_Website_Qty='1' "
            Result = "Enabled"
            Frm_Main.Sync_Website_Qty = "1"
        Else
            sql = "Update License Set Sync_Website_Qty='0' "
            Result = "Disabled"
            Frm_Main.Sync_Website_Qty = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub TG_Sync_Website_Price_Load(sender As Object, e As EventArgs) Handles TG_Sync_Website_Price.Load

    End Sub

    Private Sub TG_RFID_Sales_Connector_Click(sender As Object, e As EventArgs) Handles TG_RFID_Sales_Connector.Click
        If TG_RFID_Sales_Connector.Checked = False Then
            ' The table name is written in capitals here, but the statement changes the same
            ' column pattern as the other VELTENIX_App_Config updates, with no WHERE clause.
            sql = "Update VELTENIX_APP_CONFIG Set RFID_Sales_Connector='1' "
            Result = "Enabled"
            Frm_Main.RFID_Sales_Connector = "1"
        Else
            sql = "Update VELTENIX_APP_CONFIG Set RFID_Sales_Connector='0' "
            Result = "Disabled"
            Frm_Main.RFID_Sales_Connector = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Silver_Balance is stored in VELTENIX_Config rather than VELTENIX_App_Config, and every row
    ''' of that table is updated.
    ''' </summary>
    Private Sub TG_Silver_Balance_Click(sender As Object, e As EventArgs) Handles TG_Silver_Balance.Click
        If TG_Silver_Balance.Checked = False Then
            sql = "Update VELTENIX_Config Set Silver_Balance='1' "
            Result = "Enabled"
            Frm_Main.Silver_Balance = "1"
        Else
            sql = "Update VELTENIX_Config Set Silver_Balance='0' "
            Result = "Disabled"
            Frm_Main.Silver_Balance = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' B_Other1 through B_Other4 each write one textbox into the matching OtherN column of every
    ''' VELTENIX_App_Config row, then into the Frm_Main member of the same name. No check is made on
    ''' the text before it is saved.
    ''' </summary>
    Private Sub B_Other1_Click(sender As Object, e As EventArgs) Handles B_Other1.Click
        sql = "Update VELTENIX_App_Config 
            Set Other1=@Other1  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Other1", T_Other1.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Other1 = T_Other1.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Other2_Click(sender As Object, e As EventArgs) Handles B_Other2.Click
        sql = "Update VELTENIX_App_Config 
            Set Other2=@Other2  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Other2", T_Other2.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Other2 = T_Other2.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Other3_Click(sender As Object, e As EventArgs) Handles B_Other3.Click
        sql = "Update VELTENIX_App_Config 
            Set Other3=@Other3  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Other3 = T_Other3.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    Private Sub B_Other4_Click(sender As Object, e As EventArgs) Handles B_Other4.Click
        sql = "Update VELTENIX_App_Config 
            Set Other4=@Other4  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Main.Other4 = T_Other4.Text
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Same all-rows License update as TG_Sync_Website_Qty_Click: no counter parameter is bound, so
    ''' every License row receives the flag.
    ''' </summary>
    Private Sub TG_Sync_Website_Price_Click(sender As Object, e As EventArgs) Handles TG_Sync_Website_Price.Click
        If TG_Sync_Website_Price.Checked = False Then
            sql = "Update License Set Sync_Website_Price='1' "
            Result = "Enabled"
            Frm_Main.Sync_Website_Price = "1"
        Else
            sql = "Update License Set Sync_Website_Price='0' "
            Result = "Disabled"
            Frm_Main.Sync_Website_Price = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub

    ''' <summary>
    ''' Another all-rows VELTENIX_App_Config toggle. Its confirmation text does not say whether the
    ''' setting was enabled or disabled.
    ''' </summary>
    Private Sub TG_Services_Extended_Screen_Click(sender As Object, e As EventArgs) Handles TG_Services_Extended_Screen.Click
        If TG_Services_Extended_Screen.Checked = False Then
            sql = "Update VELTENIX_App_Config Set Services_Extended_Screen='1' "
            Result = "Enabled"
            Frm_Main.Services_Extended_Screen = "1"
        Else
            sql = "Update VELTENIX_App_Config Set Services_Extended_Screen='0' "
            Result = "Disabled"
            Frm_Main.Services_Extended_Screen = "0"
        End If
        cmd = New SqlCommand(sql, con)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Call LocalizedMsgBox("Updated Successfully!")
    End Sub
End Class
