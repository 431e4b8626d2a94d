' Acts as a stock-only main menu. On load it hides the login form, copies tenant, sender and
' business settings from Frm_Main, builds its own SQL connection from the application config, and
' reads the newest exchange and metal rates into public fields. Most buttons and menu items only
' show another form, and some first set that form's Receiver to "Gold". The inventory validation
' reset writes through the shared con and cmd fields, opening and closing the connection around
' each statement, so it needs Load to have created con first.
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.Export.Xl
Imports DevExpress.XtraPivotGrid.Data
Imports DevExpress.Utils.Drawing
Imports DevExpress.Data.Internal
Imports DevExpress.Xpo.Helpers
Imports System.Configuration

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Public Class Frm_Main_Stock_Only

    ''' <summary>
    ''' sql, cmd and adp are shared by both database methods here, so each query overwrites whatever
    ''' the previous one left in them.
    ''' </summary>
    Dim sql As String
    Dim Client_ID As String
    Dim Client_Name As String
    Dim Mobile As String
    ''' <summary>
    ''' Created only in the Load handler, so any database work before Load has run finds it Nothing.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Tenant As String
    Public Server_NAME As String
    Public Instance_Name As String

    Public DAY_FLAG As Integer

    Public FLAG As Integer
    Public GIVE_ACCESS As String
    ''' <summary>
    ''' Rates are kept as the Strings Convert.ToString produced from the database values, so any
    ''' code doing arithmetic with them has to parse them first.
    ''' </summary>
    Public LBP_RATE_SELL As String
    Public LBP_RATE_Buy As String
    Public EURO_RATE_SELL As String
    Public EURO_RATE_BUY As String

    '**** For Silver Rates ****
    Public Silver_Ounce As String
    Public Silver_925_Buying As String
    Public Silver_925_Selling As String

    ''' <summary>
    ''' The _Real buying rates and the plain buying rates come from separate Exchange_Rates columns,
    ''' at positions 4 to 8 and 9 to 13 of the Load_Gold_Rates query.
    ''' </summary>
    Public Gold_Buying_18K_Real As String
    Public Gold_Buying_21K_Real As String
    Public Gold_Buying_14K_Real As String
    Public Gold_Buying_24K_Real As String
    Public Gold_Buying_22K_Real As String

    Public Gold_Buying_18K As String
    Public Gold_Buying_21K As String
    Public Gold_Buying_14K As String
    Public Gold_Buying_24K As String
    Public Gold_Buying_22K As String
    Public Gold_Selling_18K As String
    Public Gold_Selling_21K As String
    Public Gold_Selling_22K As String
    Public Gold_Selling_14K As String
    Public Gold_Selling_24K As String

    Public Printer_Orders_1 As String
    Public Printer_Orders_2 As String
    Public Printer_Cashier As String
    Public Counter As String
    Public Sender_ID As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Employee As String
    Public Shift_Id As String
    Public State_Tax As String
    Public Additional_Tax As String
    Public Excise_Tax As String

    Dim buffer As String
    Dim Com_Port As String
    Dim Temp_ID As String
    Dim Identifier As String
    Public comPort1 As IO.Ports.SerialPort
    Public ComPort As IO.Ports.SerialPort
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Public Crystal_Report As String
    Public Soft_Name As String
    Public Gold_Ounce As String
    Public Promotion As String
    Public Orders_Open As String
    Public Orders_Unpaid As String

    Dim Google_Drive_Directory As String
    Dim MDF As String
    Dim LDF As String
    Dim PC_Drive_Directory As String
    Dim USB_Drive_Directory As String
    Dim Source As String

    Public Switch_User_Flag As Integer = 0
    Dim service As ServiceProcess.ServiceController
    Dim Stock_Type As String
    Dim Price As String
    Dim Gold_Labor_Selling_Price_Gram As String
    Dim Selling_Price_Gram As String
    Dim Gold_Weight As String
    Dim Margin_Profit As String

    Private Sub InventorySanityCheckingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventorySanityCheckingToolStripMenuItem.Click
        Frm_Operations_Inventory_Sanity_Checking.Show()

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Frm_Reports_Inventory_Audit_Log.Show()
    End Sub


    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Receiver is set before Show so the default form instance holds "Gold" when it opens;
        ' Button1 later shows the same instance without resetting it, so the value carries over.
        Frm_Operations_PO_Diamond_Item.Receiver = "Gold"
        Frm_Operations_PO_Diamond_Item.Show()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' Button8 shows this same default instance without setting Receiver, so it keeps whatever
        ' value an earlier click left.
        Frm_Operations_Inventory_Maintenance_Production.Receiver = "Gold"
        Frm_Operations_Inventory_Maintenance_Production.Show()
    End Sub

    Private Sub B_PRODUCTION_RECEPTION_Click(sender As Object, e As EventArgs) Handles B_PRODUCTION_RECEPTION.Click
        Frm_Operations_Production_Items_Reception.Show()
    End Sub


    Private Sub B_Transfer_Reception_Click(sender As Object, e As EventArgs) Handles B_Transfer_Reception.Click
        Frm_Operations_Transfer_Reception.Show()
    End Sub

    Private Sub InventoryValidationResetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryValidationResetToolStripMenuItem.Click
        ' Only a Yes answer runs the two updates; No leaves the tables untouched.
        If MessageBox.Show("Are you Sure you want to proceed with Reset?", " Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            ' No WHERE clause, so every Inventory row gets Qty_Inv overwritten with its current
            ' Qty.
            sql = "Update Inventory set Qty_Inv = Qty"
            cmd = New SqlCommand(sql, con)
            con.Open()
            ' Finally closes con even when the update throws, but the exception still propagates,
            ' so the second update and the success message are skipped.
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try


            ' All validation rows are flagged with Delete_Flag '1' rather than removed. The two
            ' updates are separate commands with no transaction, so a failure here leaves Qty_Inv
            ' already reset.
            sql = "Update Inventory_Validation set Delete_Flag = '1' "
            cmd = New SqlCommand(sql, con)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            Cls_Other_Functions.LocalizedMsgBox("Inventory Validation Reset Successfully done.", MsgBoxStyle.Information, "")

        End If


    End Sub

    Private Sub ValidationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidationToolStripMenuItem.Click
        CB_Exclude_Wrong_Items.Show()
    End Sub

    Private Sub RemainingItemsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemainingItemsReportToolStripMenuItem.Click
        Frm_Operations_Inventory_Validation_Report.Show()

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Frm_Operations_Inventory_Maintenance_Production.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Frm_Operations_Inventory_Maintenance_Gold.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Frm_Operations_Repair_Order.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Frm_Bulk_SMS_Main.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Frm_Operations_Transfer_Between_Branches.Show()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Closing raises FormClosing below, which also closes Frm_LOGO.
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Frm_Reports_Inventory_New.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Operations_PO_Diamond_Item.Show()
    End Sub

    Private Sub B_RefNum_Check_Click(sender As Object, e As EventArgs) Handles B_RefNum_Check.Click
        Frm_Operations_Gold_Silver_PO.Show()

    End Sub

    Private Sub Frm_Main_Stock_Only_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The login form is hidden and its capture stopped before any setup, so it stays out of
        ' the way while this form is in use.
        Frm_Login.Visible = False
        Frm_Login.Stop_Capture()

        ' Values are copied from Frm_Main's default instance as they stand at this moment; later
        ' changes there are not picked up.
        Tenant = Frm_Main.Tenant

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings.Get("Connectionstring")

        Counter = System.Configuration.ConfigurationSettings.AppSettings.Get("Counter")

        Sender_ID = Frm_Main.Sender_ID

        Soft_Name = Frm_Main.Business_Name
        Crystal_Report = Frm_Main.Crystal_Report_Directory
        ' User_Profile is set before Frm_Main.Show so it is already in place when that form loads.
        Frm_Main.User_Profile = "Stock"

        ' Show followed by Visible = False makes Frm_Main load and run its Load handler while
        ' keeping it hidden behind this form.
        Frm_Main.Show()

        Frm_Main.Visible = False
        ' The chart is fetched from a remote web address; if it can't be retrieved the PictureBox
        ' shows its error image instead.
        PictureBox1.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_usoz_2.gif"

        '***Change Text Title ****
        Me.Text = Me.Text & " -> Welcome -> " & Frm_Login.T_USER.Text.ToUpper()
        ' Replaces the title built on the line above, so only this version is ever displayed.
        Me.Text = " By Northwind Labs - " & String.Format("Version {0}", My.Application.Info.Version.ToString) & " - " & "Welcome -> " & Frm_Login.T_USER.Text.ToUpper()

        ' Rates are loaded last because the query needs con, which is created earlier in this
        ' handler.
        Load_Gold_Rates()

    End Sub
    ''' <summary>
    ''' Reads the Exchange_Rates row with the highest id via TOP (1) and a descending order, binds
    ''' it to the DG_TEMP grid, and copies each cell into the matching public rate field by column
    ''' index.
    ''' </summary>
    Sub Load_Gold_Rates()
        sql = " Select   TOP (1)  LBP_Rate_Sell, LBP_Rate_Buy, EUR_Rate_Sell, EUR_Rate_Buy, Gold_Buying_18K_Real, Gold_Buying_21K_Real,Gold_Buying_14K_Real,Gold_Buying_24K_Real,Gold_Buying_22K_Real, Gold_Buying_18K, Gold_Buying_21K,Gold_Buying_14K,Gold_Buying_24K,Gold_Buying_22K, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K,Gold_Selling_24K,Gold_Selling_22K,Ounce,Silver_925_Buying,Silver_925_Selling,Silver_Ounce  from Exchange_Rates order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill reuses the connection already opened above and leaves it open, which is why the
            ' Finally block closes it.
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_TEMP.DataSource = dt
        ' Grid column indexes follow the column order of the SELECT above, so adding, removing or
        ' reordering a selected column shifts every assignment below. An empty Exchange_Rates
        ' table leaves the rate fields unset, and a NULL column value is read as an empty
        ' String.
        If dt.Rows.Count = 0 Then Exit Sub
        ' Item takes the column index first and the row index second, so row 0 is the single
        ' fetched row.
        LBP_RATE_SELL = Convert.ToString(DG_TEMP.Item(0, 0).Value)
        LBP_RATE_Buy = Convert.ToString(DG_TEMP.Item(1, 0).Value)
        EURO_RATE_SELL = Convert.ToString(DG_TEMP.Item(2, 0).Value)
        EURO_RATE_BUY = Convert.ToString(DG_TEMP.Item(3, 0).Value)

        Gold_Buying_18K_Real = Convert.ToString(DG_TEMP.Item(4, 0).Value)
        Gold_Buying_21K_Real = Convert.ToString(DG_TEMP.Item(5, 0).Value)
        Gold_Buying_14K_Real = Convert.ToString(DG_TEMP.Item(6, 0).Value)
        Gold_Buying_24K_Real = Convert.ToString(DG_TEMP.Item(7, 0).Value)
        Gold_Buying_22K_Real = Convert.ToString(DG_TEMP.Item(8, 0).Value)

        Gold_Buying_18K = Convert.ToString(DG_TEMP.Item(9, 0).Value)
        Gold_Buying_21K = Convert.ToString(DG_TEMP.Item(10, 0).Value)
        Gold_Buying_14K = Convert.ToString(DG_TEMP.Item(11, 0).Value)
        Gold_Buying_24K = Convert.ToString(DG_TEMP.Item(12, 0).Value)
        Gold_Buying_22K = Convert.ToString(DG_TEMP.Item(13, 0).Value)

        Gold_Selling_18K = Convert.ToString(DG_TEMP.Item(14, 0).Value)
        Gold_Selling_21K = Convert.ToString(DG_TEMP.Item(15, 0).Value)
        Gold_Selling_14K = Convert.ToString(DG_TEMP.Item(16, 0).Value)
        Gold_Selling_24K = Convert.ToString(DG_TEMP.Item(17, 0).Value)
        Gold_Selling_22K = Convert.ToString(DG_TEMP.Item(18, 0).Value)
        ' Column 19 is the twentieth selected column, Ounce, so the gold ounce rate lands here
        ' even though its database name differs from the field name.
        Gold_Ounce = Convert.ToString(DG_TEMP.Item(19, 0).Value)
        Silver_925_Buying = Convert.ToString(DG_TEMP.Item(20, 0).Value)
        Silver_925_Selling = Convert.ToString(DG_TEMP.Item(21, 0).Value)
        Silver_Ounce = Convert.ToString(DG_TEMP.Item(22, 0).Value)

    End Sub

    Private Sub Frm_Main_Stock_Only_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing this window also closes the Frm_LOGO default instance, whether or not it is
        ' currently shown.
        Frm_LOGO.Close()

    End Sub
End Class
