' Keeps the raw-material, gem and service lines of one manufacturing order, stored in
' Manufacturing_Details under the order key P_ID, in step with the screen. Load_Details reads the
' live lines (Delete_Flag '0') of each Type into three grids and also fills a per-type summary and
' the order totals; every add, update or soft delete here calls it again. Return_To_Stock puts
' imported carats, and stones when counted, back into Stones_Inventory for Import_Barcode and
' writes a Gems_Audit_Log row. All methods share the form-level con, cmd, adp and sql fields and
' open and close the connection around each statement, so a method must close it before calling
' Load_Details.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Web.UI
Imports BCrypt.Net
Imports System.ComponentModel
Imports DPFP
Imports DPFP.Capture
Imports QRCoder
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Globalization.CultureInfo
Imports System.Web
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Data.OleDb

Partial Public Class Frm_Operations_Orders
    ' [GRID GEMS]

    Private Sub B_Update_Gems_Click(sender As Object, e As EventArgs) Handles B_Update_Gems.Click
        ' Updates the gem line selected in DG_Gems from the gem fields. Any exception, including
        ' having no selected row, is shown after closing the connection and the fields are kept.
        ' After a successful update the fields are cleared and the buttons hidden.
        Try
            ' The carat check comes before any database work, so an empty carat leaves the
            ' connection untouched and the fields as typed.
            If T_Carat.Text = "" Then
                LocalizedMsgBox("Carat is mandatory")
                Exit Sub
            End If

            ' A line that was not imported is stored with Import_Flag "0".
            If Import_Flag_Gems = "" Then Import_Flag_Gems = "0"

            ' Blank prices are written back into the boxes as "0", so the user sees the value that
            ' was saved.
            If T_Cost_Price_Stones.Text = "" Then T_Cost_Price_Stones.Text = "0"
            If T_Selling_Price_Stones.Text = "" Then T_Selling_Price_Stones.Text = "0"

            sql = " Update Manufacturing_Details set Modified_By=@Modified_By,
                Carat=@Carat, Cut=@Cut, Clarity=@Clarity, Color=@Color, Stones=@Stones,
                Stone_Type=@Stone_Type, Dimensions=@Dimensions, Certificate_Number=@Certificate_Number,  
                  Approximate_Weight=@Approximate_Weight,Cost_Price=@Cost_Price,
                Selling_Price=@Selling_Price,Import_Flag=@Import_Flag,Import_From=@Import_From
                   Where ID=@ID
                    "
            ' The connection is opened before the parameters are built, so a failure while reading
            ' the selected row reaches the Catch with the connection open, and the Catch closes
            ' it.
            con.Open()
            cmd = New SqlCommand(sql, con)

            ' Only the parameters named in the statement are used by the update; the row is
            ' matched on @ID alone.
            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat.Text
            cmd.Parameters.Add("@Cut", SqlDbType.NVarChar).Value = CB_Cut.Text
            cmd.Parameters.Add("@Clarity", SqlDbType.NVarChar).Value = CB_Clarity.Text
            cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_Color.Text
            cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Stones_Count.Text
            cmd.Parameters.Add("@Stone_Type", SqlDbType.NVarChar).Value = CB_Stone_Name.Text
            cmd.Parameters.Add("@Dimensions", SqlDbType.NVarChar).Value = T_Dimensions.Text
            cmd.Parameters.Add("@Certificate_Number", SqlDbType.NVarChar).Value = T_Certificate_Number.Text
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Stones.Text
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Stones.Text
            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Flag_Gems
            cmd.Parameters.Add("@Import_From", SqlDbType.NVarChar).Value = Import_From_Gems
            ' The check box is stored as the text flag "1" or "0".
            If CB_Approximate_Weight.Checked Then
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "1"
            Else
                cmd.Parameters.Add("@Approximate_Weight", SqlDbType.NVarChar).Value = "0"
            End If
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' The row key comes from the first selected grid row, not from the clicked cell; with
            ' no selection, indexing SelectedRows(0) throws and the Catch reports it.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Gems.Item("ID", DG_Gems.SelectedRows(0).Index).Value.ToString.Trim
            cmd.ExecuteNonQuery()
            ' The connection must be closed before Load_Details, because Load_Details opens the
            ' same shared connection and opening one that is already open throws.
            con.Close()
            Load_Details()

        Catch ex As Exception
            Try
                ' Closing is wrapped in its own Try so that a connection that was never opened
                ' does not hide the original message.
                con.Close()
            Catch
            End Try
            LocalizedMsgBox(ex.Message)
            Exit Sub
        End Try

        ' This runs only when the update succeeded.
        T_Carat.Clear()

        CB_Clarity.Text = ""
        CB_Cut.Text = ""
        CB_Color.Text = ""
        T_Stones_Count.Clear()
        CB_Stone_Name.Text = ""
        T_Dimensions.Clear()
        T_Certificate_Number.Clear()
        T_Cost_Price_Stones.Clear()
        T_Selling_Price_Stones.Clear()
        CB_Approximate_Weight.Checked = False
        ' The import state is reset so that the next gem line does not carry this line's import
        ' origin.
        Import_Flag_Gems = ""
        Import_From_Gems = ""
        B_Delete_Gems.Visible = False
        B_Update_Gems.Visible = False
    End Sub

    Private Sub B_Delete_Other_Click(sender As Object, e As EventArgs) Handles B_Delete_Other.Click
        Try
            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            Dim MSg = LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")

            If MSg = vbYes Then
                ' This is a soft delete: the row stays in the table with delete_Flag '1', and
                ' Load_Details drops it because it selects only Delete_Flag '0'.
                sql = " update Manufacturing_Details set delete_Flag='1',delete_user=@delete_user,
            delete_date=@delete_date  where id= @id"

                cmd = New SqlCommand(sql, con)
                ' The user name is stored in upper case, and the date is stored as the text of Now
                ' in the current culture.
                cmd.Parameters.Add("@delete_user", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@delete_date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = DG_Other.Item("ID", DG_Other.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Load_Details()

            End If

        Catch ex As Exception
            Try
                con.Close()
            Catch
            End Try
            LocalizedMsgBox(ex.Message)
        End Try

        ' The service fields are cleared and the buttons hidden whether the user confirmed,
        ' declined or the delete failed.
        CB_Type_Of_Service.Text = ""
        T_Cost_Price_Services.Clear()
        T_Selling_Price_Services.Clear()
        T_Services_Description.Clear()
        B_Delete_Other.Visible = False
        B_Update_Other.Visible = False
    End Sub

    Private Sub B_Update_Other_Click(sender As Object, e As EventArgs) Handles B_Update_Other.Click
        Try
            ' Blank prices become "0" in the boxes themselves before they are sent.
            If T_Cost_Price_Services.Text = "" Then
                T_Cost_Price_Services.Text = "0"
            End If

            If T_Selling_Price_Services.Text = "" Then
                T_Selling_Price_Services.Text = "0"
            End If
            Dim Source As String
            Source = "Services"

            ' Only the service fields and prices of the selected row change; its Type, RM_ID and
            ' Source stay as inserted.
            sql = " Update Manufacturing_details set Modified_By=@Modified_By,
          Service_Type=@Service_Type,Service_Description=@Service_Description
        ,Cost_Price=@Cost_Price,Selling_Price=@Selling_Price
        Where ID=@ID
    
                "

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Other Services"
            cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = CB_Type_Of_Service.Text
            cmd.Parameters.Add("@Service_Description", SqlDbType.NVarChar).Value = T_Services_Description.Text
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Services.Text
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Services.Text
            cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = Source
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            ' The key is read from the first selected row of DG_Other; with no selection the
            ' exception is shown and the fields are kept because of the Exit Sub.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Other.Item("ID", DG_Other.SelectedRows(0).Index).Value.ToString
            cmd.ExecuteNonQuery()
            con.Close()
            Load_Details()

        Catch ex As Exception
            Try
                con.Close()
            Catch
            End Try
            LocalizedMsgBox(ex.Message)
            Exit Sub
        End Try

        ' This point is reached only after a successful update.
        CB_Type_Of_Service.Text = ""
        T_Cost_Price_Services.Clear()
        T_Selling_Price_Services.Clear()
        T_Services_Description.Clear()
        B_Delete_Other.Visible = False
        B_Update_Other.Visible = False
    End Sub

    ''' <summary>
    ''' Gives back to Stones_Inventory the amount held in Import_Barcode, Imported_Carat and
    ''' Imported_Stone_Count, then logs it with the new balance. There is no Try here, so database
    ''' errors reach the caller.
    ''' </summary>
    Public Sub Return_To_Stock()

        ' An item counts as in stock only while it is not deleted and its carat is above zero.
        sql = " select   Carat, Cut, Clarity, Color,Stone_Size, Stones_Qty, Purchase_Price_Carat, Purchase_Price_Carat_After_Discount, Stone_Cost_Price,Certificate_Flag, Certificate_Type, 
                 Certificate_Number, Cachette_Number,S_ID,Barcode,NoStones_Flag,
                 Selling_Price_Carat, Discount_Selling, Dimension_Length, Dimension_Width, Dimension_Depth,Stone_Type,S_ID

                    from Stones_Inventory  
                 where Barcode=@Barcode and delete_flag='0' and carat>0"

        cmd = New SqlCommand(sql, con)
        ' If() replaces a Nothing barcode so that the parameter always has a value.
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
        adp = New SqlDataAdapter(cmd)
        Dim Dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()

        ' When the barcode is not found, nothing in the inventory changes and only a notice is
        ' shown.
        If Dt.Rows.Count = 0 Then
            LocalizedMsgBox("Item No Longer Exist in Stock, Carats will not be return to Inventory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' NoStones_Flag "1" marks an item whose stones are not counted, so only carats are
        ' returned.
        Dim NoStones_Flag = Dt.Rows(0).Item("NoStones_Flag").ToString.Trim

        If NoStones_Flag.Trim = "1" Then

            ' The stone count is left alone for items whose stones are not counted. Example: stock
            ' holds 2.50 carats and Imported_Carat is "0.75"; after the update the row holds 3.25.
            sql = "Update Stones_Inventory set Carat=Carat+@Imported_Carat 
                where Barcode=@Barcode
                and delete_flag='0'"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Imported_Carat", SqlDbType.NVarChar).Value = If(Imported_Carat, "")
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The balance is read again after the update, so the audit row records the new totals
            ' and not the old ones.
            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            adp = New SqlDataAdapter(cmd)
            Dim Dt4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt4)
            con.Close()
            ' Rows(0) assumes that the barcode still matches a row, which the earlier check
            ' established.
            Dim Carat As String = Dt4.Rows(0)("Carat")
            Dim Stones_Qty As String = Dt4.Rows(0)("Stones_Qty")

            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
            ' The action text ties the log entry to this order's reference number.
            cmd.Parameters.Add("@Action", SqlDbType.NVarChar).Value = " Delete at Manufacturing - " & T_Ref_Number.Text
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
            ' In the audit row, the stones column holds a fixed note instead of a count for these
            ' items.
            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = "Stones Not Counted"
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Qty
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Dt4.Rows(0)("Warehouse")
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            ' Both carats and stones are returned. Example: stock holds 2.50 ct with 10 stones,
            ' and the import was 0.75 ct with 3 stones; the row becomes 3.25 ct with 13 stones,
            ' and those totals are logged as the balance.
            sql = "Update Stones_Inventory set Carat=Carat+@Imported_Carat ,
                Stones_Qty= Stones_Qty+@Imported_Stone_Count 
                where Barcode=@Barcode
                and delete_flag='0'"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Imported_Carat", SqlDbType.NVarChar).Value = If(Imported_Carat, "")
            cmd.Parameters.Add("@Imported_Stone_Count", SqlDbType.NVarChar).Value = If(Imported_Stone_Count, "")
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "Select Carat,Stones_Qty,Warehouse from Stones_Inventory where Barcode =@Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = If(Import_Barcode, "")
            adp = New SqlDataAdapter(cmd)
            Dim Dt4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt4)
            con.Close()
            Dim Carat As String = Dt4.Rows(0)("Carat")
            Dim Stones_Qty As String = Dt4.Rows(0)("Stones_Qty")

            sql = " Insert into Gems_Audit_Log (Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Import_Barcode
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Client_Name.Text
            cmd.Parameters.Add("@Action", SqlDbType.NVarChar).Value = " Delete at Manufacturing - " & T_Ref_Number.Text
            cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Imported_Carat
            ' For counted items, the audit row records the number of stones returned.
            cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Imported_Stone_Count
            cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat
            cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Qty
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = Dt4.Rows(0)("Warehouse")
            cmd.ExecuteNonQuery()
            con.Close()

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected service line into the edit fields and shows the update and delete
    ''' buttons.
    ''' </summary>
    Private Sub DG_Other_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Other.CellContentClick
        Try
            ' The buttons are shown before the fields are filled, so they stay visible even when
            ' reading the row fails.
            B_Update_Other.Visible = True
            B_Delete_Other.Visible = True

            ' The values come from the selected row, not from e.RowIndex. The empty Catch ignores
            ' a missing selection or column, so the fields may then stay partly filled.
            CB_Type_Of_Service.Text = DG_Other.Item("Service_Type", DG_Other.SelectedRows(0).Index).Value.ToString
            T_Services_Description.Text = DG_Other.Item("Service_Description", DG_Other.SelectedRows(0).Index).Value.ToString
            T_Cost_Price_Services.Text = DG_Other.Item("Cost_Price", DG_Other.SelectedRows(0).Index).Value.ToString
            T_Selling_Price_Services.Text = DG_Other.Item("Selling_Price", DG_Other.SelectedRows(0).Index).Value.ToString

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the stock import popup without waiting, telling it which order and screen the import
    ''' is for.
    ''' </summary>
    Private Sub B_Gems_Import_Click(sender As Object, e As EventArgs) Handles BP_Gems_Import.Click
        ' The order reference number is passed to the popup in its Barcode field.
        Frm_Popup_Import_Stock.Barcode = T_Ref_Number.Text
        ' Receiver names this screen as the one the import is for.
        Frm_Popup_Import_Stock.Receiver = "Manufacturing Details"
        ' The popup's weight label reads Carat, since gems are measured in carats.
        Frm_Popup_Import_Stock.L_Weight.Text = "Carat"
        ' Show is modeless, so this method returns at once and the import happens later through
        ' the popup.
        Frm_Popup_Import_Stock.Show()
    End Sub

    Private Sub B_PUSH_SALES_Click(sender As Object, e As EventArgs) Handles B_PUSH_SALES.Click
        ' A pending order cannot be pushed; its status must first be changed from Pending.
        If CB_Product_Status.Text = "Pending" Then
            LocalizedMsgBox("Need to update the status to finished first")
            Exit Sub
        End If

        ' When repairs are billed, an open sales order may belong only to this client. The And
        ' operator evaluates all three parts without short-circuiting.
        If Frm_Main.Bill_Repairs = "1" And
            Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Any And
            Frm_Operations_Sales_Order.C_ID <> Client_Id Then
            LocalizedMsgBox("Sales Order is open for a different Client, Need to close before proceeding with Push to Sales", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' An open appraisal for another client also blocks the push when valuation is checked.
        If CB_Valuation.Checked = "True" And Application.OpenForms.OfType(Of Frm_Operations_Appraisal).Any() And Frm_Operations_Appraisal.C_ID <> Client_Id Then
            LocalizedMsgBox("Please Close the Appraisal Order first", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' The flag is set before Save_Remodel runs, and the form closes right after saving.
        Push_To_Sales = "1"

        Save_Remodel()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Adds a raw-material line from the gold fields. Blank numbers become "0", and the source
    ''' comes from the radio buttons.
    ''' </summary>
    Private Sub B_Gold_Add_Click(sender As Object, e As EventArgs) Handles B_Gold_Add.Click

        If T_Weight.Text = "" Then T_Weight.Text = "0"
        If T_Cost_Price_Gold.Text = "" Then T_Cost_Price_Gold.Text = "0"
        If T_Selling_Price_Gold.Text = "" Then T_Selling_Price_Gold.Text = "0"

        Dim Source As String = ""
        If RB_G_Own_Material.Checked Then
            Source = "Own Material"
        Else
            Source = "Stock Material"
        End If

        ' Lines not taken from an import are stored with Import_Flag "0".
        If Import_Flag_Gold = "" Then Import_Flag_Gold = "0"

        sql = " Insert into  Manufacturing_details (Type,RM_ID, Entry_Date, Modified_By,
              Delete_Flag,Stock_Type,Weight,Cost_Price,Selling_Price,Import_Flag,Source,Import_From )
                    Values (@Type,@RM_ID, @Entry_Date, @Modified_By,
              @Delete_Flag,@Stock_Type,@Weight,@Cost_Price,@Selling_Price,@Import_Flag,@Source,@Import_From)
    
                "

        con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        ' This Type text must match the 'Row Material' filter in Load_Details, or the new line
        ' will not show in DG_GOLD.
        cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = "Row Material"
        cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
        cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
        cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Gold.Text
        cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Gold.Text
        cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Flag_Gold
        cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = Source
        cmd.Parameters.Add("@Import_From", SqlDbType.NVarChar).Value = Import_From_Gold
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
        ' Finally closes the connection, but there is no Catch, so an insert error reaches the
        ' caller and the fields are not cleared.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        T_Weight.Clear()
        T_Cost_Price_Gold.Clear()
        T_Selling_Price_Gold.Clear()
        ' The gold import state is reset so that a later manual line is not marked as imported.
        Import_Flag_Gold = ""
        Import_From_Gold = ""
        Load_Details()
    End Sub

    ''' <summary>
    ''' Fills DG_GOLD, DG_Gems, DG_Other, the summary grid and the total boxes for order P_ID.
    ''' Without an order key it does nothing.
    ''' </summary>
    Public Sub Load_Details()
        If P_ID = "" Then Exit Sub

        sql = " Select ID,Source,Entry_Date,
              Stock_Type,Weight,Cost_Price,Selling_Price,Import_Flag,Import_From,Modified_By
                From Manufacturing_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Row Material'
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Gold = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Gold)
        con.Close()
        ' Binding a new DataTable replaces the grid's rows. Column 1 is Source, which is hidden on
        ' each grid.
        DG_GOLD.DataSource = Dt_Gold
        DG_GOLD.Columns(1).Visible = False

        Try
            sql = " Select Sum(Weight) 
                From Manufacturing_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Row Material'
                "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
            adp = New SqlDataAdapter(cmd)
            Dim Dt_Weight = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt_Weight)
            con.Close()
            ' Total_Weight holds the sum as text. With no live material lines the sum is DBNull
            ' and ToString gives empty text; on an error the previous value is kept.
            Total_Weight = Dt_Weight.Rows(0).ItemArray(0).ToString
        Catch

        End Try

        ' Gem lines are told apart from other lines only by the Type text 'Gems'.
        sql = " Select ID,Source,Entry_Date,
               Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight,Cost_Price,Selling_Price,Import_Flag,Import_From, Modified_By
                From Manufacturing_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Gems'
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Gems = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Gems)
        con.Close()
        DG_Gems.DataSource = Dt_Gems
        DG_Gems.Columns(1).Visible = False

        sql = " Select ID,Source,Entry_Date,
              Service_Type,Service_Description,Cost_Price,Selling_Price,Modified_By
                From Manufacturing_Details where Delete_Flag='0' and RM_ID=@RM_ID and Type= 'Other Services'
                "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Other = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Other)
        con.Close()
        DG_Other.DataSource = Dt_Other
        DG_Other.Columns(1).Visible = False

        ' Sums cost and selling price per Type and service type. Example: two gem lines costing
        ' 100 and 50 give one Gems row with a Cost Price of 150.
        sql = " Select Type,Service_Type,Sum(Cost_Price) as [Cost Price],Sum(Selling_Price) as [Selling Price]
                  From Manufacturing_Details where Delete_Flag='0' and RM_ID=@RM_ID 
                    Group by Type,Service_Type
                    "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Summary = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Summary)
        con.Close()
        DG_Summary.DataSource = Dt_Summary

        ' Without Group by this always returns one row, so Rows.Count is above zero even when the
        ' order has no lines.
        sql = " Select Sum(Cost_Price),Sum(Selling_Price)
                  From Manufacturing_Details where Delete_Flag='0' and RM_ID=@RM_ID 
                  
                    "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@RM_ID", SqlDbType.NVarChar).Value = P_ID
        adp = New SqlDataAdapter(cmd)
        Dim Dt_Total = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_Total)
        con.Close()

        ' An order with no live lines yields NULL sums. CStr then throws, and the Catch writes "0"
        ' into both boxes.
        Try
            If Dt_Total.Rows.Count > 0 Then
                T_Total_Cost_Price.Text = CStr(Dt_Total.Rows(0).ItemArray(0))
                T_Total_Selling_Price.Text = CStr(Dt_Total.Rows(0).ItemArray(1))
            End If
        Catch ex As Exception
            T_Total_Cost_Price.Text = "0"
            T_Total_Selling_Price.Text = "0"
        End Try

        ' These row buttons are hidden after each reload, so an edit has to start from a fresh
        ' selection.
        B_DELETE_ROW.Visible = False
        B_UPDATE_ROW.Visible = False
    End Sub

End Class
