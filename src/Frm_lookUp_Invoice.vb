' This lookup form searches sales orders, or polish orders, in SQL Server and passes the row the
' user clicks to another operations form. The caller sets receiver before use, and that value
' picks both the query that B_Search_Click runs and the target form that DG_CellContentClick
' fills. Load prepares the warehouse and counter selectors from Frm_Main settings and the License
' table. The click handler reads many grid cells by position, so the column order of each search
' query and the indexes in the click handler must change together.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_lookUp_Invoice
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private sender As Int32
    ''' <summary>
    ''' Set by the opening form. "Polish Print" and "Polish Return" select the polish-order query;
    ''' any other value selects the sales-order query. Only "Report" and "RETURN" have a branch in
    ''' the click handler.
    ''' </summary>
    Public receiver As String

    Private Sub Frm_lookUp_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by index, so the connection string must stay the first
        ' entry in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse.Items.Clear()
        'Fill the Warehouse Combobox
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If


        ' Hiding the selector also blanks its text, so B_Search_Click skips the @Warehouse filter
        ' and searches every warehouse.
        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            CB_Warehouse.Text = ""
        Else
            CB_Warehouse.Visible = True
        End If


        ' For one specific business name, the search defaults to the last 30 days instead of all
        ' dates.
        If Frm_Main.Business_Name = "Sample Jewellers Ltd" Then
            DTP_From.Text = Today.AddDays(-30)
            CB_ALL_DATES.Checked = False
        End If

        'Fill the Counter Combobox
        sql = " Select Distinct Counter From License"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        CB_COUNTER.Items.Clear()
        ' The current counter is written as the text before the list is filled, so it shows even
        ' if it is not in the License table.
        CB_COUNTER.Text = Frm_Main.Counter
        ' Do...Loop Until runs the body before testing, so an empty License table makes Rows(0)
        ' throw; the empty Catch then leaves the list empty.
        Try
            Dim i As Int16 = 0
            Do
                CB_COUNTER.Items.Add(Dt.Rows(i).ItemArray(0))
                i += 1
            Loop Until i = Dt.Rows.Count
        Catch
        End Try

        'Hide Show Stuff (Counter)
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Or Frm_Main.Invoice_Contain_Multiple_Warehouses = "1" Then
            ' The admin panel is hidden when cost prices are switched off or when invoices may
            ' span several warehouses.
            P_Admin.Visible = False
        Else
            P_Admin.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Acts on DG.SelectedRows(0), not on e.RowIndex, so it relies on row selection having moved to
    ''' the clicked row. Positional indexes run one higher than the search query's select list, for
    ''' example O_ID is selected first but read from column 1, so the grid is assumed to hold one
    ''' column ahead of the bound columns.
    ''' </summary>
    Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If receiver = "Polish Print" Then
            ' With the polish query, cell 7 is C.MOF, which is the same value copied to MOF below.
            Dim Reg As String = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.receiver = "PRINT"
            Frm_Operations_Polish_New.O_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Entry_Date_Time.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.MOF = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Balance.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Subtotal.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Discount.Text = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Total.Text = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.Email = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Total_VAT.Text = DG.Item(13, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.T_Total_TTC.Text = DG.Item(14, DG.SelectedRows(0).Index).Value.ToString
            ' Address is assigned twice; the value left on the target form is the repeated
            ' C.Address column at index 15, not index 6.
            Frm_Operations_Polish_New.Address = DG.Item(15, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_New.Show()
            Me.Close()

        ElseIf receiver = "Polish Return" Then
            Frm_Operations_Polish_Return.T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_Mobile.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_Address.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_Reg.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_Balance_Before.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
            ' T_Reg and MOF both receive the MOF column at index 7.
            Frm_Operations_Polish_Return.MOF = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.T_Discount.Text = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.Address = DG.Item(15, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Polish_Return.Show()
            Me.Close()

        ElseIf receiver = "Report" Then

            Frm_Operations_Sales_Order.Receiver = "Report"
            ' Warehouse, Source and the balance fields are read by column name, so they do not
            ' depend on column order.
            Frm_Operations_Sales_Order.CB_Warehouse.Text = DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.I_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Entry_date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.T_Client_Name.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.C_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.T_Total.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Email = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
            ' The split flag is stored as text; only "1" after trimming ticks the box, and any
            ' other value clears it.
            If DG.Item(10, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                Frm_Operations_Sales_Order.CB_Split_Charges.Checked = True
            Else
                Frm_Operations_Sales_Order.CB_Split_Charges.Checked = False
            End If
            Frm_Operations_Sales_Order.Sold_Counter = DG.Item(13, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.T_INVOICE_REMARKS.Text = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Payment_Method = DG.Item(14, DG.SelectedRows(0).Index).Value.ToString

            Frm_Operations_Sales_Order.CB_Source.Text = DG.Item("Source", DG.SelectedRows(0).Index).Value.ToString

            Frm_Operations_Sales_Order.Balance_Before = DG.Item("Balance_Before", DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Balance_Before_Gold = DG.Item("Balance_Before_Gold", DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Balance_After = DG.Item("Balance_After", DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Balance_After_Gold = DG.Item("Balance_After_Gold", DG.SelectedRows(0).Index).Value.ToString

            Dim Reg As String = DG.Item("MOF", DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Show()
            ' MOF is assigned after Show, so on the target form's first display its Load handler
            ' runs before MOF is set.
            Frm_Operations_Sales_Order.MOF = DG.Item("MOF", DG.SelectedRows(0).Index).Value.ToString
            Me.Close()
        ElseIf receiver = "RETURN" Then

            ' Parses the grid date text with CDate and only warns when it is older than the
            ' exchange window, for example older than 30 days when Exchange_Days is "30". The
            ' return still opens.
            If CDate(DG.Item(2, DG.SelectedRows(0).Index).Value.ToString) < Today.AddDays(-CInt(Frm_Main.Exchange_Days)) Then
                Cls_Other_Functions.LocalizedMsgBox("Attention, the Sales date is more than " & Frm_Main.Exchange_Days & " days Old")
            End If

            Frm_Operations_Return.T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Entry_Date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Client_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.T_Total.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Split_Flag = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString.Trim
            Frm_Operations_Return.Receiver = "NEW"
            Frm_Operations_Return.Show()
            ' When the keep-visible setting is "1", the lookup stays open so that several returns
            ' can be started from one search.
            If Frm_Main.Order_Return_Lookup_Keep_Visible <> "1" Then

                Me.Close()
            End If


        End If

    End Sub

    ''' <summary>
    ''' Backspace (code 8) is left unhandled so it still deletes. Every other non-digit key is
    ''' swallowed, including Enter, which still starts a search below.
    ''' </summary>
    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        Try
            If AscW(e.KeyChar) <> 8 Then
                If Char.IsNumber(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If Asc(e.KeyChar) = Keys.Enter Then
                B_Search_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Invoice_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Invoice_Number.TextChanged


    End Sub

    ''' <summary>
    ''' Clears and rebuilds the SQL text on each call from the receiver and the filter controls.
    ''' Filter values go in as parameters, except the weight window.
    ''' </summary>
    Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        'Select the FromWhere Command
        If receiver = "Polish Print" Or receiver = "Polish Return" Then

            ' Uses an implicit join of clients to polish orders on C.ID = O.C_ID.
            sql = " select O_ID as [Order#],Entry_Date as [DATE],C.Name as [CLIENT],C.id,C.Mobile,
                C.address,C.MOF,account_balance,Subtotal,o.Discount,Total,Email,
                    Total_VAT,Total_TTC,C.Address,O.Image_DB
                from Clients c, Polish_Orders O where  C.ID = o.C_ID "


            If CB_ALL_DATES.Checked = False Then
                sql += "  and Entry_Date between @Date_From and @Date_To "
            End If
            ' Unlike the sales branch, an invoice number here is combined with the date range
            ' rather than replacing it.
            If T_Invoice_Number.Text <> "" Then
                sql += " and O_ID=@Invoice_Number "
            End If

            sql += " Order by o.ID desc "
            cmd = New SqlCommand(sql, con)
            ' All parameters are added even when the SQL does not reference them, and SQL Server
            ' ignores the unused ones.
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
            ' Extends the end date to 23:59:59, so a To date of the 5th also includes entries made
            ' during the evening of the 5th.
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Sales As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Sales)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt_Sales
            ' These positions again include the leading grid column, so they hide the client
            ' details, the amounts, email and the second address while leaving order number, date,
            ' client, VAT and TTC visible.
            DG.Columns(4).Visible = False
            DG.Columns(5).Visible = False
            DG.Columns(6).Visible = False
            DG.Columns(7).Visible = False
            DG.Columns(8).Visible = False
            DG.Columns(9).Visible = False
            DG.Columns(10).Visible = False
            DG.Columns(11).Visible = False
            DG.Columns(12).Visible = False
            DG.Columns(15).Visible = False
            ' Mono's grid makes no column for a byte() field (Windows makes an image column): add it empty where Windows has it.
            Cls_Grid_Picture_Column.Add(DG, "Image_DB")
            DG.Columns("Image_DB").Visible = False
            ' Clears the automatic first-row selection, so a row counts as chosen only after the
            ' user clicks it.
            DG.Rows(0).Selected = False

        Else

            ' Order details are linked to the order header by equal date (od.Entry_Date = O_Date),
            ' not by an ID. Deleted orders and orders with I_ID '0' are excluded. Remaining_Count
            ' sums qty_R+Carat_R over the matched detail rows of each invoice.
            sql = " select Distinct I_ID as [INVOICE#],O_Date as [DATE],c.Name as [CLIENT],C.id,
C.Mobile,C.address,account_balance,Total,Email,Split_Flag,S.Warehouse,
S.Remarks,S.Counter,S.Payment_Method,C.State,C.Town,C.PostCode,S.Source,S.Balance_Before, 
S.Balance_Before_Gold, S.Balance_After, S.Balance_After_Gold, Sum(qty_R+Carat_R) as [Remaining_Count],MOF
from Clients c, Order_Main S,Order_Details OD where  od.Entry_Date= O_Date            
and   C.ID = S.C_ID  
and S.Delete_Flag='0' and S.I_ID<>'0' "

            ' Unless invoices may span warehouses, only detail lines from the header's own
            ' warehouse count.
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql += " and od.warehouse = s.warehouse "
            End If
            If CB_Warehouse.Text <> "" Then
                sql += " and od.warehouse =@Warehouse "
            End If
            ' An invoice number takes precedence: when one is entered, the date range is not
            ' applied.
            If T_Invoice_Number.Text = "" Then
                If CB_ALL_DATES.Checked = False Then
                    sql += "  and O_Date between @Date_From and @Date_To "
                End If
            Else
                sql += " and I_ID=@Invoice_Number "
            End If


            If T_Client_Filter.Text <> "" Then
                ' Matches the text anywhere in either the client name or the mobile number, using
                ' Unicode literals for the wildcards.
                sql += " And ( Name like N'%' + @Client_Filter + N'%' or Mobile like N'%' + @Client_Filter + N'%' ) "
            End If
            If T_Weight.Text <> "" Then
                ' Builds a window of ±0.03 around the typed weight and concatenates it into the
                ' SQL as text. Typing 5.2 gives roughly 5.17 to 5.23; the decimal separator
                ' follows the current culture.
                sql += " And Weight_Gold between '" & CDbl(T_Weight.Text) - 0.03 & "' and '" & CDbl(T_Weight.Text) + 0.03 & "'  "
            End If
            If T_Barcode.Text <> "" Then
                sql += " And od.Barcode =@Barcode "
            End If
            If T_Remarks.Text <> "" Then
                sql += " And S.Remarks  like '%' + @Remarks + '%' "
            End If
            If T_External_Ref_Number.Text <> "" Then
                ' Finds orders whose stock item carries the given external reference, looked up
                ' through the Inventory table.
                sql += " and Stock_ID in (Select ID from Inventory where External_Ref_Number = @External_Ref_Number ) "

            End If

            ' Groups by every non-aggregated column so that the Sum can yield one Remaining_Count
            ' per invoice row.
            sql += " Group BY I_ID ,O_Date ,c.Name ,C.id,
            C.Mobile,C.address,account_balance,Total,Email,Split_Flag,S.Warehouse,
            S.Remarks,S.Counter,S.Payment_Method,C.State,C.Town,C.PostCode,S.Source,S.Balance_Before, 
            S.Balance_Before_Gold, S.Balance_After, S.Balance_After_Gold,MOF "

            sql += " Order by O_Date Desc"


            cmd = New SqlCommand(sql, con)
            ' As in the polish branch, every filter parameter is supplied whether or not the SQL
            ' uses it.
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
            cmd.Parameters.AddWithValue("@Client_Filter", T_Client_Filter.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Sales As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Sales)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt_Sales

            ' Counting the leading column, this leaves only invoice number, date, client, remarks
            ' and counter visible. The hidden cells are still read by the click handler.
            DG.Columns(4).Visible = False
            DG.Columns(5).Visible = False
            DG.Columns(6).Visible = False
            DG.Columns(7).Visible = False
            DG.Columns(8).Visible = False
            DG.Columns(9).Visible = False
            DG.Columns(10).Visible = False
            DG.Columns(11).Visible = False
            DG.Columns("MOF").Visible = False
            DG.Columns(14).Visible = False
            DG.Columns(15).Visible = False
            DG.Columns(16).Visible = False
            DG.Columns(17).Visible = False
            DG.Columns("Remaining_Count").Visible = False
            DG.Columns("Source").Visible = False
            DG.Columns("Balance_Before").Visible = False
            DG.Columns("Balance_Before_Gold").Visible = False
            DG.Columns("Balance_After").Visible = False
            DG.Columns("Balance_After_Gold").Visible = False

            DG.Rows(0).Selected = False
            Try
                ' Paints the rows whose Remaining_Count is zero yellow with black text. The loop
                ' stops when i equals Rows.Count - 1, so the grid's last row is never checked, and
                ' any error is swallowed.
                If dt_Sales.Rows.Count > 0 Then
                    Dim i As Int32 = 0
                    Do
                        If DG.Item("Remaining_Count", i).Value = 0 Then
                            DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                            DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        End If
                        i += 1
                    Loop Until i = DG.Rows.Count - 1
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apostrophes (code 39) are blocked, and Enter runs the search.
    ''' </summary>
    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub

    ''' <summary>
    ''' Applies the same apostrophe block and Enter search as the barcode box.
    ''' </summary>
    Private Sub T_Client_Filter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_Filter.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_Client_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_Client_Filter.TextChanged

    End Sub

    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged


    End Sub

    ''' <summary>
    ''' Allows digits, backspace and a single dot; a second "." is rejected once the text already
    ''' has one, so "5.2" cannot become "5.2.".
    ''' </summary>
    Private Sub T_Weight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight.KeyPress
        If (Char.IsNumber(e.KeyChar)) Or (Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 46) Then
            If e.KeyChar = "." Then
                If T_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen counter into the shared Frm_Main.Counter. A blank selection leaves the
    ''' current counter unchanged.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not CB_COUNTER.Text = "" Then
            Frm_Main.Counter = CB_COUNTER.Text
        End If
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub
End Class
