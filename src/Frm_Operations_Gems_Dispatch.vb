' Moves gem stock between a warehouse's Stones_Inventory rows and either a plain dispatch or a
' manufacturer employee's gold account. Pressing Enter in the barcode box runs Search_Item, which
' caches the stock row in form fields. Every move path reads those fields and then clears them, so
' each move needs a fresh search. Send_Item lowers and Return_Item raises the row's carats and
' stones and append a Gems_Audit_Log row, either committing each statement alone or inside a
' caller's transaction. The employee buttons open one transaction and run the stock move, then
' Trigger_Changes adjusts the employee's gold balance and statement. A Production_Transactions row
' follows, and everything is committed or rolled back together.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Gems_Dispatch
    Dim sql As String
    ''' <summary>
    ''' One connection is shared by every method. The stand-alone paths open and close it around
    ''' each statement, while the employee paths keep it open from BeginTransaction until commit or
    ''' rollback, which is why Send_Item and Return_Item only open or close it when no transaction
    ''' is passed.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' OldCarat and StonesQty hold the searched row's carat and stone count as text. An empty
    ''' string in either means no barcode is loaded, and all four move paths refuse to run then;
    ''' each move resets both to "".
    ''' </summary>
    Dim OldCarat As String
    Dim StonesQty As String
    ''' <summary>
    ''' Set by Trigger_Changes to the moved carats divided by five, and written as In or Out of the
    ''' production row, so it is only meaningful after Trigger_Changes has run in the same click.
    ''' </summary>
    Dim Converted_Amount As String
    ''' <summary>
    ''' What Send_Item / Return_Item moved (stones, carats, barcode typed), kept for the employee
    ''' paths' production row: they clear those boxes, and Trigger_Changes the carat, before it.
    ''' </summary>
    Dim Moved_Qty As String
    Dim Moved_Carat As String
    Dim Moved_Reference As String
    ''' <summary>
    ''' Barcode as stored in the row Search_Item found; the stock update matches on this value,
    ''' while audit rows record whatever T_BARCODE holds at that moment.
    ''' </summary>
    Dim Barcode As String
    ''' <summary>
    ''' "1" marks a certified single stone: the carat entry becomes optional and the whole stone
    ''' moves at once.
    ''' </summary>
    Dim CertificateFlag As String
    ''' <summary>
    ''' Used as the restored carat weight when a certified stone is returned.
    ''' </summary>
    Dim Stone_Size As String
    ''' <summary>
    ''' "1" switches off the stone-count limit when sending.
    ''' </summary>
    Dim NoStones_Flag As String
    ''' <summary>
    ''' The stock row's description, written into the production row; the audit rows use T_NAME
    ''' instead.
    ''' </summary>
    Dim Description As String
    Private Sub Frm_Operations_Gems_Dispatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string comes from the application setting "Connectionstring"; the
        ' connection is only opened by the methods below.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get("Connectionstring")
        'Warehouse Configuration

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse box is locked only when general warehouse updating is "OFF" and dynamic
        ' warehouse is not 1. Every stock query filters on CB_Warehouse.Text, so this choice
        ' decides which stock row is read and changed.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Set again after binding, because assigning a DataSource moves the selection to the first
        ' row and would replace the default warehouse set above.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        CB_Employee.Items.Clear()
        ' Employees are Suppliers rows that are not deleted and have Manufacturer = 1, sorted by
        ' name; ID becomes the ValueMember that Trigger_Changes later reads as S_ID.
        sql = " select ID,Name  FROM Suppliers
        where delete_flag='0' 
            and Manufacturer='1' 
             order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        CB_Employee.DataSource = dt
        CB_Employee.DisplayMember = dt.Columns("Name").ToString
        CB_Employee.ValueMember = dt.Columns("ID").ToString
        ' Nothing is preselected, so the employee buttons reject the click until a name is chosen.
        CB_Employee.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Puts stones back into stock: validates, computes the new balances, updates the
    ''' Stones_Inventory row, appends an audit row, records the moved amounts and clears the inputs.
    ''' A failed check shows a message and exits with nothing written and no result returned.
    ''' </summary>
    Sub Return_Item(Optional transaction As SqlTransaction = Nothing)
        If OldCarat = "" Or StonesQty = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode Not Selected!")
            Exit Sub
        End If
        If T_BARCODE.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Barcode is Mandatory")
            Exit Sub
        End If
        If T_Modified_Carat_Weight.Text = "" And CertificateFlag <> "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Weight in Carats  is Mandatory")
            Exit Sub
        End If
        ' An empty quantity box counts as one stone.
        If T_Qty.Text = "" Then
            T_Qty.Text = "1"
        End If

        Dim CT_Balance As String
        Dim Stones_Balance As String

        ' For a certified stone the stock becomes exactly one stone of Stone_Size carats, whatever
        ' it held before. The carat box is overwritten so the audit row and Trigger_Changes use
        ' that weight.
        If CertificateFlag = "1" Then
            T_Qty.Text = "1"
            Stones_Balance = "1"
            T_Modified_Carat_Weight.Text = Stone_Size
            CT_Balance = Stone_Size
        Else
            ' Example: OldCarat "4.2" plus an entry of 1.3 gives CT_Balance "5.5"; StonesQty "10"
            ' plus 2 gives "12". The Double results turn back into text when assigned to the
            ' String variables.
            CT_Balance = CDbl(OldCarat) + CDbl(T_Modified_Carat_Weight.Text)
            Stones_Balance = CDbl(StonesQty) + CDbl(T_Qty.Text)
        End If

        ' Only the row matching both the cached barcode and the selected warehouse changes; if
        ' none matches, zero rows are updated and no error is raised.
        sql = "Update Stones_Inventory set Carat=@Carat,
            Stones_Qty=@Stones_Qty  where barcode =@Barcode and warehouse=@Warehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = CT_Balance
        cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = Stones_Balance
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        ' With no transaction given, the stock update is saved on its own before the audit insert.
        ' The employee buttons pass their transaction, so both join the ledger step's commit.
        If transaction Is Nothing Then con.Open()
        cmd.Transaction = transaction
        cmd.ExecuteNonQuery()
        If transaction Is Nothing Then con.Close()
        ' CT and Stones hold the amounts moved, while CT_Balance and Stones_Balance hold the new
        ' totals written to stock above.
        sql = " Insert into Gems_Audit_Log (Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
        If transaction Is Nothing Then con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Now().ToString
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_BARCODE.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_NAME.Text
        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Gems Return by Dispatch"
        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Modified_Carat_Weight.Text
        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Qty.Text
        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
        cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_NOTES.Text
        cmd.Transaction = transaction
        cmd.ExecuteNonQuery()
        If transaction Is Nothing Then con.Close()
        Moved_Qty = T_Qty.Text
        Moved_Carat = T_Modified_Carat_Weight.Text
        Moved_Reference = T_BARCODE.Text
        ' Clearing the cached balances means the next move must follow a new barcode search and
        ' never reuses balances read before this update.
        T_BARCODE.Clear()
        T_Qty.Clear()
        T_BARCODE.Focus()
        L_old_carat.Text = ""
        L_old_stones_qty.Text = ""
        OldCarat = ""
        StonesQty = ""

    End Sub

    ''' <summary>
    ''' Takes stones out of stock. It follows the same steps as Return_Item, but subtracts the
    ''' amounts and first checks that they are available.
    ''' </summary>
    Sub Send_Item(Optional transaction As SqlTransaction = Nothing)
        If OldCarat = "" Or StonesQty = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode Not Selected!")
            Exit Sub
        End If
        If T_BARCODE.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Barcode is Mandatory")
            Exit Sub
        End If
        If T_Modified_Carat_Weight.Text = "" And CertificateFlag <> "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Weight in Carats  is Mandatory")
            Exit Sub
        End If
        If T_Qty.Text = "" Then
            T_Qty.Text = "1"
        End If

        ' StonesQty is text and is converted to a number for the comparison. Example: a quantity
        ' of 3 against StonesQty "2" is refused. With NoStones_Flag "1" the check is skipped and
        ' the stone balance can go below zero.
        If CDbl(T_Qty.Text()) > StonesQty And NoStones_Flag <> "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty doesn't exist it stock")
            Exit Sub
        End If

        If CertificateFlag <> "1" Then
            ' A carat entry equal to the stock is allowed and leaves zero; for example, 3.0
            ' against OldCarat "3.0" passes and CT_Balance becomes "0".
            If CDbl(T_Modified_Carat_Weight.Text) > OldCarat Then
                Cls_Other_Functions.LocalizedMsgBox("Modified Carat is greater than available")
                Exit Sub
            End If
        End If


        Dim CT_Balance As String
        Dim Stones_Balance As String

        ' A certified stone leaves whole: both balances become zero, and the carat box is set to
        ' the full OldCarat so the audit CT and the gold conversion use the whole weight.
        If CertificateFlag = "1" Then
            T_Qty.Text = "1"
            Stones_Balance = 0
            T_Modified_Carat_Weight.Text = OldCarat
            CT_Balance = 0
        Else
            ' Example: OldCarat "4.2" minus an entry of 1.2 gives CT_Balance "3"; StonesQty "10"
            ' minus 2 gives "8".
            CT_Balance = OldCarat - T_Modified_Carat_Weight.Text
            Stones_Balance = StonesQty - T_Qty.Text
        End If

        sql = "Update Stones_Inventory set Carat=@Carat,
            Stones_Qty=@Stones_Qty  where barcode =@Barcode
            and warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = CT_Balance
        cmd.Parameters.Add("@Stones_Qty", SqlDbType.NVarChar).Value = Stones_Balance
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        If transaction Is Nothing Then con.Open()
        cmd.Transaction = transaction
        cmd.ExecuteNonQuery()
        If transaction Is Nothing Then con.Close()
        sql = " Insert into Gems_Audit_Log (Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
        If transaction Is Nothing Then con.Open()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Now().ToString
        cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_BARCODE.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_NAME.Text
        cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Send Gems by Dispatch"
        cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = T_Modified_Carat_Weight.Text
        cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = T_Qty.Text
        cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CT_Balance
        cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Balance
        cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
        cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_NOTES.Text
        cmd.Transaction = transaction
        cmd.ExecuteNonQuery()
        If transaction Is Nothing Then con.Close()
        Moved_Qty = T_Qty.Text
        Moved_Carat = T_Modified_Carat_Weight.Text
        Moved_Reference = T_BARCODE.Text
        T_BARCODE.Clear()
        T_Qty.Clear()
        T_BARCODE.Focus()
        L_old_carat.Text = ""
        L_old_stones_qty.Text = ""
        OldCarat = ""
        StonesQty = ""
    End Sub
    ''' <summary>
    ''' Finds the non-deleted stock row for the typed barcode in the selected warehouse and caches
    ''' its fields from the first row. It also turns the two plain dispatch buttons on when a row is
    ''' found and off when none is.
    ''' </summary>
    Sub Search_Item()
        sql = " Select ID,Barcode, Carat, Cut as [Shape], Clarity, Color,FL, Category,
            Description, Stone_Size, Stones_Qty, NoStones_Flag,
            Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
         Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, Selling_Price_Carat, Discount_Selling, 
        Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type, Certificate_Number,
            Cachette_Number,S_ID,Warehouse,CT_ID,Collection,
            Secondary_Currency_Flag,Dimension_Length, Dimension_Width,
        Dimension_Depth,Stone_Type,Sell_Stone_Per_Piece,Unit,Remarks,Parcel,
            TD_Percentage, Table_Percentage, Laser
           from Stones_Inventory  where delete_Flag='0' 
            and Barcode=@Barcode  
            and warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_BARCODE.Text
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' The cached fields are only assigned when a row is found; a miss leaves them as they
        ' were.
        If dt.Rows.Count > 0 Then
            OldCarat = dt.Rows(0)("Carat").ToString
            StonesQty = dt.Rows(0)("Stones_Qty").ToString
            Barcode = dt.Rows(0)("Barcode").ToString
            ' Flags are trimmed so surrounding spaces cannot stop the comparisons with "1" from
            ' matching.
            CertificateFlag = dt.Rows(0)("Certificate_Flag").ToString.Trim
            Stone_Size = dt.Rows(0)("Stone_Size").ToString.Trim
            NoStones_Flag = dt.Rows(0)("NoStones_Flag").ToString.Trim
            Description = dt.Rows(0)("Description").ToString.Trim
            L_old_stones_qty.Text = "Old Stones Qty: " + StonesQty.ToString
            L_old_carat.Text = "Old Carat: " + OldCarat.ToString
            B_Add_QTY.Enabled = True
            B_Deduct_Qty.Enabled = True
        Else
            Cls_Other_Functions.LocalizedMsgBox("Item does not exist in Stock!")
            B_Add_QTY.Enabled = False
            B_Deduct_Qty.Enabled = False
        End If
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub CB_Employee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Employee.SelectedIndexChanged

    End Sub

    Private Sub T_BARCODE_TextChanged(sender As Object, e As EventArgs) Handles T_BARCODE.TextChanged

    End Sub

    ''' <summary>
    ''' S_ID is the chosen employee's ID, set in Trigger_Changes and reused by the production
    ''' insert.
    ''' </summary>
    Dim S_ID As String
    ''' <summary>
    ''' Supplier_Change picks the branch of Trigger_Changes: "Add" raises the gold balance and
    ''' "Deduct" lowers it. Any other value lets it succeed without touching the ledger.
    ''' </summary>
    Dim Supplier_Change As String
    Dim Stock_Change As String
    ''' <summary>
    ''' The employee's dollar balance as read in Trigger_Changes; it is written back unchanged.
    ''' </summary>
    Dim Balance_Before As String
    ''' <summary>
    ''' Takes stones back from an employee: validate, open the transaction, add the stock with
    ''' Return_Item, lower the gold balance, insert a production row, and commit. The timestamp is
    ''' taken once at the start and reused for the production row.
    ''' </summary>
    Private Sub B_RETURN_FROM_EMPLOYEE_Click(sender As Object, e As EventArgs) Handles B_RETURN_FROM_EMPLOYEE.Click
        Dim entry_date As Date = Now()
        If CB_Employee.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Employee is Mandatory!")
            Exit Sub
        End If
        If OldCarat = "" Or StonesQty = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode Not Selected!")
            Exit Sub
        End If
        If T_BARCODE.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Barcode is Mandatory")
            Exit Sub
        End If
        If T_Modified_Carat_Weight.Text = "" And CertificateFlag <> "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Weight in Carats  is Mandatory")
            Exit Sub
        End If
        If T_Qty.Text = "" Then
            T_Qty.Text = "1"
        End If

        ' The employee name becomes the audit Description through T_NAME.
        T_NAME.Text = CB_Employee.Text
        ' Return_Item repeats the checks above and returns no result. The handler's checks must
        ' stay at least as strict, or the ledger part would run after a skipped stock update.
        ' Return_Item saves stock and the audit row on the transaction opened here, so a later
        ' rollback undoes them with the supplier changes.
        Dim transaction As SqlTransaction = Nothing
        con.Open()
        transaction = con.BeginTransaction()
        Return_Item(transaction)
        ' Stones coming back lower the employee's gold balance.
        Supplier_Change = "Deduct"
        Stock_Change = "Add"
        Dim commitSuccess As Boolean = Trigger_Changes(transaction)
        ' On failure the stock, audit and supplier changes made on this transaction are undone,
        ' and the connection is closed before leaving.
        If Not commitSuccess Then
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Exit Sub
        End If

        If T_Qty.Text = "" Then
            T_Qty.Text = "0"
        End If

        Try
            ' A return records the converted amount in Out with In '0'. Qty, Carat and Reference
            ' come from the Moved_* fields because the boxes are already empty, and Description is
            ' the stock row's description.
            sql = " Insert Into Production_Transactions (Operation_Day,Transaction_Type,S_ID,Entry_date,Description,[In],Out,Delete_Flag,
