' Moves a gem item's carat weight and stone count, found by barcode, from one warehouse to
' another. Load builds the warehouse lists and the connection. B_START_TRANSFER then creates a
' transfer header whose ID (TO_ID) groups every line added in the session. B_Search looks the
' barcode up in the source warehouse and records the source row and its flags. B_Add checks the
' amounts and, inside one SQL transaction, reduces the source row, adds to an existing target row
' or clones the source row into the target warehouse, writes two audit rows and a transfer log
' line. After that it can print a slip and reloads the grid for TO_ID, so B_Search must run before
' each B_Add.
Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Public Class Frm_Operations_Transfer_Gems_Between_Branches
    ''' <summary>
    ''' sql, con, cmd and adp are shared by every handler: each handler replaces sql, cmd and adp,
    ''' and opens and closes the single connection that Load creates.
    ''' </summary>
    Dim sql As String

    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Currency As String
    Public Equivalent_LBP As String
    Public Receiver As String
    Public Email As String


    Public Cost_Price As String

    ''' <summary>
    ''' Set by B_Search to the ID of the matched source row; B_Add deducts from that row and clones
    ''' it when the target warehouse has no row for the barcode.
    ''' </summary>
    Public Inventory_ID_Source As String
    Public Inventory_ID_Target As String

    Dim currencies As New List(Of CurrencyInfo)

    ''' <summary>
    ''' Pending totals of an existing target row after adding the transferred amounts; they are
    ''' written only when approval is needed.
    ''' </summary>
    Dim Target_Carat_Pending_In_Stock As String
    Dim Target_Stones_Qty_Pending_In_Stock As String
    Dim OD_ID As String
    Dim R_ID As String
    Dim Item_Type As String
    Dim Check_Trigger As String
    Dim Check_Stop_Discount As String
    Dim Carat As String
    ''' <summary>
    ''' Trimmed flag strings from the last search; "1" in Certificate_Flag forces the whole item to
    ''' move, and "1" in NoStones_Flag prefills the target stone count and drops the stone-count
    ''' requirement.
    ''' </summary>
    Dim Certificate_Flag As String
    Dim NoStones_Flag As String
    Dim Qty As String
    Dim Qty_Stock As String
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String
    ''' <summary>
    ''' Barcode text at the time of the last successful search; B_Add refuses to run if the textbox
    ''' no longer matches it.
    ''' </summary>
    Dim Barcode_Used As String
    ''' <summary>
    ''' TL_ID holds the identity of the last transfer log line for Print_Slip; TO_ID is empty until
    ''' a transfer starts and then filters the grid and the printed transfer.
    ''' </summary>
    Dim TL_ID As String
    Dim TO_ID As String
    Public Sold_Warehouse As String
    Public Balance_Before As String
    Public Balance_After As String
    Public Client_ID As String
    Public Return_Number As String
    Public Entry_Date As String
    Public Weight_Gold As String
    Public Weight_Silver As String
    Public Stock_Type As String

    ''' <summary>
    ''' ID of the row created when an item is cloned into the target warehouse; B_Add fills it
    ''' through Me.Stock_ID because its local variable of the same name hides this field.
    ''' </summary>
    Dim Stock_ID As Integer
    Dim save As Integer

    Dim Skip_Close_Confirmation As Integer

    ''' <summary>
    ''' Target row values read inside B_Add, then overwritten with the new totals used for the
    ''' update and the audit balance.
    ''' </summary>
    Dim W_Carat_In_Stock As String
    Dim W_Stock_ID As String
    Dim W_Stone_Qty_In_Stock As String
    Dim Counter As String

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub

    Private Sub T_Stones_Target_TextChanged(sender As Object, e As EventArgs) Handles T_Stones_Target.TextChanged

    End Sub

    Private Sub CB_Approval_Needed_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Approval_Needed.CheckedChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Hands the whole transfer (TO_ID) with Gems_Flag "1" to the print form's default instance
        ' before closing this form.
        Frm_Print_Transfer_Branch.TO_ID = TO_ID
        Frm_Print_Transfer_Branch.Gems_Flag = "1"
        Frm_Print_Transfer_Branch.Show()

        Me.Close()



    End Sub

    Private Sub B_CLose_Click(sender As Object, e As EventArgs) Handles B_CLose.Click
        Me.Close()
    End Sub

    Private Sub CB_Warehouse_Target_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Target.SelectedIndexChanged

    End Sub

    Private Sub CB_Warehouse_Source_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_Source.SelectedIndexChanged
    End Sub

    Private Sub B_START_TRANSFER_Click(sender As Object, e As EventArgs) Handles B_START_TRANSFER.Click
        ' A header is created only once per form session, so further clicks cannot split the lines
        ' into separate transfers.
        If TO_ID = "" Then

            ' The insert exists only to get a new identity; SCOPE_IDENTITY in the same batch
            ' returns it and ExecuteScalar's numeric result is converted into the TO_ID string.
            sql = "Insert into Transfer_Branch_Log_Gems_O_ID (Dummy_Field)
            values ('') ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            con.Open()
            TO_ID = cmd.ExecuteScalar
            con.Close()


            ' Locking the approval box keeps every line of this transfer on the same approval
            ' setting, because B_Add reads the box for each line.
            CB_Approval_Needed.Enabled = False
            B_Add.Enabled = True
            B_START_TRANSFER.Visible = False

        End If

    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' Only non-deleted rows in the selected source warehouse match, and the columns are read
        ' by position 0 to 4 below, so their order in this select matters.
        sql = "Select ID,Carat,Stones_Qty,Description,NoStones_Flag,Certificate_Flag 
            from Stones_Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()


        ' With no match every field is cleared and B_Add stays hidden, so no transfer can be
        ' posted from stale values.
        If dt3.Rows.Count = 0 Then

            LocalizedMsgBox("Barcode Doesn't Exist")
            T_Description.Clear()

            T_Barcode.Clear()
            T_Barcode.Focus()
            T_CARAT_Source.Clear()
            T_CARAT_Target.Clear()
            T_Stones_Target.Clear()
            T_Stones_Source.Clear()

        Else
            ' Only the first row is used if the same barcode exists more than once in the source
            ' warehouse.
            Inventory_ID_Source = dt3.Rows(0).Item(0).ToString
            T_CARAT_Source.Text = dt3.Rows(0).Item(1).ToString
            T_Stones_Source.Text = dt3.Rows(0).Item(2).ToString
            T_Description.Text = dt3.Rows(0).Item(3).ToString

            NoStones_Flag = dt3.Rows(0).Item(4).ToString.Trim
            Certificate_Flag = dt3.Rows(0)("Certificate_Flag").ToString.Trim
            Barcode_Used = T_Barcode.Text
            If NoStones_Flag = "1" Then
                T_Stones_Target.Text = T_Stones_Source.Text
            End If
            ' Add becomes visible only after a successful search; B_Add hides it again before
            ' writing.
            B_Add.Visible = True

        End If

    End Sub

    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        ' sqltrans stays Nothing until the connection is opened, so Catch rolls back only a
        ' transaction that exists; Roll_Back_Flag "1" later stops the print and the grid reload.
        Dim sqltrans As SqlTransaction = Nothing
        Dim Roll_Back_Flag As String = "0"

        Try

            ' These checks Return before any database work; the Finally block still runs but finds
            ' the connection closed.
            If CB_Warehouse_Source.Text = "" Or CB_Warehouse_Target.Text = "" Then
                LocalizedMsgBox("Warehouses are mandatory")
                Return


            End If

            If CB_Warehouse_Source.Text = CB_Warehouse_Target.Text Then
                LocalizedMsgBox("Warehouses can not be the same")
                Return


            End If

            If Barcode_Used <> T_Barcode.Text Then

                LocalizedMsgBox("Barcode Was Updated. Repeat the Operation!")
                Return

            End If
            ' Certificate items move whole: any user entry is replaced by the full source carat
            ' and stones.
            If Certificate_Flag = "1" Then
                T_CARAT_Target.Text = T_CARAT_Source.Text
                T_Stones_Target.Text = T_Stones_Source.Text
            End If
            If T_CARAT_Target.Text <> "" Then

                ' CDbl throws on non-numeric text, which reaches Catch and shows the generic
                ' failure message; no transaction exists yet, so nothing is rolled back.
                If CDbl(T_CARAT_Target.Text) > CDbl(T_CARAT_Source.Text) Then
                    LocalizedMsgBox("Error! Target Carat > Source Carat ")
                    Return
                End If

            End If
            ' Val turns an empty source count into 0, so a target of "2" against an empty source
            ' count is rejected.
            If T_Stones_Target.Text <> "" AndAlso CDbl(T_Stones_Target.Text) > Val(T_Stones_Source.Text) Then
                LocalizedMsgBox("Error! Target Stones > Source Stones ")
                Return
            End If
            ' The string is compared as a number, so "0" and "0.00" both count as zero and are
            ' refused.
            If T_CARAT_Target.Text <> "" AndAlso T_CARAT_Target.Text = 0 Then
                LocalizedMsgBox("Error! Carat Should be greated than 0 ")
                Return

            End If
            ' When Transfer_Branch_Log_Gems auto-add is not "1", both target fields are required
            ' (stones only when NoStones_Flag is not "1"); when it is "1", empty fields are filled
            ' from the source below.
            If Frm_Main.Transfer_Branch_Auto_Add <> "1" Then

                If T_Stones_Target.Text = "" And NoStones_Flag <> "1" Then

                    LocalizedMsgBox("Target Stone Qty is mandatory")
                    Return


                End If
                If T_CARAT_Target.Text = "" Then
                    LocalizedMsgBox("Carat Target is mandatory")
                    Return

                End If

            End If

            ' Hidden so the same search cannot be posted twice; only the next successful search
            ' shows it again.
            B_Add.Visible = False

            ' Defaults move the full quantity: with source 2.5 ct and 10 stones and empty targets,
            ' the transfer is 2.5 ct and 10 stones and the source is left at 0 and 0.
            If T_Stones_Source.Text = "" Then T_Stones_Source.Text = "0"
            If T_Stones_Target.Text = "" Then T_Stones_Target.Text = T_Stones_Source.Text
            If T_CARAT_Target.Text = "" Then T_CARAT_Target.Text = T_CARAT_Source.Text

            ' Every command from here on sets cmd.Transaction, which SqlClient requires while a
            ' local transaction is open on the connection.
            con.Open()
            sqltrans = con.BeginTransaction()

            ' Searching for the same barcode in the target warehouse decides between adding to an
            ' existing row and cloning a new one.
            sql = "Select ID from Stones_Inventory 
        where Barcode=@Barcode 
        and Warehouse=@Warehouse 
            and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = sqltrans
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)

            If dt.Rows.Count > 0 Then
                Inventory_ID_Target = dt.Rows(0).Item(0)
                sql = " Select Id,Carat,Stones_Qty,Carat_Pending,Stones_Qty_Pending 
                from  Stones_Inventory where ID=@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Target)
                adp = New SqlDataAdapter(cmd)
                Dim dtw As New DataTable
                cmd.Transaction = sqltrans
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtw)

                If dtw.Rows.Count > 0 Then
                    ' Target totals: a target holding 1.2 ct and 4 stones that receives 0.5 ct and
                    ' 2 stones becomes 1.7 ct and 6 stones; pending stones go through CInt, so
                    ' fractional text is rounded.
                    W_Stock_ID = dtw.Rows(0).Item(0)
                    W_Carat_In_Stock = dtw.Rows(0).Item(1)
                    W_Stone_Qty_In_Stock = dtw.Rows(0).Item(2)

                    W_Carat_In_Stock = CDbl(W_Carat_In_Stock) + CDbl(T_CARAT_Target.Text)
                    W_Stone_Qty_In_Stock = CDbl(W_Stone_Qty_In_Stock) + CDbl(T_Stones_Target.Text)
                    Target_Carat_Pending_In_Stock = dtw.Rows(0)("Carat_Pending")
                    Target_Carat_Pending_In_Stock = CDbl(Target_Carat_Pending_In_Stock) + CDbl(T_CARAT_Target.Text)
                    Target_Stones_Qty_Pending_In_Stock = dtw.Rows(0)("Stones_Qty_Pending")
                    Target_Stones_Qty_Pending_In_Stock = CInt(Target_Stones_Qty_Pending_In_Stock) + CInt(T_Stones_Target.Text)

                    ' The strings are subtracted as numbers and the result goes back into the
                    ' textbox, for example "2.5" - "0.5" gives "2"; these remainders become the
                    ' source row's new values and its audit balance.
                    T_CARAT_Source.Text = T_CARAT_Source.Text - T_CARAT_Target.Text
                    T_Stones_Source.Text = T_Stones_Source.Text - T_Stones_Target.Text

                    sql = " Update Stones_Inventory set Carat = @Carat,
                    Stones_Qty = @Stones_Qty 
                    where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Carat", T_CARAT_Source.Text)
                    cmd.Parameters.AddWithValue("@Stones_Qty", T_Stones_Source.Text)
                    cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                    cmd.Transaction = sqltrans
                    cmd.ExecuteNonQuery()
                    ' With approval only the target's pending columns take the new totals and its
                    ' live Carat and Stones_Qty stay as they were; without approval the live
                    ' columns are set.
                    If CB_Approval_Needed.Checked = True Then
                        sql = " Update Stones_Inventory set Carat_Pending = @Carat, Stones_Qty_Pending = @Stones_Qty 
                    where ID = @ID"
                    Else
                        sql = " Update Stones_Inventory set Carat = @Carat, 
                    Stones_Qty = @Stones_Qty 
                    where ID = @ID"
                    End If

                    cmd = New SqlCommand(sql, con)
                    If CB_Approval_Needed.Checked = True Then
                        cmd.Parameters.AddWithValue("@Carat", Target_Carat_Pending_In_Stock)
                        cmd.Parameters.AddWithValue("@Stones_Qty", Target_Stones_Qty_Pending_In_Stock)
                    Else
                        cmd.Parameters.AddWithValue("@Carat", W_Carat_In_Stock)
                        cmd.Parameters.AddWithValue("@Stones_Qty", W_Stone_Qty_In_Stock)
                    End If
                    cmd.Parameters.AddWithValue("@ID", W_Stock_ID)
                    cmd.Transaction = sqltrans
                    cmd.ExecuteNonQuery()

                    ' First audit row, for the source warehouse: the moved amounts are stored
                    ' negated by prefixing "-", for example "-0.5", with the source remainders as
                    ' balances.
                    sql = "Insert into Gems_Audit_Log (Warehouse,Modified_By,Remarks,Barcode, 
                    Ct, Stones,Entry_Date, Action,Stones_Balance,CT_Balance) values (  @Warehouse,@User,
                'Transfer From Warehouse',@Barcode
                ,@CT,
                @Stones,'" & Now & "'
                ,'Inventory Deduct (Transfer)' ,@Stones_Balance
                ,@CT_Balance )"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@CT", "-" & T_CARAT_Target.Text)
                    cmd.Parameters.AddWithValue("@Stones", "-" & T_Stones_Target.Text)
                    cmd.Parameters.AddWithValue("@Stones_Balance", T_Stones_Source.Text)
                    cmd.Parameters.AddWithValue("@CT_Balance", T_CARAT_Source.Text)
                    cmd.Transaction = sqltrans
                    cmd.ExecuteNonQuery()

                    ' Second audit row, for the target warehouse; its action text marks a pending
                    ' add, and in both cases the balances are the live total plus the transferred
                    ' amount.
                    If CB_Approval_Needed.Checked = True Then

                        sql = "Insert into Gems_Audit_Log (Warehouse,Modified_By,Remarks,Barcode, 
                    CT, Stones,Entry_Date, Action,CT_Balance,Stones_Balance) values (  @Warehouse,@User,'Transfer To Warehouse',@Barcode,
                @CT,@Stones,'" & Now & "',
                'Inventory Add (Transfer) Pending' ,@CT_Balance,
                @Stones_Balance)"

                    Else

                        sql = "Insert into Gems_Audit_Log (Warehouse,Modified_By,Remarks,Barcode, 
                    Ct, Stones,Entry_Date, Action,CT_Balance,Stones_Balance) values (  @Warehouse,@User,
                'Transfer To Warehouse',@Barcode,
               @CT,@Stones,'" & Now & "',
                'Inventory Add (Transfer)' ,@CT_Balance,
                @Stones_Balance)"


                    End If

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                    cmd.Parameters.AddWithValue("@CT", T_CARAT_Target.Text)
                    cmd.Parameters.AddWithValue("@Stones", T_Stones_Target.Text)
                    cmd.Parameters.AddWithValue("@CT_Balance", W_Carat_In_Stock)
                    cmd.Parameters.AddWithValue("@Stones_Balance", W_Stone_Qty_In_Stock)
                    cmd.Transaction = sqltrans
                    cmd.ExecuteNonQuery()

                End If

            Else

                ' Clone branch: an INSERT…SELECT copies the listed columns of the source row, with
                ' Entry_Date set to now, and SCOPE_IDENTITY returns the new row's ID.
                sql = "insert into Stones_inventory (TD_Percentage, Table_Percentage, Laser,Parcel,Unit,Remarks,Carat_Pending, Stones_Qty_Pending,
Sell_Stone_Per_Piece,PO_ID, POD_ID, S_ID, Entry_Date, Prefix, Ref_Number, Barcode, Carat, Cut, Clarity, Color, CT_ID, Category, Description, Stone_Type,
Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, 
                  Purchase_Price_Carat_After_Discount, Stone_Cost_Price, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount,
Stone_Selling_Price, Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, 
                  Image_File_Name, Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, QTY, Last_Modified, Delete_By, Return_Flag, warehouse,
Shape_Directory, FL, Finish_Cut, Shades, Finish_Polish, Finish_Symmetry, NoStones_Flag, 
                  Image_DB, Collection, Secondary_Currency_Flag, Dimension_Length, Dimension_Width, Dimension_Depth)
                      Select TD_Percentage, Table_Percentage, Laser,Parcel,Unit,Remarks,Carat_Pending, Stones_Qty_Pending,Sell_Stone_Per_Piece,PO_ID,
POD_ID, S_ID, '" & Now & "', Prefix, Ref_Number, Barcode, Carat, Cut, Clarity, Color, CT_ID, Category, Description, Stone_Type, Stone_Size, 
ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, 
                  Purchase_Price_Carat_After_Discount, Stone_Cost_Price, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount,
Stone_Selling_Price, Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, 
                  Image_File_Name, Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, QTY, Last_Modified, Delete_By, Return_Flag, warehouse,
Shape_Directory, FL, Finish_Cut, Shades, Finish_Polish, Finish_Symmetry, NoStones_Flag, 
                  Image_DB, Collection, Secondary_Currency_Flag, Dimension_Length, Dimension_Width, Dimension_Depth
 from Stones_Inventory where Id=@ID  ;SELECT SCOPE_IDENTITY() "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                cmd.Transaction = sqltrans
                Dim Stock_ID As Integer = cmd.ExecuteScalar

                ' The cloned row still carries the source warehouse and quantities, so this update
                ' moves it to the target and stores only the transferred amounts, in the pending
                ' columns with approval and in the live columns without, zeroing the other pair.
                If CB_Approval_Needed.Checked = True Then

                    sql = "Update Stones_Inventory Set Warehouse=@Warehouse,Carat='0',Stones_Qty ='0',
                Carat_Pending = @CT,Stones_Qty_Pending =@Stones  
                where ID = N'" & Stock_ID & "'"

                Else

                    sql = "Update Stones_Inventory Set Warehouse=@Warehouse,Carat_Pending='0',Stones_Qty_Pending='0',
            Carat = @CT,Stones_Qty =@Stones 
            where ID = N'" & Stock_ID & "'"


                End If

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                cmd.Parameters.AddWithValue("@CT", T_CARAT_Target.Text)
                cmd.Parameters.AddWithValue("@Stones", T_Stones_Target.Text)
                cmd.Transaction = sqltrans
                cmd.ExecuteNonQuery()

                ' Same source deduction as in the merge branch, applied after the clone so the
                ' copy was taken from the original values.
                T_CARAT_Source.Text = T_CARAT_Source.Text - T_CARAT_Target.Text
                T_Stones_Source.Text = T_Stones_Source.Text - T_Stones_Target.Text

                sql = " Update Stones_Inventory set Carat = @Carat,
                    Stones_Qty = @Stones_Qty 
                    where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Carat", T_CARAT_Source.Text)
                cmd.Parameters.AddWithValue("@Stones_Qty", T_Stones_Source.Text)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID_Source)
                cmd.Transaction = sqltrans
                cmd.ExecuteNonQuery()

                Me.Stock_ID = Stock_ID

                sql = "Insert into Gems_Audit_Log (Warehouse,Modified_By,Remarks,Barcode, 
                    Ct, Stones,Entry_Date, Action,CT_Balance,Stones_Balance) values (  @Warehouse,@User,'Transfer From Warehouse',@Barcode,
               @CT,@Stones,'" & Now & "',
                'Inventory Deduct (Transfer)' ,@CT_Balance,@Stones_Balance )"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Source.Text)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@CT", "-" & T_CARAT_Target.Text)
                cmd.Parameters.AddWithValue("@Stones", "-" & T_Stones_Target.Text)
                cmd.Parameters.AddWithValue("@CT_Balance", T_CARAT_Source.Text)
                cmd.Parameters.AddWithValue("@Stones_Balance", T_Stones_Source.Text)
                cmd.Transaction = sqltrans
                cmd.ExecuteNonQuery()


                ' The new row holds only the transferred amounts, so @Stones and @CT also fill the
                ' balance columns.
                If CB_Approval_Needed.Checked = True Then
                    sql = "Insert into Gems_Audit_Log (Warehouse,Modified_By,Remarks,Barcode, 
                    CT, Stones,Entry_Date, Action,Stones_Balance,CT_Balance) values (  @Warehouse,@User,'Transfer To Warehouse',@Barcode,
               @CT,@Stones,'" & Now & "','Inventory Add (Transfer) Pending' ,
                @Stones,@CT)"
                Else

                    sql = "Insert into Gems_Audit_Log (Warehouse,Modified_By,Remarks,Barcode, 
                    CT, Stones,Entry_Date, Action,Stones_Balance,CT_Balance) values (  @Warehouse,@User,'Transfer To Warehouse',@Barcode,
               @CT,@Stones,'" & Now & "','Inventory Add (Transfer)' ,
                @Stones,@CT)"


                End If


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Target.Text)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@CT", T_CARAT_Target.Text)
                cmd.Parameters.AddWithValue("@Stones", T_Stones_Target.Text)
                cmd.Transaction = sqltrans
                cmd.ExecuteNonQuery()

            End If
            Dim App_Flag As String

            ' The approval choice is stored on the log line as "1" or "0".
            If CB_Approval_Needed.Checked = True Then
                App_Flag = "1"
            Else
                App_Flag = "0"
            End If

            ' The log line ties this item to the transfer through TO_ID; its identity becomes
            ' TL_ID for the slip.
            sql = "Insert into Transfer_Branch_Log_Gems (
Transferred_by,TO_ID,Source, Target, Barcode, Description, Entry_Date, Carat, Stones_QTY,Approval_Required
                    ) values ( @User,'" & TO_ID & "', @Source, @Target,
            @Barcode,@Description,'" & Now & "'
                    ,@CT,@Stones,'" & App_Flag & "'); SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Source", CB_Warehouse_Source.Text)
            cmd.Parameters.AddWithValue("@Target", CB_Warehouse_Target.Text)
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@CT", T_CARAT_Target.Text)
            cmd.Parameters.AddWithValue("@Stones", T_Stones_Target.Text)
            cmd.Transaction = sqltrans
            TL_ID = cmd.ExecuteScalar

            ' Commit comes only after every write, so any exception before it undoes the inventory
            ' changes, the audit rows and the log line together.
            sqltrans.Commit()
        Catch ex As Exception
            ' Handle errors and roll back the transaction if necessary
            If sqltrans IsNot Nothing Then
                sqltrans.Rollback()
            End If
            Roll_Back_Flag = "1"

            If con.State = Data.ConnectionState.Open Then
                con.Close()
            End If

            ' Display an error message or handle as appropriate
            LocalizedMsgBox("Transfer Gems between branched operations has failed. Please try again.")
        Finally
            If con.State = Data.ConnectionState.Open Then
                con.Close()
            End If
        End Try

        ' Printing runs after the commit and after the connection is closed; Print_Slip's Fill
        ' opens and closes the connection on its own.
        If CB_Print.Checked = True And Roll_Back_Flag = "0" Then
            Print_Slip()
        End If

        ' The inputs are cleared after success and after failure alike, so every new line starts
        ' with a fresh search.
        T_Description.Clear()

        T_Barcode.Clear()
        T_Barcode.Focus()
        T_CARAT_Source.Clear()
        T_CARAT_Target.Clear()
        T_Stones_Target.Clear()
        T_Stones_Source.Clear()

        ' The grid is reloaded only when the transaction committed.
        If Roll_Back_Flag = "0" Then
            Load_Grid()
        End If
    End Sub
    ''' <summary>
    ''' Loads the single log line TL_ID into DataSet3, binds it to the report file in
    ''' Frm_Main.Crystal_Report and sends it to Frm_Main.Printer_Orders_1; errors from the report
    ''' are swallowed, but a failing Fill is outside the Try and reaches the caller.
    ''' </summary>
    Public Sub Print_Slip()

        Dim da As New SqlDataAdapter
        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con

        da.SelectCommand.CommandText = "select * from 
                        Transfer_Branch_Log_Gems where ID ='" & TL_ID & "' "

        Dim ds As New DataSet3
        da.Fill(ds, "Transfer_Branch_Log_Gems")

        Try

            Using report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
                report.Load(Frm_Main.Crystal_Report & "CR_Transfer_To_Branch_Gems.rpt")
                report.SetDataSource(ds)
                report.Refresh()

                Dim printerSettings As New Drawing.Printing.PrinterSettings()
                Dim pageSettings As New Drawing.Printing.PageSettings()

                printerSettings.PrinterName = Frm_Main.Printer_Orders_1

                report.PrintToPrinter(printerSettings, pageSettings, False)

                ' Close the report document
                If report IsNot Nothing Then
                    report.Dispose()
                    report.Close()
                End If
            End Using

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Shows the lines of the current transfer, newest first, by filtering the log on TO_ID.
    ''' </summary>
    Public Sub Load_Grid()
        sql = " Select Source, Target, Barcode, Description,  Carat, Stones_Qty from Transfer_Branch_Log_Gems
                Where TO_ID='" & TO_ID & "' order by id Desc
                "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim getproduct As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(getproduct)
        con.Close()
        DG.DataSource = getproduct

    End Sub

    ''' <summary>
    ''' Applies language and layout, creates the connection from the first appSettings entry, binds
    ''' the source list to the user's warehouses and fills the target list with every non-deleted
    ''' warehouse.
    ''' </summary>
    Private Sub Frm_Operations_Transfer_Gems_Between_Branches_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection

        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Counter = Frm_Main.Counter

        Entry_Date = Now


        CB_Warehouse_Source.Items.Clear()
        CB_Warehouse_Target.Items.Clear()
        CB_Warehouse_Source.Items.Clear()
        ' The source list is bound to the user's warehouse table with "Warehouse" as the display
        ' column, and the default warehouse is preselected here and again after the approval
        ' setup.
        CB_Warehouse_Source.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_Source.DisplayMember = Frm_Main.ds_User_Warehouses.Columns.Item("Warehouse").ToString
        CB_Warehouse_Source.Text = Frm_Main.Default_Warehouse.ToString
        CB_Warehouse_Target.Items.Clear()

        'Fill Data
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()


        ' The hidden grid DG_DROP only serves as a source for copying warehouse names into the
        ' target list.
        DG_DROP.DataSource = dt

        Try

            Dim i As Integer = 0


            ' Names are copied from row 0 until i equals Rows.Count - 1, so the grid's final row
            ' is not added; any exception ends the copy and the empty Catch ignores it.
            Do
                CB_Warehouse_Target.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
        ' Auto approval checks the approval box by default; when Gen_Adjustment_Flag is "OFF" the
        ' user also cannot uncheck it.
        If Frm_Main.Inventory_Transfer_Auto_Approval.Trim = "1" Then
            CB_Approval_Needed.Checked = True
            If Frm_Main.Gen_Adjustment_Flag = "OFF" Then
                CB_Approval_Needed.Enabled = False
            End If
        Else
            CB_Approval_Needed.Checked = False
        End If

        CB_Warehouse_Source.Text = Frm_Main.Default_Warehouse.ToString

        ' The source warehouse can be changed only when the user may update warehouses or dynamic
        ' warehouses are on.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse_Source.Enabled = False
        Else
            CB_Warehouse_Source.Enabled = True
        End If


        ' Turning off column sorting keeps the newest-first order that Load_Grid returns.
        For Each column As DataGridViewColumn In DG.Columns
            column.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        T_Barcode.Focus()
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Character code 39, the single quote, is discarded so it never reaches the barcode text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If



        ' Keys.Enter is 13, the carriage return code, so pressing Enter in the barcode box runs
        ' the search.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub


    Private Sub T_Stones_Target_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Stones_Target.KeyPress

    End Sub
End Class
