' Lets a user find issued invoices and revoke one, reversing its effect on the client's account
' inside a single database transaction. The load handler sets up the warehouse and date controls
' from settings held on Frm_Main. B_Search_Click builds a filtered query and shows the results in
' DG. Clicking a grid cell asks for confirmation and then revokes the invoice: it sets the order's
' status to '0', writes a reversing Client_Statement row, updates the client's money and gold
' balances and, when loyalty points are on, deducts the invoice's points. The connection, command,
' adapter and transaction fields are shared by both handlers, and the two text boxes also start
' the search on Enter.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Operations_Revoke_Invoice
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public receiver As String
    Dim Split_Flag As String
    Dim Total_Money As String
    Dim Total_Gold_995 As String
    ''' <summary>
    ''' DG_CellContentClick declares a local with this same name, which hides this field there, so
    ''' the grams amount worked out in that handler is never stored here.
    ''' </summary>
    Dim Total_After_Tax As String

    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' A string flag: "0" for success and "1" for failure. The click handler sets it to "0" before
    ''' each revoke and reads it after the Try block to decide whether to show the success path.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Private Sub Frm_Operations_Revoke_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key, so reordering the config file changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse.Items.Clear()

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        ' Turning Gen_Update_Warehouse "OFF" locks the user to Default_Warehouse, which was just
        ' set as the combo's text.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        ' When the flag is "0", the combo is hidden and its text is cleared. The search then adds
        ' no warehouse filter, because that filter needs both non-empty text and the flag set to
        ' "1".
        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            CB_Warehouse.Text = ""
        Else
            CB_Warehouse.Visible = True
        End If

        If Frm_Main.Rep_Date_Range_Access = "ON" Then
            DTP_From.Enabled = True
            DTP_To.Enabled = True
        Else
            DTP_From.Enabled = False
            DTP_To.Enabled = False
            ' Without date-range access, both pickers are locked and the start is moved back 20
            ' days, so searches cover the last 20 days up to DTP_To's initial value.
            DTP_From.Text = Today.AddDays(-20)
        End If

    End Sub

    ''' <summary>
    ''' Only invoiced orders for the current Operation_Day with a non-zero status and I_ID are
    ''' listed. Order_Details rows are joined to their order by matching Entry_Date to O_Date, and
    ''' DISTINCT collapses the many detail rows of one invoice into a single line.
    ''' </summary>
    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = " select Distinct I_ID as [INVOICE#],OD.Entry_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,