Qty,Carat,Reference_Number,Notes,Barcode,Stock_Type,Modified_By) 
            values 
         (@Operation_Day,'GEMS',@S_ID,@Entry_date,@Description,'0',@Out,'0',@Qty,@Carat
         ,@Reference_Number,@Notes,@Barcode,'Gems',@Modified_By)
          "
            cmd = New SqlCommand(sql, con)
            ' A missing operation day is stored as an empty string.
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = If(Frm_Main.Operation_Day, "")
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(entry_date)
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
            cmd.Parameters.Add("@Out", SqlDbType.NVarChar).Value = Converted_Amount
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = Moved_Qty
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Moved_Carat
            cmd.Parameters.Add("@Reference_Number", SqlDbType.NVarChar).Value = Moved_Reference
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_NOTES.Text
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' One commit covers the stock, the audit row, the supplier balance, the statement row
            ' and this production row.
            transaction.Commit()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        ' Inputs and cached balances are reset after both commit and rollback, so after a failure
        ' the user must search the barcode again and repeat the move.
        T_BARCODE.Clear()
        T_Modified_Carat_Weight.Clear()
        T_Qty.Clear()
        T_BARCODE.Focus()
        L_old_carat.Text = ""
        L_old_stones_qty.Text = ""
        OldCarat = ""
        StonesQty = ""

    End Sub

    ''' <summary>
    ''' Sends stones to an employee: the same sequence as the return button, with stock lowered by
    ''' Send_Item and the gold balance raised.
    ''' </summary>
    Private Sub B_SEND_TO_EMPLOYEE_Click(sender As Object, e As EventArgs) Handles B_SEND_TO_EMPLOYEE.Click
        Dim entry_date As Date = Now()
        If CB_Employee.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Employee is Mandatory!")
            Exit Sub
        End If
        If OldCarat = "" Or StonesQty = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode Not Selected!")
            Exit Sub
        End If
        If T_BARCODE.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Barcode is Mandatory")
            Exit Sub
        End If
        If T_Modified_Carat_Weight.Text = "" And CertificateFlag <> "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Modified Weight in Carats  is Mandatory")
            Exit Sub
        End If
        T_NAME.Text = CB_Employee.Text

        If T_Qty.Text = "" Then
            T_Qty.Text = "1"
        End If

        ' These limits match Send_Item's own checks and are applied before the transaction opens,
        ' so Send_Item does not stop silently inside it while the ledger step still runs.
        If CDbl(T_Qty.Text()) > StonesQty And NoStones_Flag <> "1" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty doesn't exist it stock")
            Exit Sub
        End If

        If CertificateFlag <> "1" Then
            If CDbl(T_Modified_Carat_Weight.Text) > OldCarat Then
                Cls_Other_Functions.LocalizedMsgBox("Modified Carat is greater than available")
                Exit Sub
            End If
        End If


        ' As in the return path, Send_Item writes stock and the audit log on the transaction
        ' opened here, and the gold side runs in the same transaction.
        Dim transaction As SqlTransaction = Nothing
        con.Open()
        transaction = con.BeginTransaction()
        Send_Item(transaction)
        ' Stones going out to an employee raise the employee's gold balance.
        Supplier_Change = "Add"
        Stock_Change = "Deduct"
        Dim commitSuccess As Boolean = Trigger_Changes(transaction)
        If Not commitSuccess Then
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Exit Sub
        End If

        If T_Qty.Text = "" Then
            T_Qty.Text = "0"
        End If
        Try
            ' A send records the converted amount in In with Out '0'.
            sql = " Insert Into Production_Transactions (Operation_Day,Transaction_Type,S_ID,Entry_date,Description,[In],Out,Delete_Flag,
