' Sets up the production-order form: loading applies language and layout, builds a connection from
' the first app setting, copies production, SMS and gold-price settings from the main form, and
' fills the supplier, category, employee, collection and warehouse pickers. Every lookup reuses
' the shared sql, cmd, adp and con fields, opening and closing the connection around each query
' and passing rows through the DG_Temp grid into a combo box. Create_Online_Status inserts a
' tracking record for the current order with up to five configured statuses. Clear_Fields resets
' the gold-entry inputs and import state between entries.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Logging
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports DPFP.Verification
Imports DPFP
Imports System.Web
Imports System.IO.Ports
Imports System.ServiceProcess

Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Production_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)

        ' The connection string is taken by position, the first appSettings entry, not by key, so
        ' reordering the config file changes the database used here and in every later query on
        ' con.
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)


        ' The print button appears only when the business name matches this exact string; any
        ' other value hides it.
        If Frm_Main.Business_Name = "cydevan" Then
            B_PRINT.Visible = True
        Else
            B_PRINT.Visible = False
        End If


        PO_Directory = Frm_Main.Production_Order_Directory
        Inventory_Directory = Frm_Main.Monture_Directory
        SMS_BODY = Frm_Main.SMS_Body_Production_Order
        SMS_Total = ""
        Gold_Buying_18K_Real = Frm_Main.Gold_Buying_18K_Real
        Gold_Selling_18K = Frm_Main.Gold_Selling_18K

        ' The default supplier's name is looked up only when a default supplier id is configured;
        ' an empty setting skips the query entirely.
        If Not Frm_Main.Production_Order_Default_S_ID = "" Then
            Try
                Production_Default_S_ID = Frm_Main.Production_Order_Default_S_ID
                sql = "Select Name from Suppliers where id=@id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@id", Production_Default_S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                ' Rows(0) throws when no supplier has that id; the Catch then closes the
                ' connection and Production_Default_Supplier_Name keeps whatever value it already
                ' had.
                Production_Default_Supplier_Name = DT.Rows(0).ItemArray(0)
            Catch
                con.Close()
            End Try
        End If

        CB_Supplier_Filter.Items.Clear()
        ' Only suppliers whose delete_Flag is '0' are offered, sorted by name.
        sql = " select Name FROM Suppliers where delete_Flag='0' Order by Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        ' The loop adds column 0 of each grid row and stops when the counter reaches Rows.Count -
        ' 1, so the final grid row is never added; any exception while reading ends the fill
        ' without a message. The same pattern repeats for the category, employee and collection
        ' lists below.
        Try
            Dim Counter1 As Integer
            Counter1 = 0
            Do
                CB_Supplier_Filter.Items.Add(DG_Temp.Item(0, Counter1).Value.ToString)
                Counter1 = Counter1 + 1
            Loop Until Counter1 = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_Flag='0' Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        Try
            Dim Counter1 As Integer
            Counter1 = 0
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, Counter1).Value.ToString)
                Counter1 = Counter1 + 1
            Loop Until Counter1 = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Employee.Items.Clear()
        sql = " Select user_name FROM users where delete_Flag='0' 
                order by user_name asc  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        DG_Temp.DataSource = dt4
        Try
            Dim Counter1 As Integer
            Counter1 = 0
            Do
                CB_Employee.Items.Add(DG_Temp.Item(0, Counter1).Value.ToString)
                Counter1 = Counter1 + 1
            Loop Until Counter1 = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Collection.Items.Clear()
        ' Unlike the other lookups, collections have no delete_Flag filter, so every row in
        ' Setup_Collection is listed.
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()
        DG_Temp.DataSource = dt5
        Try
            Dim Counter1 As Integer
            Counter1 = 0
            Do
                CB_Collection.Items.Add(DG_Temp.Item(0, Counter1).Value.ToString)
                Counter1 = Counter1 + 1
            Loop Until Counter1 = DG_Temp.Rows.Count - 1
        Catch
        End Try

        ' The details tab is taken out of the tab control at load; the TP_Details page object
        ' still exists and can be added back later.
        TC_Production.Controls.Remove(TP_Details)

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The warehouse picker is locked only when general warehouse updates are "OFF" and dynamic
        ' warehouses are not 1; either condition failing leaves it editable.
        If (Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1) Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        CB_Warehouse.Items.Clear()
        ' Binding a DataSource selects the first bound row, which is why the default warehouse
        ' text is set again right after binding.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

    End Sub

    ''' <summary>
    ''' Writes one Tracking_Details row for the current order. Status names come from
    ''' Setup_Online_Status in Status_Position order, and every status flag plus Post_Status start
    ''' at "0".
    ''' </summary>
    Public Sub Create_Online_Status()
        'POSTING OF THE ORDER TOTHE ONLINEDETAILS
        sql = "Select Status from Setup_Online_Status Where Option_Name='Production Orders' order by Status_Position asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt4)
        con.Close()

        ' Sets the expected delivery date as a side effect: with a setting of 7, an order created
        ' today gets today plus 7 days, and that date is also what gets stored.
        DTP_Expected_Delivery_Date.Text = Today.AddDays(CInt(Frm_Main.Repair_Order_Highlight_Repairs_Days))

        sql = "Insert into Tracking_Details (Shop_Name, Order_Number, Start_Date, 
                Expected_End_Date, Order_Description, Status1, Status1_Flag, Status2, Status2_Flag, Status3, 
                Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag,Post_Status
                    ) Values ( @Shop_Name,@Order_Number, @Start_Date, 
                @Expected_End_Date, @Order_Description, @Status1, @Status1_Flag, @Status2, @Status2_Flag, @Status3, 
                @Status3_Flag, @Status4, @Status4_Flag, @Status5, @Status5_Flag,@Post_Status) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Shop_Name", SqlDbType.NVarChar).Value = Frm_Main.Business_Name
        ' The order number is prefixed, so a PO number of 1052 is stored as "PO-1052".
        cmd.Parameters.Add("@Order_Number", SqlDbType.NVarChar).Value = "PO-" & T_PO_Number.Text
        ' The start date is stored as text in the current culture's date format, not as a date
        ' type.
        cmd.Parameters.Add("@Start_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Expected_End_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
        cmd.Parameters.Add("@Order_Description", SqlDbType.NVarChar).Value = T_Description.Text
        cmd.Parameters.Add("@Post_Status", SqlDbType.NVarChar).Value = "0"

        ' Each of the five status slots falls back to "1" when the lookup has too few rows; with
        ' three configured statuses, Status4 and Status5 both become "1". Rows beyond the fifth
        ' are ignored.
        Try
            Value_Temp = Dt4.Rows(0).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status1", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status1_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            Value_Temp = Dt4.Rows(1).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status2", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status2_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            Value_Temp = Dt4.Rows(2).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status3", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status3_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            Value_Temp = Dt4.Rows(3).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status4", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status4_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            Value_Temp = Dt4.Rows(4).ItemArray(0).ToString.Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status5", SqlDbType.NVarChar).Value = Value_Temp
        cmd.Parameters.Add("@Status5_Flag", SqlDbType.NVarChar).Value = "0"
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    Public Sub Clear_Fields()
        Import_Barcode = ""
        Import_Carat_Flag = ""
        Imported_Barcode = ""
        Sell_Stone_Per_Piece = "0"
        S_ID = ""
        T_Weight_Gold.Clear()
        T_Loss_Percentage.Clear()
        T_Labor_FIXED.Clear()
        T_Labor_Gram.Clear()
        T_Supplier_Name_Gold.Clear()
        S_ID = ""
        Imported_Barcode = ""
        Imported_Carat = ""
        Import_Barcode = ""
        Import_Carat_Flag = ""
        T_Notes_Gold.Clear()

        ' Whether stone cost is added by default follows the main-form setting; only a trimmed
        ' value of "1" checks the box.
        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default.Trim = "1" Then
            CB_G_Add_Cost.Checked = True
        Else
            CB_G_Add_Cost.Checked = False
        End If
    End Sub

End Class