C.address,account_balance,Total,Total_After_Tax,Email,Split_Flag,Total_Money,Total_Gold_995,Total_After_Tax
from Clients c, Order_Main O, Order_Details OD
where O_status <> '0' 
and C.ID = o.C_ID and od.Entry_Date=o.O_Date and I_ID <>'0' 
and O.Operation_Day = @Operation_Day "
        ' A barcode search always carries the date range as well. An invoice-number search on its
        ' own does not, so any date finds the invoice.
        If T_Barcode.Text <> "" Then
            sql += "  and od.Barcode =@Barcode " & " and  " + "o.O_Date between @Date_From and @Date_To "
        End If

        If T_Invoice_Number.Text <> "" Then
            sql += " And I_ID=@Invoice "
        End If
        ' With neither filter filled in, the search falls back to the date range alone.
        If T_Invoice_Number.Text = "" And T_Barcode.Text = "" Then
            sql += " and O_Date between @Date_From and @Date_To "

        End If

        If CB_Warehouse.Text <> "" And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
            sql += " and od.warehouse =@Warehouse "
        End If

        sql += " order by  I_ID Desc "
        cmd = New SqlCommand(sql, con)
        ' Every parameter is added whatever filters were chosen; ones the final text never
        ' references go unused.
        cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        ' Dates are passed as the picker text plus a time of day, so the range runs from midnight
        ' on DTP_From's day to 11:59:59 PM on DTP_To's day.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_To.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@Invoice", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()

        adp.Fill(dt)
        con.Close()


        DG.DataSource = dt

        ' These columns are only hidden, not removed. The click handler still reads values from
        ' them, such as the client id at index 4, by index or by name.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns("Total_After_Tax").Visible = False
        DG.Columns(9).Visible = False


    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The row acted on is DG's selected row, not the clicked row in e. Clicks are ignored when
        ' the selected row is the grid's last row.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            Dim result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Revoke the Invoice Entry: " & vbNewLine & vbNewLine & "Client: " & DG.Item(3, DG.SelectedRows(0).Index).Value.ToString & vbNewLine & vbNewLine & "Invoice#" & DG.Item(1, DG.SelectedRows(0).Index).Value.ToString & vbNewLine & vbNewLine & "Total Amount: " & DG.Item(14, DG.SelectedRows(0).Index).Value.ToString, 276, "Confirm Update !")
            ' The result of the localized message box is compared with vbYes; any other answer
            ' leaves the invoice untouched.
            If result = vbYes Then
                Dim Invoice As String = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Dim Client As String = DG.Item("CLIENT", DG.SelectedRows(0).Index).Value.ToString
                Dim ClientId As String = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Dim Total_After_Tax As String = DG.Item("Total_After_Tax", DG.SelectedRows(0).Index).Value.ToString

                Split_Flag = DG.Item("Split_Flag", DG.SelectedRows(0).Index).Value.ToString
                Total_Money = DG.Item("Total_Money", DG.SelectedRows(0).Index).Value.ToString
                Total_Gold_995 = DG.Item("Total_Gold_995", DG.SelectedRows(0).Index).Value.ToString
                ' Chooses the money and gold amounts to reverse. Example with Split_Flag "1",
                ' Total_Money 500 and Total_Gold_995 12.5: credit 500 in money and 12.5 grams.
                ' Example with the flag otherwise and Total_After_Tax 1200: credit 1200 in money
                ' and 0 grams.
                If Split_Flag.Trim = "1" Then
                    Total_Money = DG.Item("Total_Money", DG.SelectedRows(0).Index).Value.ToString
                    Total_After_Tax = Total_Gold_995
                Else
                    Total_Money = Total_After_Tax
                    Total_After_Tax = "0"
                End If


                Dim balance_before As String
                Dim balance_after As String


                Dim balance_before_gold As String
                Dim balance_after_gold As String


                Try
                    ' The connection is opened when closed (a failed search leaves it open), and the
                    ' transaction is begun either way. Every path below closes it again in Finally.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                    End If
                    transaction = con.BeginTransaction()

                    Transaction_Failed = "0"

                    ' Status '0' is the value the search excludes, so a revoked invoice no longer
                    ' appears in later searches.
                    sql = " Update Order_Main set O_status ='0' where  I_ID =@Invoice"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Invoice", Invoice)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = "Select Account_balance,Account_Balance_Gold from clients where id=@ClientId"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ClientId", ClientId)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)

                    DG_TEMP.DataSource = dt

                    ' The balances are read inside the transaction, just before they are
                    ' rewritten. Row 0 must exist, or the exception path rolls back the status
                    ' change as well.
                    balance_before = dt.Rows(0).ItemArray(0)
                    ' The strings are converted implicitly for the subtraction. Example: a balance
                    ' of 3000 with 1200 to reverse gives 1800, and gold 20 minus 12.5 grams gives
                    ' 7.5.
                    balance_after = balance_before - Total_Money
                    balance_before_gold = dt.Rows(0).ItemArray(1)
                    balance_after_gold = balance_before_gold - Total_After_Tax


                    ' The statement row records the reversed amounts as Credit and Credit_Grams,
                    ' with Debit fixed at '0', reference 'INV REVOKE', the invoice number as R_ID
                    ' and Priority '2'. It keeps before and after balances matching the client
                    ' update below.
                    sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,
                     Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                    Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,
         @Balance_After,
         '0',@Credit_Grams,@Balance_Before_Grams,
         @Balance_After_Grams,'INV REVOKE',@C_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Date.Now()))
                    cmd.Parameters.AddWithValue("@Credit", Total_Money)
                    cmd.Parameters.AddWithValue("@Balance_Before", balance_before)
                    cmd.Parameters.AddWithValue("@Balance_After", balance_after)
                    cmd.Parameters.AddWithValue("@Credit_Grams", Total_After_Tax)
                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", balance_before_gold)
                    cmd.Parameters.AddWithValue("@Balance_After_Grams", balance_after_gold)
                    cmd.Parameters.AddWithValue("@C_ID", ClientId)
                    cmd.Parameters.AddWithValue("@R_ID", Invoice)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Writes the same after-values that went into the statement row, so the ledger
                    ' and the client record stay in step.
                    sql = " Update clients set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance = @Account_Balance,
            account_balance_Gold = @Account_Balance_Gold where ID=@ClientId"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Date.Now()))
                    cmd.Parameters.AddWithValue("@Account_Balance", balance_after)
                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", balance_after_gold)
                    cmd.Parameters.AddWithValue("@ClientId", ClientId)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    ' Points are summed as Final_Price times the item group's Loyalty_Sales_Ratio
                    ' over the invoice's undeleted detail rows. Non-stone items are priced through
                    ' Inventory and stones through Stones_Inventory, joined with UNION ALL.
                    If Frm_Main.Loyalty_Points = "1" Then
                        sql = " 			Select Sum(Temp.Points) from (
  			select od.Final_Price * SIG.Loyalty_Sales_Ratio as [Points]

                FROM Order_Main O, Order_Details od, Inventory I , Setup_Category SC, Setup_Item_Group SIG
                 where SC.ID=Od.CT_ID and od.Item_Type<> 'Stone' 
                 and  i.Id=od.Stock_Id 
                 and od.Entry_Date=O.O_Date and O.I_ID =@Invoice and od.delete_flag='0' and SIG.Item_Group=I.Item_Group and I.Item_Group <>'' 
              Union all Select od.Final_Price * SIG.Loyalty_Sales_Ratio

               From Order_Details od, Order_Main O, Stones_Inventory I, Setup_Item_Group SIG Where i.Id = od.Stock_Id and SIG.Item_Group=I.Item_Group and I.Item_Group <>'' 
              and od.Entry_Date=O.O_Date and O.I_ID =@Invoice 
             And od.delete_flag='0' and od.Item_Type='Stone' ) as Temp "

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Invoice", Invoice)
                        adp = New SqlDataAdapter(cmd)
                        Dim ds7 As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(ds7)
                        ' SUM over no rows gives NULL, so an invoice with no qualifying items
                        ' jumps straight to the commit and skips the loyalty update.
                        If ds7.Rows.Count = 0 OrElse IsDBNull(ds7.Rows(0).ItemArray(0)) Then
                            GoTo Cont
                        End If
                        ' CInt rounds half to even: a sum of 37.5 gives 38, and 36.5 gives 36. The
                        ' positive check below tests the unrounded sum.
                        Dim Points As String = CInt(ds7.Rows(0).ItemArray(0))
                        If ds7.Rows(0).ItemArray(0) > 0 Then

                            sql = "Select top 1 Balance_After from    Loyalty_History where C_ID=@ClientId order by id desc "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@ClientId", ClientId)
                            adp = New SqlDataAdapter(cmd)
                            Dim ds8 As New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(ds8)

                            ' The balance comes from the client's newest Loyalty_History row by
                            ' id, or 0 if none exists. Example: a balance of 100 minus 38 points
                            ' gives 62, and the result can go negative.
                            Dim BeforeTransaction As String = If(ds8.Rows.Count > 0, ds8.Rows(0).ItemArray(0), 0)
                            Dim AfterTransaction As String = 0
                            AfterTransaction = CInt(BeforeTransaction - Points)


                            sql = " Insert into    Loyalty_History (C_ID, Entry_Date, Modified_By,  
                    Transaction_Type, Ref_ID, Amount, Balance_Before, Balance_After
                        ) 
                    Values ( @C_ID,@Entry_Date,@Modified_By,
                            'Revoke Invoice',@Ref_ID,@Amount,@Balance_Before,@Balance_After
                        )"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@C_ID", ClientId)
                            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Date.Now()))
                            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                            cmd.Parameters.AddWithValue("@Ref_ID", Invoice)
                            cmd.Parameters.AddWithValue("@Amount", Points)
                            cmd.Parameters.AddWithValue("@Balance_Before", BeforeTransaction)
                            cmd.Parameters.AddWithValue("@Balance_After", AfterTransaction)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    End If