Qty,Carat,Reference_Number,Notes,Barcode,Stock_Type,Modified_By) 
            values 
         (@Operation_Day,'GEMS',@S_ID,@Entry_date,@Description,@In,'0','0',@Qty,@Carat
         ,@Reference_Number,@Notes,@Barcode,'Gems',@Modified_By)
          "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = If(Frm_Main.Operation_Day, "")
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(entry_date)
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
            cmd.Parameters.Add("@In", SqlDbType.NVarChar).Value = Converted_Amount
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = Moved_Qty
            cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = Moved_Carat
            cmd.Parameters.Add("@Reference_Number", SqlDbType.NVarChar).Value = Moved_Reference
            cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_NOTES.Text
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error and transaction not completed. Need to repeat again!")
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        ' The carat box needs no clearing here, because Trigger_Changes emptied it after reading
        ' the weight.
        T_BARCODE.Clear()
        T_Qty.Clear()
        T_BARCODE.Focus()
        L_old_carat.Text = ""
        L_old_stones_qty.Text = ""
        OldCarat = ""
        StonesQty = ""


    End Sub

    ''' <summary>
    ''' Text timestamp for the statement rows written by Trigger_Changes; the handlers use their own
    ''' local Date instead.
    ''' </summary>
    Dim entry_date As String

    'Tirgger Changes in Employee
    Public Function Trigger_Changes(ByVal transaction As SqlTransaction) As Boolean
        ' Adjusts the chosen employee's gold balance inside the caller's transaction and writes a
        ' matching Supplier_Statement row. It returns False after showing the error, and leaves
        ' rollback and closing to the caller. It must run after Send_Item or Return_Item, which
        ' leave the moved carat weight in T_Modified_Carat_Weight.
        Dim commitSuccess As Boolean = False ' Initialize the success flag

        Try
            ' SelectedItem is the bound row view, so its ID column names the employee; with no
            ' selection this throws and the function returns False.
            S_ID = CB_Employee.SelectedItem("ID")
            If Supplier_Change = "Add" Then
                ' Update Account_Balance_Gold (carats / 5 then add)
                sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                ' A command on a connection with an open transaction must carry that transaction
                ' or SqlClient refuses to run it, so every command here is enlisted.
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)

                Dim Amount_Grams_Balance As String
                entry_date = Now()
                ' If no supplier row is found, Rows(0) throws, the catch returns False, and the
                ' caller rolls back.
                Balance_Before = dt.Rows(0)("Account_Balance")
                Dim Amount_Gold_Balance As String
                Dim Account_Balance_Gold As String

                Account_Balance_Gold = dt.Rows(0)("Account_Balance_Gold")
                ' The box text is converted to a number for the division. Example: 2.5 carats
                ' gives Converted_Amount "0.5", and a gold balance of "10" becomes "10.5". An
                ' empty box throws and ends in False.
                Converted_Amount = T_Modified_Carat_Weight.Text / 5

                ' The dollar balance is carried over unchanged, so the statement shows the same
                ' dollar value before and after.
                Amount_Grams_Balance = Balance_Before 'Dollar
                Amount_Gold_Balance = CDbl(Account_Balance_Gold) + CDbl(Converted_Amount)
                Amount_Gold_Balance = CDbl(Account_Balance_Gold) + CDbl(Converted_Amount)


                ' A balance whose text is in scientific notation, such as a tiny residue like
                ' 1E-16 from Double arithmetic, is stored as "0".
                If Amount_Gold_Balance.Contains("E") Then
                    Amount_Gold_Balance = "0"
                End If
                If Amount_Grams_Balance.Contains("E") Then
                    Amount_Grams_Balance = "0"
                End If
                'in cases where value is scientiffic 
                sql = "Update Suppliers set  account_balance =@Account_Balance,
                    account_balance_Gold =@Account_Balance_Gold  where id= @ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Amount_Grams_Balance
                cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Amount_Gold_Balance
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'Insert to Suppler Statement
                sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_date,'0','0',@Balance_Before_Dollar,
         @Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,
         'GEMS SEND TO EMPLOYEE ' ,@S_ID,'','3')"
                ' Cleared after the conversion; the moved weight survives in Moved_Carat and
                ' Converted_Amount for the production row.
                T_Modified_Carat_Weight.Clear()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_NOTES.Text
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = entry_date
                cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Balance_Before
                cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Amount_Grams_Balance
                ' A send is recorded as a grams debit of the converted amount, with both dollar
                ' movement columns set to '0'.
                cmd.Parameters.Add("@Debit_Grams", SqlDbType.NVarChar).Value = Converted_Amount
                cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Account_Balance_Gold
                cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Amount_Gold_Balance
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            ElseIf Supplier_Change = "Deduct" Then
                ' The deduct branch mirrors the add branch but subtracts the converted amount and
                ' records it as a grams credit.
                sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable

                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                entry_date = Now()
                Balance_Before = dt.Rows(0)("Account_Balance")
                Dim Amount_Gold_Balance As String
                Dim Amount_Grams_Balance As String
                Dim Account_Balance_Gold As String
                Account_Balance_Gold = dt.Rows(0)("Account_Balance_Gold")
                Converted_Amount = T_Modified_Carat_Weight.Text / 5
                Amount_Grams_Balance = Balance_Before 'Dollar
                ' Example: a gold balance of "10" minus Converted_Amount "0.5" gives "9.5"; the
                ' text operands are converted to numbers for the subtraction.
                Amount_Gold_Balance = Account_Balance_Gold - Converted_Amount

                If Amount_Gold_Balance.Contains("E") Then
                    Amount_Gold_Balance = "0"
                End If
                If Amount_Grams_Balance.Contains("E") Then
                    Amount_Grams_Balance = "0"
                End If
                'in cases where value is scientiffic 
                sql = "Update Suppliers set  account_balance =@Account_Balance, account_balance_Gold =@Account_Balance_Gold  where id= @ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Amount_Grams_Balance
                cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = Amount_Gold_Balance
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'Insert to Suppler Statement
                sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_date,'0','0',@Balance_Before_Dollar,
         @Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,
         'GEMS RETURN FROM EMPLOYEE' ,@S_ID,'','3')"
                T_Modified_Carat_Weight.Clear()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_NOTES.Text
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = entry_date
                cmd.Parameters.Add("@Balance_Before_Dollar", SqlDbType.NVarChar).Value = Balance_Before
                cmd.Parameters.Add("@Balance_After_Dollar", SqlDbType.NVarChar).Value = Amount_Grams_Balance
                cmd.Parameters.Add("@Credit_Grams", SqlDbType.NVarChar).Value = Converted_Amount
                cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Account_Balance_Gold
                cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Amount_Gold_Balance
                cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            ' Also reached when Supplier_Change matches neither branch.
            commitSuccess = True ' Set success flag if everything is successful
        Catch ex As Exception
            ' The error text is shown here, and the caller then shows its own retry message, so
            ' the user sees two messages for one failure.
            Cls_Other_Functions.LocalizedMsgBox("An error occurred: " + ex.Message)
            commitSuccess = False
        Finally
            ' connection closing is responsibility of the sub and not function 
        End Try

        Return commitSuccess ' Return the success flag
    End Function

    ''' <summary>
    ''' Plain dispatch without an employee: Send_Item runs with no transaction, so its stock update
    ''' and audit insert each commit on their own. Name and Notes are required because they become
    ''' the audit Description and Remarks.
    ''' </summary>
    Private Sub B_Add_QTY_Click(sender As Object, e As EventArgs) Handles B_Add_QTY.Click
        If T_NAME.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Name is mandatory!")
            Exit Sub
        End If
        If T_NOTES.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Notes Field is mandatory!")
            Exit Sub
        End If

        Send_Item()

    End Sub

    ''' <summary>
    ''' Plain return without an employee. The carat box is cleared afterwards because Return_Item
    ''' leaves it filled.
    ''' </summary>
    Private Sub B_Deduct_Qty_Click(sender As Object, e As EventArgs) Handles B_Deduct_Qty.Click
        If T_NAME.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Name is mandatory!")
            Exit Sub
        End If
        If T_NOTES.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Notes Field is mandatory!")
            Exit Sub
        End If
        Return_Item()
        T_Modified_Carat_Weight.Clear()
    End Sub

    Private Sub T_BARCODE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_BARCODE.KeyPress
        ' Character code 39 is the apostrophe, which is swallowed so it never reaches the barcode
        ' box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Keys.Enter equals 13, the carriage-return code the Enter key produces in KeyPress, so
        ' pressing Enter runs the search.
        If Asc(e.KeyChar) = Keys.Enter Then
            Search_Item()
        End If

    End Sub
End Class
