' Prepares the repair order form and its lookup data. On load it applies language and layout,
' builds the connection from the first appSettings entry, and shows or hides controls according to
' string flags held on Frm_Main. It then fills the employee, product, supplier, service-type and
' source lists from SQL, and finally loads pending orders. Other members handle the VAT lookup by
' client country, the per-order image folder, copying a grid row into the detail editors, and
' keypress filters. The shared sql, cmd, adp and con fields are reused by every query, and con is
' opened and closed around each one, so it must be closed whenever a query opens it.
Option Explicit On
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Math
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports BCrypt.Net
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraSpreadsheet.Model
Imports SyriLix.Cls_Other_Functions
Imports Seagull.BarTender.Print
Imports System.Configuration
Imports System.Net.Mail


Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets VAT_Percentage from the client's country only when the VAT type is "Country"; every
    ''' other case, including an empty result or any exception, leaves it at "0".
    ''' </summary>
    Public Sub Load_VAT_Percentage()
        If Frm_Main.VAT_Type = "Country" Then
            Try
                sql = "Select VAT from Setup_Country_Map SC Where Country in
            (Select Country from Clients where id = @Client_Id ) "
                ' The command is bound to the shared transaction and this method never opens con,
                ' so the connection must already be open; otherwise the call throws, and the Catch
                ' shows the message and keeps VAT at zero.
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_Id", Client_Id)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                If dt.Rows.Count = 0 Then
                    VAT_Percentage = "0"
                Else
                    ' If several map rows match the client's country, only the first row returned
                    ' is used.
                    VAT_Percentage = dt.Rows(0)("VAT")
                End If
            Catch ex As Exception
                VAT_Percentage = "0"
                MsgBox(ex.Message, MsgBoxStyle.Critical)

            End Try
        Else
            VAT_Percentage = "0"
        End If
    End Sub

    Private Sub Frm_Operations_Maintenance_Order_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlClient.SqlConnection
        ' The connection string is taken by index, not by key, so reordering the appSettings
        ' entries changes which database the form uses.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Frm_Main.Load_Gold_Rates()

        Store_Directory = Frm_Main.Repair_Order_Directory
        Repair_Days = Frm_Main.Repair_Order_Highlight_Repairs_Days

        ' The category shown at load picks the template. If one template is empty and the category
        ' selects that one, SMS_BODY ends up empty even though the other template is set.
        If Frm_Main.Special_Order_SMS_Template = "" And Frm_Main.Repair_Order_SMS_Template = "" Then
            SMS_BODY = ""
        ElseIf CB_Category.Text = "Repair Order" Then
            SMS_BODY = Frm_Main.Repair_Order_SMS_Template
        Else
            SMS_BODY = Frm_Main.Special_Order_SMS_Template
        End If


        ' Frm_Main flags are strings, and only the exact value "1" switches a feature on; any
        ' other value, including blank, turns it off.
        If Frm_Main.Repair_Tag_Print_Automatic = "1" Then
            CB_Label_Print.Checked = True
        Else
            CB_Label_Print.Checked = False
        End If


        If Frm_Main.Sales_VAT_Calculations = "1" Then
            P_VAT.Visible = True
        Else
            P_VAT.Visible = False
        End If

        If Frm_Main.Bill_Repairs = "1" Then
            B_PUSH_SALES.Visible = True
            ' A doubled ampersand displays as a single "&", because a single one would be read as
            ' a mnemonic prefix.
            B_Save_Close.Text = "SAVE && CLOSE BILL"

            If Frm_Main.Bill_Repair_Per_Item.Trim() = "1" Then
                B_Bill_Per_Item.Visible = True
            Else
                B_Bill_Per_Item.Visible = False
            End If

        Else
            B_PUSH_SALES.Visible = False
            B_Save_Close.Text = "SAVE"
        End If


        ' Starts the gold-cost flag at 0; SelectGridRow raises it only while it writes the
        ' supplier gold boxes.
        trigger_Gold_Cost = 0
        L_AMT.Text = " SUPP (" & Frm_Main.Main_Currency_Label & ")"


        ' The fixed positions are applied only for the exact "1024x768" setting; other resolutions
        ' keep the designer layout.
        If Frm_Main.Screen_Resolution = "1024x768" Then
            B_New.Location = New Point(242, 45)
            P_Product_Details.Location = New Point(141, 3)
        End If


        If Frm_Main.User_Profile = "Admin" Then
            CB_Return.Visible = True
        Else
            CB_Return.Visible = False
        End If


        L_Supp_18.Text = "Supp (" & Frm_Main.Default_Stock_Type_PO_Gold & ")"

        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            L_Equiv_995.Text = "Equiv (" & Frm_Main.Main_Gold_Fund_Type & ")"
        End If


        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()

        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The warehouse box is locked only when both conditions hold: warehouse updates are "OFF"
        ' and Dynamic_Warehouse is not 1.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If


        ' Employee names fill CB_Resource. An error while adding items is swallowed by the empty
        ' Catch, leaving the list partly filled.
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Employees As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Employees)
        con.Close()
        Try
            For i As Integer = 0 To dt_Employees.Rows.Count - 1 Step 1
                CB_Resource.Items.Add(dt_Employees.Rows(i).ItemArray(0).ToString)
            Next
        Catch
        End Try


        ' Once DataSource is set, the items come from the user's warehouse table. Setting
        ' DataSource moves the selection to the first row, so the default warehouse text is
        ' applied again afterwards.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()

        ' The same employee query is run again to fill the filter combo separately.
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT_Employee1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Employee1)
        con.Close()

        Try
            For i As Integer = 0 To DT_Employee1.Rows.Count - 1 Step 1
                CB_Resource_Filter.Items.Add(DT_Employee1.Rows(i).ItemArray(0).ToString)
            Next
        Catch
        End Try

        ' The lookup lists are loaded before the pending orders are searched.
        load_drop_down_lists()
        Load_Pending_Products()

        ' The details tab page is taken out of TC_Production, so it is not shown when the form
        ' opens.
        TC_Production.Controls.Remove(TP_Details)

        ' The cash deposit panel is hidden only for "OFF"; otherwise it keeps its designer
        ' visibility.
        If Frm_Main.Gen_Cash_RV_PV = "OFF" Then
            P_CASH_DEPOSIT.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Keeps a single image per order in its own folder, named after P_ID under
    ''' Repair_Order_Directory. The base path must end with a separator: for example, base "X\" and
    ''' P_ID 42 give "X\42\". When the chosen path in Directory differs from the stored file path,
    ''' every file in the folder is deleted first, with deletion errors ignored. The new image is
    ''' then compressed and saved under File_Name.
    ''' </summary>
    Public Sub Create_Image_Repair_Order()

        Store_Directory = Frm_Main.Repair_Order_Directory
        Store_Directory = Store_Directory & P_ID & "\"

        If IO.Directory.Exists(Store_Directory) = False Then

            IO.Directory.CreateDirectory(Store_Directory)
        End If

        ' Nothing is deleted or saved when the chosen image path is already the stored file's path.
        If Directory <> Store_Directory & File_Name Then
            'Delete old Images 
            Try
                For Each Delete_Files As String In My.Computer.FileSystem.GetFiles(Store_Directory, "*.*")
                    My.Computer.FileSystem.DeleteFile(Delete_Files, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Next
            Catch
            End Try

            'Save Image 
            Cls_Image_Compress_Save.Image_Compress_Save(Directory, Store_Directory, File_Name)
        End If

    End Sub


    ''' <summary>
    ''' Ignores clicks when the selected row is the grid's last row. Otherwise it resets the item
    ''' editors, records the row index in SelectRow and fills the editors from that row. At least
    ''' one row must be selected.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Product_Details.CellContentClick

        If DG_Product_Details.SelectedRows(0).Index = DG_Product_Details.RowCount - 1 Then
            Exit Sub
        End If

        Clear_ITem_Details()
        SelectRow = DG_Product_Details.SelectedRows(0).Index
        SelectGridRow()
    End Sub

    ''' <summary>
    ''' Copies the row at SelectRow into the detail editors by column name, so SelectRow must
    ''' already be set and every named column must exist. It also records the supplier USD and gold
    ''' values as "before" values, stores the record IDs in PD_ID and S_ID, and shows the product
    ''' panel.
    ''' </summary>
    Public Sub SelectGridRow()
        T_Description.Text = DG_Product_Details.Item("Description", SelectRow).Value.ToString()
        CB_Type_Of_Service.Text = DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString()
        CB_Product.Text = DG_Product_Details.Item("Product", SelectRow).Value.ToString
        DTP_Start_Date.Value = CDate(DG_Product_Details.Item("Start_Date", SelectRow).Value)
        T_Serial_Number.Text = DG_Product_Details.Item("Serial_Number", SelectRow).Value.ToString()
        T_Weight_Before.Text = DG_Product_Details.Item("Weight_Before", SelectRow).Value.ToString()
        T_Supplier_Name.Text = DG_Product_Details.Item("Name", SelectRow).Value.ToString()
        PD_ID = DG_Product_Details.Item("ID", SelectRow).Value.ToString()
        T_Weight_Before2.Text = DG_Product_Details.Item("Weight_Before", SelectRow).Value.ToString()
        CB_Status.Text = DG_Product_Details.Item("Status", SelectRow).Value.ToString()
        T_Weight_After.Text = DG_Product_Details.Item("Weight_After", SelectRow).Value.ToString()
        T_Supplier_USD.Text = DG_Product_Details.Item("Supplier_USD", SelectRow).Value.ToString()
        Supplier_USD_Before = T_Supplier_USD.Text
        ' trigger_Gold_Cost is "1" only while the two supplier gold boxes are written and returns
        ' to "0" right after.
        trigger_Gold_Cost = "1"
        T_Supplier_Gold_24.Text = DG_Product_Details.Item("Supplier_Gold", SelectRow).Value.ToString()
        Supplier_Gold_Before = T_Supplier_Gold_24.Text
        ' Multiplying by 1 coerces the text to a number, so non-numeric text throws here. Example:
        ' 7.5 / 0.7537688442211056 = 9.95, rounded to three places.
        T_Supplier_Gold_18.Text = Math.Round((T_Supplier_Gold_24.Text * 1) / 0.7537688442211056, 3)
        trigger_Gold_Cost = "0"
        T_Item_Cost_Price.Text = DG_Product_Details.Item("Item_Cost_Price", SelectRow).Value.ToString()
        S_ID = DG_Product_Details.Item("S_ID", SelectRow).Value.ToString()
        T_Item_Selling_Price_USD.Text = DG_Product_Details.Item("Charge", SelectRow).Value.ToString()
        T_Estimated_Selling_Price.Text = DG_Product_Details.Item("Estimated_Selling_Price", SelectRow).Value.ToString()
        T_Deposit.Text = DG_Product_Details.Item("Deposit", SelectRow).Value.ToString()
        CB_Source2.Text = DG_Product_Details.Item("Source", SelectRow).Value.ToString()

        ' Trimmed, so a padded flag value compares cleanly.
        Billed_Flag = DG_Product_Details.Item("Bill_Flag", SelectRow).Value.ToString().Trim()

        P_Product_Details.Visible = True

        ' The import button appears only for the "Import Gold" and "Import Gems" service types.
        If DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString() = "Import Gold" Or DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString() = "Import Gems" Then
            B_Import_Stock.Visible = True
        Else
            B_Import_Stock.Visible = False
        End If

    End Sub

    Public Sub Load_Pending_Products()

        Search_Pending_Orders_Query()


    End Sub


    ''' <summary>
    ''' Refills the product, supplier, service-type and source combos, using DG_Temp and DG_DROP as
    ''' staging grids. The product loop runs to Rows.Count - 1, while the other loops stop at
    ''' Rows.Count - 2 and so leave out the grid's last row. The outer Catch closes con so that a
    ''' failed query does not leave it open for the next Open call.
    ''' </summary>
    Public Sub load_drop_down_lists()

        Try
            CB_Product.Items.Clear()
            CB_Product_Name.Items.Clear()

            sql = " select Product FROM Setup_Products order by product asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT_Produt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Produt)
            con.Close()
            DG_Temp.DataSource = DT_Produt
            Try
                For i As Integer = 0 To DG_Temp.Rows.Count - 1 Step 1
                    CB_Product_Name.Items.Add(DG_Temp(0, i).Value.ToString())
                    CB_Product.Items.Add(DG_Temp(0, i).Value.ToString())
                Next
            Catch
            End Try

            CB_Supplier.Items.Clear()

            sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT_Supplier As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Supplier)
            con.Close()
            DG_DROP.DataSource = DT_Supplier
            Try
                For i As Integer = 0 To DG_DROP.Rows.Count - 2 Step 1
                    CB_Supplier.Items.Add(DG_DROP(0, i).Value.ToString())
                Next
            Catch
            End Try


            CB_Type_Of_Service.Items.Clear()


            sql = " select Type_Service FROM Setup_Type_Service order by Type_Service Asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT_Type_Of_Service As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Type_Of_Service)
            con.Close()
            DG_Temp.DataSource = DT_Type_Of_Service
            Try
                For i As Integer = 0 To DG_Temp.Rows.Count - 2 Step 1
                    CB_Type_Of_Service.Items.Add(DG_Temp(0, i).Value.ToString())
                Next
            Catch
            End Try

            Try
                ' A grid row count of 2 is treated as a single service type. That value is then
                ' selected automatically, and its change handler runs with Nothing arguments.
                If DG_Temp.RowCount = 2 Then
                    CB_Type_Of_Service.Text = DG_Temp(0, 0).Value.ToString()
                    CB_Type_Of_Service_SelectedIndexChanged(Nothing, Nothing)


                End If
            Catch
            End Try

            CB_Source.Items.Clear()
            CB_Source2.Items.Clear()

            sql = " select Source FROM Setup_Source order by Source ASC "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT_Source As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Source)
            con.Close()
            DG_DROP.DataSource = DT_Source
            Try
                For i As Integer = 0 To DG_DROP.Rows.Count - 2 Step 1
                    CB_Source.Items.Add(DG_DROP(0, i).Value.ToString())
                    CB_Source2.Items.Add(DG_DROP(0, i).Value.ToString())
                Next
            Catch
            End Try

        Catch
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rejects every typed character, so the reference number cannot be edited from the keyboard.
    ''' </summary>
    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress

        '  prevent '
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Product.KeyPress
        ' Blocks the apostrophe (code 39) in CB_Product; every other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Blocks only the apostrophe and lets every other key through.
    ''' </summary>
    Private Sub CB_COLOR_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    ''' <summary>
    ''' Same apostrophe-only filter as the color box.
    ''' </summary>
    Private Sub CB_SIZE_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    ''' <summary>
    ''' Accepts digits, backspace (8) and a period (46). A second period is rejected when the text
    ''' already has one: typing "." into "12.5" is refused, while "12" becomes "12.".
    ''' </summary>
    Private Sub T_Cost_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Labor.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Price_Labor.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same decimal filter, applied to the diamonds cost box.
    ''' </summary>
    Private Sub T_Cost_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Diamonds.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Price_Diamonds.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Whole numbers only: digits and backspace pass, and a period is refused.
    ''' </summary>
    Private Sub T_QTY_Box_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_QTY.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Same decimal filter, applied to the stones cost box.
    ''' </summary>
    Private Sub T_Cost_Price_EUR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Stones.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Price_Stones.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Only backspace is accepted, so a value can be chosen but not typed.
    ''' </summary>
    Private Sub CB_Stone_Type_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Decimal filter for gold weight that allows at most one period.
    ''' </summary>
    Private Sub T_Weight_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Backspace-only filter, like the stone type box.
    ''' </summary>
    Private Sub CB_Diamond_Quality_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Decimal filter for diamond weight that allows at most one period.
    ''' </summary>
    Private Sub T_Weight_Diamonds_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Diamonds.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Diamonds.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Digits and backspace only, so the stone count is a whole number.
    ''' </summary>
    Private Sub CB_Number_Of_Stones_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

End Class