Cont:

                    ' The only commit point. Reaching it means the status change, the statement
                    ' row, the client balances and any loyalty row all succeed together.
                    transaction.Commit()

                Catch ex As Exception
                    ' Any failure rolls back all earlier statements, so the invoice stays active
                    ' and the balances stay unchanged.
                    If transaction IsNot Nothing Then
                        transaction.Rollback()
                    End If
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                    Transaction_Failed = "1"
                    Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                Finally
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try
                ' The success path refreshes the main form's order counter, closes this form and
                ' returns to the order lookup. After a failure the form stays open for another
                ' try.
                If Transaction_Failed = "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Invoice revoked successfully", MsgBoxStyle.Information, "")
                    Frm_Main.Load_Orders_Counter()
                    Me.Close()
                    Frm_LookUp_Orders.Show()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Backspace and digits get through; every other key is suppressed. Enter is not a digit, so it
    ''' is suppressed too, but it still starts the search.
    ''' </summary>
    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        Try
            If e.KeyChar <> ControlChars.Back Then
                If Char.IsNumber(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If Asc(e.KeyChar) = Keys.Enter Then
                B_Search_Click(Nothing, Nothing)
            End If
        Catch : End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        Try
            ' Discards key presses whose character code is 39, and lets every other character into
            ' the barcode box.
            If Asc(e.KeyChar) = 39 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
            If Asc(e.KeyChar) = Keys.Enter Then
                B_Search_Click(Nothing, Nothing)
            End If
        Catch : End Try
    End Sub

    Private Sub T_Invoice_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Invoice_Number.TextChanged

    End Sub

End Class
