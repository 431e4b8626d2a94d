' Handles the repair-order form's item and tracking actions. It validates and adds a repair item,
' saves or soft-deletes an item's weights and prices inside one SQL transaction, and posts the
' order's tracking row and then notifies the client. Save and delete share form-level state: PD_ID
' and SelectRow pick the item, S_ID the supplier, and Supplier_USD_Before/Supplier_Gold_Before
' hold prior amounts that the save subtracts. Both write the item row, then a Supplier_Statement
' entry, then the supplier balance, and commit them together. Posting copies the row read through
' con into the table behind con2, calls Send_Notification to send the tracking link by each ticked
' channel, and marks the source row posted.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.Sql
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports Newtonsoft.Json
Imports System.Web.HttpUtility

Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Validates the entry panel before Add_Product_Details runs; checks go in order and the first
    ''' failure shows its message and stops. The required fields differ by whether the grid already
    ''' holds items.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' RowCount above 1 is taken as the grid already holding items; in this branch Description
        ' is not required but Weight Before may be copied from the grid.
        If DG_Product_Details.RowCount > 1 Then
            Dim myRowcount As Integer
            ' RowCount - 2 indexes the row before the grid's last row; with RowCount 3 it reads
            ' row 1.
            myRowcount = DG_Product_Details.RowCount - 2

            If S_ID = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
                Exit Sub

            ElseIf CB_Type_Of_Service.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Type Of Service is mandatory", MsgBoxStyle.Information, "")
                Exit Sub

            ElseIf CB_Product.Text = "" And CB_Product_Name.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Product is mandatory", MsgBoxStyle.Information, "")
                Exit Sub

            ElseIf Frm_Main.Repair_Serial_Mandatory.Trim = "1" And T_Serial_Number.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Serial Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            ElseIf T_Weight_Before.Text = "" And Not Frm_Main.Repairs_Automatic_Supp_Gold_Calc = "1" Then
                T_Weight_Before.Text = DG_Product_Details.Item("Weight_Before", myRowcount).Value.ToString
                Call Add_Product_Details()
            Else
                Call Add_Product_Details()

            End If

        Else
            If S_ID = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
                Exit Sub

            ElseIf CB_Type_Of_Service.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Type Of Service is mandatory", MsgBoxStyle.Information, "")
                Exit Sub

            ElseIf CB_Product.Text = "" And CB_Product_Name.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Product is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            ElseIf T_Description.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            ElseIf Frm_Main.Repair_Serial_Mandatory.Trim = "1" And T_Serial_Number.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Serial Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            Else
                Call Add_Product_Details()
            End If
        End If


    End Sub
    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub

    ''' <summary>
    ''' Saves the selected item's source, weights and prices. When the supplier amounts changed, it
    ''' also posts the difference to the supplier's statement and balance, all in one transaction.
    ''' </summary>
    Sub B_Update_Click_1(sender As Object, e As EventArgs) Handles B_Update.Click


        ' Billed_Flag "1" marks a billed item; the user must answer Yes (the default button is No)
        ' or the save stops with nothing written.
        If Billed_Flag = "1" Then
            Dim msg As String
            msg = vbCrLf & DG_Product_Details.Item("Product", SelectRow).Value.ToString
            msg = msg & " - " & DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString
            msg = msg & " - " & DG_Product_Details.Item("Description", SelectRow).Value.ToString
            msg = msg & " - Ref# " & T_Ref_Number.Text & vbCrLf

            Dim MyMsgBoxResult As MsgBoxResult = Cls_Other_Functions.LocalizedMsgBox("The Repair Item " & msg & " is already Billed, Are you sure you want to Bill Again?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !")
            If MyMsgBoxResult = MsgBoxResult.Yes Then

            Else
                Exit Sub
            End If

        End If

        ' Blank numeric boxes become "0" so the arithmetic below and the stored values never
        ' receive an empty string.
        If T_Weight_Before2.Text = "" Then T_Weight_Before2.Text = "0"
        If T_Weight_After.Text = "" Then T_Weight_After.Text = "0"
        If T_Supplier_Gold_24.Text = "" Then T_Supplier_Gold_24.Text = "0"
        If T_Supplier_USD.Text = "" Then T_Supplier_USD.Text = "0"
        If T_Item_Cost_Price.Text = "" Then T_Item_Cost_Price.Text = "0"
        If T_Item_Selling_Price_USD.Text = "" Then T_Item_Selling_Price_USD.Text = "0"

        'multiply by -1 in case of return
        If CB_Return.Checked Then
            ' Each text is converted to a number, multiplied and written back, e.g. "15" becomes
            ' "-15"; the negated values feed the supplier difference, so a return lowers the
            ' supplier balance.
            T_Supplier_Gold_24.Text = T_Supplier_Gold_24.Text * -1
            T_Supplier_USD.Text = T_Supplier_USD.Text * -1
            T_Item_Cost_Price.Text = T_Item_Cost_Price.Text * -1
            T_Item_Selling_Price_USD.Text = T_Item_Selling_Price_USD.Text * -1
        End If
        If T_Item_Selling_Price_USD.Text = "" Then T_Item_Selling_Price_USD.Text = "0"

        ' The second source box takes precedence over the first; if both are empty, Source is
        ' stored as "".
        If CB_Source2.Text <> "" Then
            Source = CB_Source2.Text
        Else
            If CB_Source.Text <> "" Then
                Source = CB_Source.Text
            Else
                Source = ""
            End If
        End If


        Try


            ' Any open connection is closed and reopened so the transaction starts fresh; every
            ' command below must be given this transaction.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            transaction = con.BeginTransaction()
            ' Stays "0" unless the Catch runs, and decides whether the grid reloads after the Try.
            Transaction_Failed = "0"

            'Update
            Dim loss As String = ""
            ' A Pending item keeps its status; any other status sets it to Finished, stamps
            ' Finish_Date and stores Loss.
            If CB_Status.Text = "Pending" Then
                sql = "Update Product_details Set Source=@Source,Estimated_Selling_Price=@Estimated_Selling_Price,Weight_Before=@Weight_Before,Weight_After=@Weight_After, Supplier_USD=@Supplier_USD,Supplier_Gold=@Supplier_Gold,Item_Cost_Price=@Item_Cost_Price,Item_Selling_Price=@Item_Selling_Price    where id=@id"
            Else
                ' Loss is the selected row's Weight_Before from the grid minus the new Weight
                ' After, e.g. 10 - 9.6 gives "0.4"; it stays "" for Pending items.
                loss = DG_Product_Details.Item("Weight_Before", SelectRow).Value.ToString - (T_Weight_After.Text)
                sql = "Update Product_details set Source=@Source,Estimated_Selling_Price=@Estimated_Selling_Price,Status ='Finished',Finish_Date=@Finish_Date,Weight_Before=@Weight_Before,Weight_After=@Weight_After,Loss=@Loss, Supplier_USD=@Supplier_USD,Supplier_Gold=@Supplier_Gold,Item_Cost_Price=@Item_Cost_Price,Item_Selling_Price=@Item_Selling_Price   where id=@id"
            End If
            cmd = New SqlCommand(sql, con)
            ' Finish_Date and Loss are added for both statements; the Pending statement simply
            ' does not reference them.
            cmd.Parameters.AddWithValue("@Source", Source)
            cmd.Parameters.AddWithValue("@Estimated_Selling_Price", T_Estimated_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@Finish_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Weight_Before", T_Weight_Before2.Text)
            cmd.Parameters.AddWithValue("@Weight_After", T_Weight_After.Text)
            cmd.Parameters.AddWithValue("@Loss", loss)
            cmd.Parameters.AddWithValue("@Supplier_USD", T_Supplier_USD.Text)
            cmd.Parameters.AddWithValue("@Supplier_Gold", T_Supplier_Gold_24.Text)
            cmd.Parameters.AddWithValue("@Item_Cost_Price", T_Item_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@Item_Selling_Price", T_Item_Selling_Price_USD.Text)
            cmd.Parameters.AddWithValue("@id", CStr(PD_ID))
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            'update supplier only if the price when before is changed  
            If T_Supplier_Gold_24.Text <> Supplier_Gold_Before Or T_Supplier_USD.Text <> Supplier_USD_Before Then

                ' The differences against the prior amounts drive the supplier posting; e.g. new
                ' gold 5 against a prior 3 gives Gold_diff "2", and with a prior of "0" the whole
                ' new amount is posted.
                Dim Gold_diff As String = T_Supplier_Gold_24.Text - Supplier_Gold_Before
                Dim Value_diff As String = T_Supplier_USD.Text - Supplier_USD_Before

                'retreiving account balance of supplier
                sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID))
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_Temp.DataSource = dt
                ' DataGridView.Item takes column then row, so (0,0) is account_balance and (1,0)
                ' is Account_Balance_Gold; if no supplier row exists, the cell access throws and
                ' the Catch rolls everything back.
                Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

                'calculating account balance of supplier
                Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(Value_diff)
                ' The new balance adds the difference, e.g. a gold balance of 100 plus a diff of 2
                ' gives 102; a negative diff from a return or a lowered price reduces it.
                Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(Gold_diff)

                'inserting into supplier statement
                Try
                    ' The remark always uses the grid's first row, not SelectRow; if that row
                    ' cannot be read, the Catch leaves the remark blank.
                    Remark = DG_Product_Details.Item("Product", 0).Value.ToString & " - " & DG_Product_Details.Item("Description", 0).Value.ToString
                Catch ex As Exception
                    Remark = ""
                End Try

                ' The difference is booked as a credit, with debit fixed at '0', reference
                ' 'REPAIR' and priority '2', alongside the before and after balances.
                sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'REPAIR',@S_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Remarks", CStr(Remark))
                cmd.Parameters.AddWithValue("@Entry_date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Credit_Dollar", Value_diff)
                cmd.Parameters.AddWithValue("@Balance_Before_Dollar", CStr(Supplier_Balance_USD_Before))
                cmd.Parameters.AddWithValue("@Balance_After_Dollar", CStr(Supplier_Balance_USD_After))
                cmd.Parameters.AddWithValue("@Credit_Grams", Gold_diff)
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", CStr(Supplier_Balance_Gold_Before))
                cmd.Parameters.AddWithValue("@Balance_After_Grams", CStr(Supplier_Balance_Gold_After))
                cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID))
                cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'updating supplier
                sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                ' The supplier balance is written after the statement row, within the same
                ' transaction, so both change or neither does.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", CStr(Supplier_Balance_USD_After))
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", CStr(Supplier_Balance_Gold_After))
                cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            End If
            ' The prior amounts are reset to "0" before commit whether or not a posting happened,
            ' so a later save compares against zero.
            Supplier_USD_Before = "0"
            Supplier_Gold_Before = "0"

            transaction.Commit()
        Catch ex As Exception
            ' Rollback runs only while the transaction still has a connection; a transaction that
            ' has already finished has Connection set to Nothing.
            If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"

            Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' Only a successful commit reloads the item grid and hides the detail panel; on failure
        ' the panel stays open with the entered values.
        If Transaction_Failed = "0" Then
            Call Load_Product_Details()
            P_Product_Details.Visible = False
        End If

    End Sub



    ''' <summary>
    ''' After a Yes confirmation, soft-deletes the selected item and reverses its supplier amounts
    ''' in one transaction.
    ''' </summary>
    Private Sub B_Del_Click(sender As Object, e As EventArgs) Handles B_Del.Click
        Dim MyMsgTitle As Object = "Are you sure you want to Delete the Selected Entry ?"
        Dim MyMsgButton As Object = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Dim MyMsgBoxTitle As Object = "Confirm Delete !"
        Dim MyMsgBoxResult As Object = Cls_Other_Functions.LocalizedMsgBox(MyMsgTitle, MyMsgButton, MyMsgBoxTitle)

        ' MyMsgBoxResult is declared as Object, so the comparison with MsgBoxResult.Yes is
        ' resolved at run time.
        If MyMsgBoxResult = MsgBoxResult.Yes Then
            Try


                If con.State = ConnectionState.Open Then con.Close()
                con.Open()
                transaction = con.BeginTransaction()
                Transaction_Failed = "0"


                ' The row is flagged, not removed: delete_Flag '1' plus the upper-cased login user
                ' and the current time.
                sql = " update Product_details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now()))
                cmd.Parameters.AddWithValue("@id", CStr(PD_ID))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'update supplier only if the price when before is changed  
                If T_Supplier_Gold_24.Text <> "0" Or T_Supplier_USD.Text <> "0" Then

                    'retreiving account balance of supplier
                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    ' Reached when either supplier box differs from the text "0"; the current box
                    ' values themselves are reversed, not a difference.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID))
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    DG_Temp.DataSource = dt
                    ' Same column-then-row read as in the save: column 0 is the dollar balance and
                    ' column 1 the gold balance.
                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

                    'calculating account balance of supplier
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - (T_Supplier_USD.Text)
                    ' The item's supplier amounts are subtracted from the balances, e.g. a dollar
                    ' balance of 250 with supplier USD 40 gives 210; the strings are converted at
                    ' run time.
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - (T_Supplier_Gold_24.Text)

                    'inserting into supplier statement
                    Try
                        Remark = DG_Product_Details.Item("Product", 0).Value.ToString & " - " & DG_Product_Details.Item("Description", 0).Value.ToString
                    Catch ex As Exception
                        Remark = ""
                    End Try

                    ' Booked as a debit, with credit '0' and reference 'PRODUCTION DELETE',
                    ' mirroring the credit that the save posts.
                    sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'PRODUCTION DELETE',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", CStr(Remark))
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", T_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", CStr(Supplier_Balance_USD_Before))
                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", CStr(Supplier_Balance_USD_After))
                    cmd.Parameters.AddWithValue("@Debit_Grams", T_Supplier_Gold_24.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", CStr(Supplier_Balance_Gold_Before))
                    cmd.Parameters.AddWithValue("@Balance_After_Grams", CStr(Supplier_Balance_Gold_After))
                    cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID))
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'updating supplier
                    sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", CStr(Supplier_Balance_USD_After))
                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", CStr(Supplier_Balance_Gold_After))
                    cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID))
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If


                ' One commit covers the soft delete, the statement row and the balance update.
                transaction.Commit()

            Catch ex As Exception
                If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"

                Call Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try

            ' As in the save, the grid reloads only after a successful commit.
            If Transaction_Failed = "0" Then
                Call Load_Product_Details()
                P_Product_Details.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the order-level fields from the form into the product row identified by P_ID, then
    ''' hides the online status box.
    ''' </summary>
    Private Sub B_Update_Status_Online_Click(sender As Object, e As EventArgs) Handles B_Update_Status_Online.Click

        Dim MyExtraCOMMAND As String

        Dim MyDESCRIPTION As String
        Try
            MyDESCRIPTION = DG_Product_Details.Item("Type_Service", 0).Value.ToString & "-" & DG_Product_Details.Item("Product", 0).Value.ToString & "-" & DG_Product_Details.Item("Description", 0).Value.ToString

        Catch ex As Exception
            MyDESCRIPTION = "Repair Order"
        End Try

        ' Deposit is defaulted to "0" even when P_ID is empty and nothing is saved.
        If T_Deposit.Text = "" Then T_Deposit.Text = "0"
        If P_ID <> "" Then
            ' Blank charge and weight become "0" before being stored.
            If T_Job_Charge.Text = "" Then T_Job_Charge.Text = "0"
            If T_Weight.Text = "" Then T_Weight.Text = "0"

            sql = "Update product set Resource=@Resource,Job_Description=@Job_Description, Job_Charge =@Job_Charge,
                Product_Name=@Product_Name, Product_Weight =@Product_Weight,
                DownPayment=@DownPayment,Order_Remarks =@Order_Remarks, Expected_Delivery_Date = @Expected_Delivery_Date  where id= @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Resource", CB_Resource.Text)
            cmd.Parameters.AddWithValue("@Job_Description", T_Job_Description.Text)
            cmd.Parameters.AddWithValue("@Job_Charge", T_Job_Charge.Text)
            cmd.Parameters.AddWithValue("@Product_Name", CB_Product_Name.Text)
            cmd.Parameters.AddWithValue("@Product_Weight", T_Weight.Text)
            cmd.Parameters.AddWithValue("@DownPayment", T_Deposit.Text)
            cmd.Parameters.AddWithValue("@Order_Remarks", T_ORDER_REMARKS.Text)
            cmd.Parameters.AddWithValue("@Expected_Delivery_Date", DTP_Expected_Delivery_Date.Text)
            cmd.Parameters.AddWithValue("@id", CStr(P_ID))
            ' This update is not in a transaction; the Finally closes the connection even if the
            ' update throws, and the exception still reaches the caller.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
        End If
        ' Runs whether or not an update took place.
        CB_Status_Online.Visible = False
    End Sub

    ''' <summary>
    ''' Copies this order's tracking row to the table behind con2, updating it if present or
    ''' inserting it if not, then notifies the client and marks the source row posted.
    ''' </summary>
    Private Sub B_Post_Status_Click(sender As Object, e As EventArgs) Handles B_Post_Status.Click


        'First Save Data_loc to the Temp
        sql = " Select Shop_Name, Order_Number, Start_Date, Expected_End_Date, Order_Description, Status1, 
            Status1_Flag, Status2, Status2_Flag, Status3, Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag
             From Tracking_Details Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        ' Rows are keyed by order number (the Ref box) plus the business name from the main form;
        ' the same key is used on both connections.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Order_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' dt must hold this order's row; every later dt.Rows(0) access throws if con returned no
        ' tracking row.
        DG_Temp.DataSource = dt


        'Check if already Found
        sql = "Select  Shop_Name, Order_Number, Start_Date, Expected_End_Date, Order_Description, 
            Status1, Status1_Flag, 
            Status2, Status2_Flag, 
            Status3, Status3_Flag, 
            Status4, Status4_Flag, 
            Status5, Status5_Flag
             From Tracking_Details Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        ' An existence check on the second connection, whose data the code's own comments call the
        ' online data.
        cmd2 = New SqlCommand(sql, con2)
        cmd2.Parameters.AddWithValue("@Order_Number", T_Ref_Number.Text)
        cmd2.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name)
        adp2 = New SqlDataAdapter(cmd2)
        Dim dt2 As New DataTable
        con2.Open()
        adp2.SelectCommand.ExecuteNonQuery()
        adp2.Fill(dt2)
        con2.Close()

        'UPDATE the  ONline DATA
        If dt2.Rows.Count > 0 Then

            'UPDATE the  ONline DATA

            sql = " Update  Tracking_Details Set
                Expected_End_Date =@Expected_End_Date , 
                Order_Description =@Order_Description , 
                Status1_Flag=@Status1_Flag ,  
                Status2_Flag=@Status2_Flag ,  
                Status3_Flag=@Status3_Flag , 
                Status4_Flag=@Status4_Flag , 
                Status5_Flag=@Status5_Flag 
                    Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
            ' An existing row gets only the expected end date, description and five status flags;
            ' shop, order number, start date and status names keep their first inserted values.
            cmd2 = New SqlCommand(sql, con2)
            cmd2.Parameters.AddWithValue("@Expected_End_Date", dt.Rows(0).Item("Expected_End_Date").ToString)
            cmd2.Parameters.AddWithValue("@Order_Description", dt.Rows(0).Item("Order_Description").ToString)
            cmd2.Parameters.AddWithValue("@Status1_Flag", dt.Rows(0).Item("Status1_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status2_Flag", dt.Rows(0).Item("Status2_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status3_Flag", dt.Rows(0).Item("Status3_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status4_Flag", dt.Rows(0).Item("Status4_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status5_Flag", dt.Rows(0).Item("Status5_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Order_Number", T_Ref_Number.Text)
            cmd2.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name)
            con2.Open()
            cmd2.ExecuteNonQuery()
            con2.Close()
        Else
            'INSERT the  ONline DATA
            sql = " insert into   Tracking_Details (Shop_Name, Order_Number, Start_Date, Expected_End_Date,
                    Order_Description, Status1, 
            Status1_Flag, Status2, Status2_Flag, Status3, Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag)
                values (@Shop_Name ,
                @Order_Number ,
                @Start_Date ,
                @Expected_End_Date ,
                @Order_Description ,
                @Status1 ,
                @Status1_Flag ,
                @Status2 ,
                @Status2_Flag ,
                @Status3 ,
                @Status3_Flag ,
                @Status4 ,
                @Status4_Flag ,
                @Status5 ,
                @Status5_Flag               
)
            "
            ' A missing row is created with all fifteen columns taken from dt.
            cmd2 = New SqlCommand(sql, con2)
            cmd2.Parameters.AddWithValue("@Shop_Name", dt.Rows(0).Item("Shop_Name").ToString)
            cmd2.Parameters.AddWithValue("@Order_Number", dt.Rows(0).Item("Order_Number").ToString)
            cmd2.Parameters.AddWithValue("@Start_Date", dt.Rows(0).Item("Start_Date").ToString)
            cmd2.Parameters.AddWithValue("@Expected_End_Date", dt.Rows(0).Item("Expected_End_Date").ToString)
            cmd2.Parameters.AddWithValue("@Order_Description", dt.Rows(0).Item("Order_Description").ToString)
            cmd2.Parameters.AddWithValue("@Status1", dt.Rows(0).Item("Status1").ToString)
            cmd2.Parameters.AddWithValue("@Status1_Flag", dt.Rows(0).Item("Status1_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status2", dt.Rows(0).Item("Status2").ToString)
            cmd2.Parameters.AddWithValue("@Status2_Flag", dt.Rows(0).Item("Status2_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status3", dt.Rows(0).Item("Status3").ToString)
            cmd2.Parameters.AddWithValue("@Status3_Flag", dt.Rows(0).Item("Status3_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status4", dt.Rows(0).Item("Status4").ToString)
            cmd2.Parameters.AddWithValue("@Status4_Flag", dt.Rows(0).Item("Status4_Flag").ToString)
            cmd2.Parameters.AddWithValue("@Status5", dt.Rows(0).Item("Status5").ToString)
            cmd2.Parameters.AddWithValue("@Status5_Flag", dt.Rows(0).Item("Status5_Flag").ToString)
            con2.Open()
            cmd2.ExecuteNonQuery()
            con2.Close()
        End If

        'send notification
        'call the Function
        Send_Notification()

        'Change the SateLITE
        Post_Status = "1"
        ' Shows the posted state on the form before the posted flag is stored.
        P_RED_GREEN.BackColor = Color.ForestGreen

        sql = " Update  Tracking_Details Set
               Post_Status='1'
                    Where Order_Number=@Order_Number 
            and Shop_Name= @Shop_Name "
        ' The posted flag is written through con to the source tracking row.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Order_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Shop_Name", Frm_Main.Business_Name)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Call Cls_Other_Functions.LocalizedMsgBox("Posted Successfully")

    End Sub

    ''' <summary>
    ''' Builds the order's tracking link and sends it through each channel whose box is ticked; the
    ''' SMS and WhatsApp steps both read and rewrite the shared Mobile field.
    ''' </summary>
    Sub Send_Notification()

        ' Shop name and order number are escaped so that spaces or ampersands cannot break the
        ' query string.
        MyURLLINK = "http://ordertracking.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(Frm_Main.Business_Name) & "&Order_Number=" & Uri.EscapeDataString(T_Ref_Number.Text)

        Try
            ' If shortening throws, the long link is rebuilt and used, so the message always
            ' carries a link.
            MyURLLINK = Cls_Other_Functions.ShrinkURL(MyURLLINK)
        Catch ex As Exception
            MyURLLINK = "http://ordertracking.example/track.aspx?Shop_Name=" & Uri.EscapeDataString(Frm_Main.Business_Name) & "&Order_Number=" & Uri.EscapeDataString(T_Ref_Number.Text)
        End Try


        If CB_Email_Notification.Checked = True Then
            '' send an email Now
            Dim subject As String = Frm_Main.Soft_Name & " - Repair Order Tracking"

            Dim body As String = "Dear " & T_Client_Name.Text & ",

Click on the below link to track your Repair Order

" & MyURLLINK & "

Best Regards,

" & Frm_Main.Business_Name & "




       Powered by Contoso Systems www.contoso.example +15550100"

            ' The body embeds the client name, link and business name; the recipient is the Email
            ' field.
            C_Send_Email.Fn_Send_Email_No_Attachment("1", subject, body, Email)

        End If



        If CB_SMS_Notification.Checked = True Then
            message_Body = "Dear " & T_Client_Name.Text & ",

Click on the below link to track your Repair Order

" & MyURLLINK

            Dim Response As String

            ' Numbers are normalised by length: an 8-character number starting "03" drops the
            ' leading 0 and gains "961" ("03123456" becomes "9613123456"), other 8-character
            ' numbers just gain "961", longer ones go unchanged through the international call,
            ' and shorter ones send nothing.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
                'BroadNet
                Response = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, message_Body, Frm_Main.Sender_ID)

            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile

                'BroadNet
                Response = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mobile, message_Body, Frm_Main.Sender_ID)

            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile

                'BroadNet

                Response = Cls_Send_SMS_Broadnet.FnSendSMSType_International("0", Mobile, message_Body, Frm_Main.Sender_ID)

            Else

            End If

        End If


        If CB_Whatsapp_Notification.Checked = True Then
            'This sends WhatsApp Message

            message_Body = "Dear " & T_Client_Name.Text & ", 

Click on the below link to track your Repair Order  

" & MyURLLINK


            ' Uses the same length rules, but Mobile may already have been rewritten by the SMS
            ' step; "9613123456" has 10 characters, so it passes through unchanged and "961" is
            ' not added twice.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
                Dim targetUrl As String = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & Uri.EscapeDataString(message_Body)
                ' Process.Start hands the send URL to the system's default handler, which opens a
                ' chat with the escaped message text prefilled.
                System.Diagnostics.Process.Start(targetUrl)

            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
                Dim targetUrl As String = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & Uri.EscapeDataString(message_Body)
                System.Diagnostics.Process.Start(targetUrl)

            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
                Dim targetUrl As String = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & Uri.EscapeDataString(message_Body)
                System.Diagnostics.Process.Start(targetUrl)

            Else

            End If

        End If
        ' The email and SMS boxes are cleared after each post, so those channels must be ticked
        ' again to send again; the WhatsApp box keeps its state.
        CB_Email_Notification.Checked = False
        CB_SMS_Notification.Checked = False
    End Sub


End Class
