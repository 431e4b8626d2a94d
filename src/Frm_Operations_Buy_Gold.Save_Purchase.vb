' Saves a bulk gold purchase in one SQL Server transaction. It inserts the Gold_Purchase header,
' links the pending detail lines to the new id and totals their unbarcoded weight per gold type.
' It then either adds those totals to the safe balances in funds, with Fund_Statement entries, or
' adds them to each warehouse's stock items, with audit-log rows, and finally posts the price
' against the client's account. Every step goes through the form's shared con, cmd, adp,
' transaction and DG_Temp fields, so each command must be given the transaction before it runs.
' Any exception rolls everything back, sets Transaction_Failed to "1" and shows the save buttons
' again. On success the purchase print form opens if requested and Save_Flag becomes 1.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Buy_Gold
    Inherits Form


#Region "Save Or Update Purchase Order "

    '----------------------------------------------SAVE NEW ORDER
    Sub Save_Purchase()
        ' Inputs come from the form's controls (CB_Source, DTP_Entry_Date, T_Total_Buying_Price,
        ' T_Name, CB_Warehouse, CB_Print), from Frm_Main and Frm_Login, and from the C_ID and
        ' Entry_Date fields as already set on the form. The outcome is reported only through
        ' Transaction_Failed and Save_Flag.
        Try
            ' con is a shared field that may still be open from an earlier call. Closing it first
            ' keeps the Open call below from throwing on an already open connection.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()

            ' Every command below sets cmd.Transaction to this object. SqlClient rejects a command
            ' run on a connection with a pending local transaction unless the command is enlisted
            ' in it. Only enlisted commands are undone by the Rollback in the Catch block.
            transaction = con.BeginTransaction()

            ' Reset to "0" at the start so a failure from an earlier attempt does not block
            ' printing. Only the Catch block sets it to "1".
            Transaction_Failed = "0"
            '------------------------------------SAVE ORDER

            sql = "Insert into Gold_Purchase (Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Source,Entry_Date,Value_Date,C_ID,Buying_Price,Delete_Flag,Modified_By) Values ( '" & Frm_Main.Operation_Day & "','" & Frm_Main.Operation_Day_Order_ID & "','" & Frm_Main.Shift_Id & "','" & Frm_Main.Counter & "',@Source,'" & Entry_Date & "',@Value_Date,@C_ID,
    @Buying_Price,'0',@Modified_By)  ; SELECT SCOPE_IDENTITY() "
            ' The batch inserts the header and then selects SCOPE_IDENTITY(), so ExecuteScalar
            ' returns the identity generated by this insert as GP_ID. That id then keys the detail
            ' rows, the statement rows and the printout. Operation day, order id, shift and
            ' counter come from Frm_Main, while source, value date, client, price and the
            ' upper-cased login name are passed as parameters.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            ' The price is passed as the text box text, and the client posting at the end reads
            ' the same text box, so header and client statement carry one value.
            cmd.Parameters.AddWithValue("@Buying_Price", T_Total_Buying_Price.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Transaction = transaction
            GP_ID = cmd.ExecuteScalar

            ' Detail lines are matched by the same Entry_Date and counter that this save uses, so
            ' they must already be stored with exactly that Entry_Date value. If none match, every
            ' SUM below comes back NULL and each gold total ends up "0".
            sql = "Update Gold_Purchase_Details set GP_ID='" & GP_ID & "' where entry_date ='" & Entry_Date & "' and counter='" & Frm_Main.Counter & "' "
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' GP_18K is an accumulator: the 9K query adds to it first and the 18K query adds to it
            ' next, so it must start at "0" here.
            GP_18K = "0"

            ' Each query sums the weight of non-deleted detail lines of one stock type with an
            ' empty barcode, so barcoded items never enter these bulk totals. DG_Temp serves as a
            ' scratch grid, and Item(0, 0) is column 0 of row 0, the single SUM value.
            Try
                sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID ='" & GP_ID & "'
                and delete_flag='0' and Stock_Type ='9K' and barcode=''"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt9k As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt9k)
                DG_Temp.DataSource = dt9k
                ' 9K weight counts at half its weight toward the 18K total; for example, 4.4 g of
                ' 9K adds 2.2 to GP_18K. With no matching lines, SUM yields NULL and its ToString
                ' is an empty string. The division then throws, and the Catch sets GP_18K back to
                ' "0".
                GP_18K += DG_Temp.Item(0, 0).Value.ToString / 2
                If GP_18K = "" Then GP_18K = "0"
            Catch ex As Exception
                GP_18K = "0"
            End Try
            Try
                sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID ='" & GP_ID & "' and delete_flag='0' and Stock_Type ='18K'and barcode=''"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt18k As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt18k)
                DG_Temp.DataSource = dt18k
                ' The 18K sum is added on top of the halved 9K weight, so 2.2 plus 10 gives 12.2.
                ' If there are no 18K lines, CDbl of the empty string throws, and the empty Catch
                ' leaves GP_18K at the 9K amount.
                GP_18K += CDbl(DG_Temp.Item(0, 0).Value.ToString)
                If GP_18K = "" Then GP_18K = "0"
            Catch ex As Exception
            End Try
            Try
                sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID ='" & GP_ID & "' and delete_flag='0' and Stock_Type ='14K' and barcode=''"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt14k As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt14k)
                DG_Temp.DataSource = dt14k
                ' The 14K, 21K, 24K, 22K and 995 totals are taken as the plain SUM text. An empty
                ' result or any exception leaves the total at "0", and the later checks against
                ' "0" use that value to skip types with no weight.
                GP_14K = DG_Temp.Item(0, 0).Value.ToString
                If GP_14K = "" Then GP_14K = "0"
            Catch ex As Exception
                GP_14K = "0"
            End Try
            Try
                sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID ='" & GP_ID & "' and delete_flag='0' and Stock_Type ='21K'and barcode=''"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt21k As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt21k)
                DG_Temp.DataSource = dt21k
                GP_21K = DG_Temp.Item(0, 0).Value.ToString
                If GP_21K = "" Then GP_21K = "0"
            Catch ex As Exception
                GP_21K = "0"
            End Try
            Try
                sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID ='" & GP_ID & "' and delete_flag='0' and Stock_Type ='24K'and barcode=''"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt24k As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt24k)
                DG_Temp.DataSource = dt24k
                GP_24K = DG_Temp.Item(0, 0).Value.ToString
                If GP_24K = "" Then GP_24K = "0"
            Catch ex As Exception
                GP_24K = "0"
            End Try
            Try
                sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID ='" & GP_ID & "' and delete_flag='0' and Stock_Type ='22K'and barcode=''"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt22k As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt22k)
                DG_Temp.DataSource = dt22k
                GP_22K = DG_Temp.Item(0, 0).Value.ToString
                If GP_22K = "" Then GP_22K = "0"
            Catch ex As Exception
                GP_22K = "0"
            End Try
            Try
                sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID ='" & GP_ID & "' and delete_flag='0' and Stock_Type ='995'and barcode=''"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt995 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt995)
                DG_Temp.DataSource = dt995
                GP_995 = DG_Temp.Item(0, 0).Value.ToString
                If GP_995 = "" Then GP_995 = "0"
            Catch ex As Exception
                GP_995 = "0"
            End Try

            '---transfer to safe stock
            If Frm_Main.Gold_Purchase_To_Stock.Trim() = "0" Then
                '-----------------------------Select First Safe Gold Balance
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K, 
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995,Safe_Secondary from funds order by id desc"
                ' If Gold_Purchase_To_Stock, once trimmed, equals "0", the weights go to the safe
                ' gold balances in funds; any other value sends them to warehouse inventory in the
                ' Else branch. The query returns funds rows by descending id, and only row 0, the
                ' one with the highest id, is read.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dtg As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtg)
                DG_Temp.DataSource = dtg
                ' Item takes the column first and the row second. Columns 0 to 10 follow the
                ' SELECT list order, so reordering that list would assign balances to the wrong
                ' variables.
                Safe_Usd_Balance = DG_Temp.Item(0, 0).Value.ToString
                Safe_Gold_Balance_18K = DG_Temp.Item(1, 0).Value.ToString
                Safe_Gold_Balance_21K = DG_Temp.Item(2, 0).Value.ToString
                Safe_Gold_Balance_14K = DG_Temp.Item(3, 0).Value.ToString
                Safe_Gold_Balance_24K = DG_Temp.Item(4, 0).Value.ToString
                Safe_Gold_Balance_22K = DG_Temp.Item(5, 0).Value.ToString
                Cashier_Balance_USD = DG_Temp.Item(6, 0).Value.ToString
                Safe_Cheques_Balance = DG_Temp.Item(7, 0).Value.ToString
                Cashier_Balance_Cheques = DG_Temp.Item(8, 0).Value.ToString
                Safe_Gold_Balance_995 = DG_Temp.Item(9, 0).Value.ToString
                Safe_Secondary = DG_Temp.Item(10, 0).Value.ToString
                ' Each new safe balance is the latest balance plus the purchased weight of that
                ' type; for example, 100 in Safe_Gold_18K plus a GP_18K of 12.2 gives 112.2. A
                ' NULL balance column turns into an empty string, CDbl then throws, and the whole
                ' save is rolled back.
                Safe_Gold_Balance_After_18K = CDbl(Safe_Gold_Balance_18K) + CDbl(GP_18K)
                Safe_Gold_Balance_After_21K = CDbl(Safe_Gold_Balance_21K) + CDbl(GP_21K)
                Safe_Gold_Balance_After_14K = CDbl(Safe_Gold_Balance_14K) + CDbl(GP_14K)
                Safe_Gold_Balance_After_24K = CDbl(Safe_Gold_Balance_24K) + CDbl(GP_24K)
                Safe_Gold_Balance_After_22K = CDbl(Safe_Gold_Balance_22K) + CDbl(GP_22K)
                Safe_Gold_Balance_After_995 = CDbl(Safe_Gold_Balance_995) + CDbl(GP_995)

                '-------------UPDATE SAFE GOLD 
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Balance & "','" & Safe_Secondary & "','" & Safe_Gold_Balance_After_18K & "','" & Safe_Gold_Balance_After_21K & "','" & Safe_Gold_Balance_After_14K & "','" & Safe_Gold_Balance_After_24K & "','" & Safe_Gold_Balance_After_22K & "','" & Safe_Gold_Balance_After_995 & "','" & Cashier_Balance_USD & "','" & Safe_Cheques_Balance & "','" & Cashier_Balance_Cheques & "','" & Entry_Date & "',@Modified_By)"
                ' A new funds row is inserted rather than the old one updated. It carries the USD,
                ' secondary, cheque and cashier balances forward unchanged, changes only the six
                ' gold columns, and records Entry_Date as Last_modified.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' One Fund_Statement row is written per gold type with non-zero weight. Each row
                ' debits that weight and records the balance before and after, the client name
                ' with apostrophes removed, and GP_ID in Notes to tie it to this purchase.
                If GP_18K <> "0" Then

                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,N'" & Replace(T_Name.Text, "'", "") & "',N'" & Entry_Date & "','" & GP_18K & "','0','" & Safe_Gold_Balance_18K & "','" & Safe_Gold_Balance_After_18K & "','Safe','Gold Purchase',N'GOLD 18K','" & GP_ID & "','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

                If GP_21K <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Name ,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,N'" & Replace(T_Name.Text, "'", "") & "',N'" & Entry_Date & "','" & GP_21K & "','0','" & Safe_Gold_Balance_21K & "','" & Safe_Gold_Balance_After_21K & "','Safe','Gold Purchase',N'GOLD 21K','" & GP_ID & "','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If GP_14K <> "0" Then
                    sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,N'" & Replace(T_Name.Text, "'", "") & "',N'" & Entry_Date & "','" & GP_14K & "','0','" & Safe_Gold_Balance_14K & "','" & Safe_Gold_Balance_After_14K & "','Safe','Gold Purchase',N'GOLD 14K','" & GP_ID & "','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If GP_24K <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,N'" & Replace(T_Name.Text, "'", "") & "',N'" & Entry_Date & "','" & GP_24K & "','0','" & Safe_Gold_Balance_24K & "','" & Safe_Gold_Balance_After_24K & "','Safe','Gold Purchase',N'GOLD 24K','" & GP_ID & "','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If GP_22K <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,N'" & Replace(T_Name.Text, "'", "") & "',N'" & Entry_Date & "','" & GP_22K & "','0','" & Safe_Gold_Balance_22K & "','" & Safe_Gold_Balance_After_22K & "','Safe','Gold Purchase',N'GOLD 22K','" & GP_ID & "','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                ' The 995 entry is written like the karat entries. All six use Source 'Safe' and
                ' Priority 1, and Credit is 0 in each since the safe only receives gold here.
                If GP_995 <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,N'" & Replace(T_Name.Text, "'", "") & "',N'" & Entry_Date & "','" & GP_995 & "','0','" & Safe_Gold_Balance_995 & "','" & Safe_Gold_Balance_After_995 & "','Safe','Gold Purchase',N'GOLD 995','" & GP_ID & "','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            Else
                'Move To Inventory
                sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
                ' Gold_Account_Barcodes gives, per warehouse, the stock item barcode that receives
                ' each gold type's bulk weight. Only the first row found for CB_Warehouse is used.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt5 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt5)

                ' Without a mapping there is nowhere to add the weight, so the save stops here.
                ' Exit Sub still runs the Finally block, which closes the connection without a
                ' Commit. It also skips the print and Save_Flag steps after the Try block.
                If dt5.Rows.Count = 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
                    Exit Sub
                End If

                ' Only the 995 total and the five karat totals are moved, since the 9K weight is
                ' already inside GP_18K. For each non-zero type the stock item's weight is raised
                ' first, then read back, then logged.
                If GP_995 <> "0" Then
                    Dim G_weight As String = GP_995
                    ' Reading the mapped column into a String throws if it is NULL, which rolls
                    ' back the save. Every gold type that has weight therefore needs a barcode in
                    ' the mapping row.
                    Dim Stock_Barcode As String = dt5.Rows(0)("Gold995")
                    sql = " Update Inventory set  G_Weight_Gold +='" & G_weight & "'  Where Barcode =@Barcode and delete_Flag='0'
                and warehouse= @Warehouse "
                    ' Adds the purchased weight to G_Weight_Gold of the non-deleted stock row with
                    ' the mapped barcode in this warehouse. If no row matches, nothing is updated
                    ' and the read-back below finds no row. Rows(0) then throws and the whole save
                    ' rolls back.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
                    ' Reads the stock row after the update and inside the same transaction. The
                    ' audit log therefore records the new gross weight and current quantity, not
                    ' the values from before this purchase.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt5g As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt5g)
                    Dim Gross_Weight_Stock As String = dt5g.Rows(0)("G_Weight_Gold").ToString
                    Dim Stock_Qty As String = dt5g.Rows(0)("QTY").ToString

                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,'Bulk Gold Purchase','" & "1" & "',
                '" & G_weight & "','" & Now() & "','Inventory Add',
                '" & Gross_Weight_Stock & "','" & Stock_Qty & "' )"
                    ' The audit entry has Qty fixed at 1, the added weight in G_Weight_Gold, the
                    ' stock item's resulting totals in Weight_Gold and Stock_Qty, and the local
                    ' time from Now().
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

                ' The 18K, 14K, 21K, 22K and 24K blocks repeat the same update, read-back and
                ' audit steps. Each uses its own barcode column from the mapping row and its own
                ' total as the added weight.
                If GP_18K <> "0" Then
                    Dim G_weight As String = GP_18K
                    Dim Stock_Barcode As String = dt5.Rows(0)("Gold18K")
                    sql = " Update Inventory set  G_Weight_Gold +='" & G_weight & "'  Where Barcode =@Barcode and delete_Flag='0'
                and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt5g As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt5g)
                    Dim Gross_Weight_Stock As String = dt5g.Rows(0)("G_Weight_Gold").ToString
                    Dim Stock_Qty As String = dt5g.Rows(0)("QTY").ToString

                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,'Bulk Gold Purchase','" & "1" & "',
                '" & G_weight & "','" & Now() & "','Inventory Add',
                '" & Gross_Weight_Stock & "','" & Stock_Qty & "' )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If GP_14K <> "0" Then
                    Dim G_weight As String = GP_14K
                    Dim Stock_Barcode As String = dt5.Rows(0)("Gold14K")
                    sql = " Update Inventory set  G_Weight_Gold +='" & G_weight & "'  Where Barcode =@Barcode and delete_Flag='0'
                and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt5g As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt5g)
                    Dim Gross_Weight_Stock As String = dt5g.Rows(0)("G_Weight_Gold").ToString
                    Dim Stock_Qty As String = dt5g.Rows(0)("QTY").ToString

                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,'Bulk Gold Purchase','" & "1" & "',
                '" & G_weight & "','" & Now() & "','Inventory Add',
                '" & Gross_Weight_Stock & "','" & Stock_Qty & "' )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If GP_21K <> "0" Then
                    Dim G_weight As String = GP_21K
                    Dim Stock_Barcode As String = dt5.Rows(0)("Gold21K")
                    sql = " Update Inventory set  G_Weight_Gold +='" & G_weight & "'  Where Barcode =@Barcode and delete_Flag='0'
                and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt5g As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt5g)
                    Dim Gross_Weight_Stock As String = dt5g.Rows(0)("G_Weight_Gold").ToString
                    Dim Stock_Qty As String = dt5g.Rows(0)("QTY").ToString

                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,'Bulk Gold Purchase','" & "1" & "',
                '" & G_weight & "','" & Now() & "','Inventory Add',
                '" & Gross_Weight_Stock & "','" & Stock_Qty & "' )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
                If GP_22K <> "0" Then
                    Dim G_weight As String = GP_22K
                    Dim Stock_Barcode As String = dt5.Rows(0)("Gold22K")
                    sql = " Update Inventory set  G_Weight_Gold +='" & G_weight & "'  Where Barcode =@Barcode and delete_Flag='0'
                and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt5g As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt5g)
                    Dim Gross_Weight_Stock As String = dt5g.Rows(0)("G_Weight_Gold").ToString
                    Dim Stock_Qty As String = dt5g.Rows(0)("QTY").ToString

                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,'Bulk Gold Purchase','" & "1" & "',
                '" & G_weight & "','" & Now() & "','Inventory Add',
                '" & Gross_Weight_Stock & "','" & Stock_Qty & "' )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
                If GP_24K <> "0" Then
                    Dim G_weight As String = GP_24K
                    Dim Stock_Barcode As String = dt5.Rows(0)("Gold24K")
                    sql = " Update Inventory set  G_Weight_Gold +='" & G_weight & "'  Where Barcode =@Barcode and delete_Flag='0'
                and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt5g As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt5g)
                    Dim Gross_Weight_Stock As String = dt5g.Rows(0)("G_Weight_Gold").ToString
                    Dim Stock_Qty As String = dt5g.Rows(0)("QTY").ToString

                    sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,'Bulk Gold Purchase','" & "1" & "',
                '" & G_weight & "','" & Now() & "','Inventory Add',
                '" & Gross_Weight_Stock & "','" & Stock_Qty & "' )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", Stock_Barcode)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

            End If


            '-------CLIENT UPDATE
            sql = "Select Account_balance,Account_Balance_Gold from clients where id=@C_ID"
            ' Runs on both the safe and inventory paths. It reads the client's balance before the
            ' change for the statement row, and Item(0, 0) is Account_balance.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            DG_Temp.DataSource = dt2
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Account_Balance_Gold = DG_Temp.Item(1, 0).Value.ToString
            ' The new balance is the old one minus the purchase total, so 500 minus 120 gives 380.
            ' The text box value is converted implicitly, so a non-numeric total throws and rolls
            ' back everything.
            Balance_After = Balance_Before - T_Total_Buying_Price.Text

            ' The statement row records the price as a credit with Priority 4, GP_ID as R_ID, and
            ' the before and after balances just computed. Its Entry_date is Now(), not the
            ' Entry_Date field used elsewhere.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,N'" & Now() & "','0',@Credit,'" & Balance_Before & "','" & Balance_After & "','Gold Selling',@C_ID,'" & GP_ID & "','4')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@Credit", T_Total_Buying_Price.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The stored balance is lowered by the same amount on the server and rounded to three
            ' decimal places. CDec sends the price as a decimal parameter, and the last
            ' transaction date is set to the current local time.
            sql = "Update Clients set Last_Transaction_Date='" & Now() & "',account_balance =round(account_balance-@Price,3)  where id= @C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@Price", CDec(T_Total_Buying_Price.Text))
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Commit happens only after the header, the detail link, the safe or stock updates and
            ' the client posting have all succeeded, so a purchase is saved whole or not at all.
            transaction.Commit()

        Catch ex As Exception
            ' Rollback is attempted only while the transaction is still attached to a connection;
            ' after a commit or a finished rollback it no longer is. This guard keeps Rollback
            ' from raising a second exception inside the handler.
            If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                transaction.Rollback()
            End If
            If (con.State = ConnectionState.Open) Then
                con.Close()
            End If
            ' Marks the failure for the check after the Try block. The save buttons are shown
            ' again so the user can retry.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            B_Saveandclose.Visible = True
            B_Saveandgotosalesorder.Visible = True
            B_Save_And_Cash.Visible = True
        Finally
            ' Runs on success, on failure and after the Exit Sub above, so con is closed whenever
            ' the method returns.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try


        ' Runs only when no exception occurred. Frm_Main.Dynamic_Print_Layouts chooses the print
        ' form, and GP_ID and Entry_Date are passed to that form before Show.
        If Transaction_Failed = "0" Then 'success
            If CB_Print.Checked = True Then
                If Frm_Main.Dynamic_Print_Layouts = "1" Then
                    Frm_Print_Gold_Purchase_Dynamic.GP_ID = GP_ID
                    Frm_Print_Gold_Purchase_Dynamic.Entry_Date = Entry_Date
                    Frm_Print_Gold_Purchase_Dynamic.Show()
                Else
                    Frm_Print_Gold_Purchase.GP_ID = GP_ID
                    Frm_Print_Gold_Purchase.Entry_Date = Entry_Date
                    Frm_Print_Gold_Purchase.Show()
                End If
            End If
            ' Set only on success, whether or not printing was requested.
            Save_Flag = 1
        End If

    End Sub

#End Region

End Class
