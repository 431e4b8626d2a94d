' Records a detailed gold purchase from a supplier, one item line at a time. Load reserves a
' Supplier_Purchases row under a new E_ID and opens the supplier lookup. Each added item goes into
' Supplier_Purchase_Details, tagged with the session's Entry_Date timestamp and a WS_ID of '0';
' Load_Details reloads the grid and the running totals by that timestamp. Saving inserts a
' Supplier_Purchase_Main row, links the items to its ID, posts a statement line, raises the
' supplier's balances, fills the reserved row and opens the print form. All queries share the one
' connection con, opened and closed around each command.
Imports Seagull.BarTender.Print

Public Class Frm_Operations_Purchase_From_Supplier_Detailed

    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter

    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' C_ID holds the supplier ID used by every insert and by the balance lookup; while it is
    ''' empty, both adding an item and saving are refused.
    ''' </summary>
    Public C_ID, C_ID_BC, GP_ID_BC, GPD_ID As String
    Public Receiver As String
    Public Balance_Before As String ' Client Balance_Before in Dollar 
    ''' <summary>
    ''' Set to Now in Load and kept as a string, this timestamp is the key that groups this
    ''' session's detail rows and finds the main row after saving, so it must not change while the
    ''' form is open.
    ''' </summary>
    Public Entry_Date As String

    Dim Balance_Before_Gold As String
    Dim Balance_after_Gold As String

    Dim WS_ID As String

    ''' <summary>
    ''' Set to 1 only when Supplier_Purchases is empty, so the reserved E_ID stays 1 instead of
    ''' being incremented.
    ''' </summary>
    Dim Prim_Inv As Integer

    Dim Buying_Price_Per_Gram_Real As String

    Dim Safe_Gold_Balance_995 As String
    Dim Safe_Gold_Balance_22K As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String
    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String
    Dim Safe_Gold_Balance_After_24K As String
    Dim Safe_Gold_Balance_After_22K As String
    Dim Safe_Gold_Balance_After_995 As String
    Dim GP_995 As String
    Dim GP_22K As String
    Dim GP_24K As String
    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String
    Dim Balance_After As String ' Client Balance_after in Dollar 
    Dim Safe_Gold As String
    Dim Cashier_Balance_USD As String

    Dim Safe_Usd_Balance As String

    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    ''' <summary>
    ''' Stays 0 until the save completes; 1 makes FormClosing skip both the close prompt and the
    ''' soft-deletion of the added items.
    ''' </summary>
    Dim Save_Flag As Integer

    ''' <summary>
    ''' Stock type, weight and labor changes all rerun Check_Weight, so the derived fields always
    ''' follow the current inputs.
    ''' </summary>
    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged
        Check_Weight()
    End Sub

    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Check_Weight()
    End Sub
    ''' <summary>
    ''' Converts the typed weight into grams of 995 fine gold for the chosen stock type and computes
    ''' the line labor. Non-numeric input makes the implicit text conversions throw, which the Catch
    ''' turns into cleared fields.
    ''' </summary>
    Sub Check_Weight()
        Try
            If T_Weight.Text <> "" Then
                If CB_Stock_Type.Text = "18K" Then
                    ' Karat purity is scaled to 995. For example, 10 g of 18K gives 10 * 18/24 *
                    ' 1000/995 = 7.5377, shown as 7.54.
                    T_Weight_995.Text = Math.Round(T_Weight.Text * (18 / 24 * 1000 / 995), 2)

                ElseIf CB_Stock_Type.Text = "9K" Then
                    T_Weight_995.Text = Math.Round(T_Weight.Text * (9 / 24 * 1000 / 995), 2)

                ElseIf CB_Stock_Type.Text = "14K" Then
                    ' 14K uses 585 parts per thousand directly: 10 g gives 10 * 585/995 = 5.879,
                    ' shown as 5.88.
                    T_Weight_995.Text = Math.Round(T_Weight.Text * (585 / 995), 2)

                ElseIf CB_Stock_Type.Text = "21K" Then
                    T_Weight_995.Text = Math.Round(T_Weight.Text * (21 / 24 * 1000 / 995), 2)

                ElseIf CB_Stock_Type.Text = "22K" Then
                    ' 22K uses 916 per thousand. 24K uses 999.9, so it yields slightly more than
                    ' its weight: 10 g gives 10.05.
                    T_Weight_995.Text = Math.Round(T_Weight.Text * (916 / 995), 2)

                ElseIf CB_Stock_Type.Text = "24K" Then
                    T_Weight_995.Text = Math.Round(T_Weight.Text * (999.9 / 995), 2)

                ElseIf CB_Stock_Type.Text = "Other" Or CB_Stock_Type.Text = "Silver" Then
                    ' Other and Silver add no fine gold, so they count zero toward the operation's
                    ' gold total.
                    T_Weight_995.Text = "0"

                Else
                    ' This covers 8K, 10K, 16K, 17K and any typed "nK". If the text does not
                    ' parse, CInt throws and the Catch clears the derived values.
                    Dim Kr As String = CB_Stock_Type.Text.Replace("K", "")
                    ' For example, 10K with 10 g gives 10 * 10 / 24 * 1000 / 995 = 4.1876, shown
                    ' as 4.19.
                    T_Weight_995.Text = Math.Round((T_Weight.Text * CInt(Kr) / 24 * 1000 / 995), 2)

                End If
            End If
            ' Labor is charged on the raw weight, not the 995 weight: 10 g at 5 per gram gives 50.
            If T_Weight.Text <> "" And T_Labor.Text <> "" Then
                T_Total_Labor.Text = Math.Round((T_Weight.Text * T_Labor.Text), 2)
            End If
        Catch ex As Exception
            ' With both fields cleared, B_Add refuses the line as missing weight or price.
            T_Weight_995.Clear()
            T_Total_Labor.Clear()
        End Try


    End Sub
    Private Sub T_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_Labor.TextChanged
        Check_Weight()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' RowCount is treated as one more than the number of items, here and in FormClosing, so a
        ' count of 1 or less means nothing was added.
        If C_ID = "" Or DG_Details.RowCount <= 1 Then
            LocalizedMsgBox("Supplier and at least one item are mandatory", vbInformation, "")
            Exit Sub
        End If
        If LocalizedMsgBox("Are you sure you want to save ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm !") = vbYes Then
            ' There is no Catch and no transaction. Each statement commits on its own, so an
            ' exception stops the remaining steps, leaves earlier writes in place, and still
            ' reaches the caller after con is closed.
            Try

            sql = "Insert into Supplier_Purchase_Main (Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Entry_Date,Value_Date,S_ID,Total_Labor,Total_Weight,Delete_Flag,Modified_By) Values ( " _
                 & "@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,@Entry_Date,@Value_Date,@S_ID,@Total_Labor,@Total_Weight,'0',@Modified_By)"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID & "")
            cmd.Parameters.AddWithValue("@Shift_ID", Frm_Main.Shift_Id & "")
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
            cmd.Parameters.AddWithValue("@S_ID", C_ID & "")
            cmd.Parameters.AddWithValue("@Total_Labor", T_Total_Operation_Labor.Text)
            cmd.Parameters.AddWithValue("@Total_Weight", T_Total_Operation_Gold.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The new main row's ID is found by matching the same Entry_Date string just written,
            ' and the first returned row is taken as WS_ID.
            sql = "Select ID from Supplier_Purchase_Main where entry_date=@entry_date"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@entry_date", Entry_Date & "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_Temp.DataSource = DT
            WS_ID = DG_Temp.Item(0, 0).Value.ToString
            ' Moves every detail row of this session from WS_ID '0' to the new main ID, including
            ' soft-deleted ones, since only entry_date is matched.
            sql = "Update Supplier_Purchase_Details set WS_ID=@WS_ID where entry_date =@entry_date "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@WS_ID", WS_ID & "")
            cmd.Parameters.AddWithValue("@entry_date", Entry_Date & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Column 0 is the supplier's dollar balance and column 1 the gold balance in grams;
            ' both are read fresh just before being raised.
            sql = "Select Account_balance,Account_balance_Gold from Suppliers where id=@id"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", C_ID & "")
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT1 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_Temp.DataSource = DT1
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

            ' A purchase raises both balances. For example, 1000 + 250 labor gives 1250 dollars,
            ' and 40 + 7.54 fine grams gives 47.54 grams.
            Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Operation_Labor.Text)
            Balance_after_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Operation_Gold.Text)
            ' The statement line records the purchase as a debit in both dollars and grams, with
            ' zero credits, the before/after balances, priority '3' and R_ID pointing at the main
            ' row.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Reference,
            S_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Entry_date,@Debit_Dollar,'0',@balance_before_Dollar,
         @balance_after_Dollar,'Supplier Purchases',
         @S_ID,@R_ID,'3',@Debit_Grams,'0',@balance_before_Grams,@balance_after_Grams)"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", DTP_Entry_Date.Text)
            cmd.Parameters.AddWithValue("@Debit_Dollar", T_Total_Operation_Labor.Text)
            cmd.Parameters.AddWithValue("@balance_before_Dollar", Balance_Before & "")
            cmd.Parameters.AddWithValue("@balance_after_Dollar", Balance_After & "")
            cmd.Parameters.AddWithValue("@S_ID", C_ID & "")
            cmd.Parameters.AddWithValue("@R_ID", WS_ID & "")
            cmd.Parameters.AddWithValue("@Debit_Grams", T_Total_Operation_Gold.Text)
            cmd.Parameters.AddWithValue("@balance_before_Grams", Balance_Before_Gold & "")
            cmd.Parameters.AddWithValue("@balance_after_Grams", Balance_after_Gold & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Writes back the totals computed above; any change made to the supplier between the
            ' read and this update is overwritten.
            sql = "Update Suppliers set account_balance =@account_balance,account_balance_Gold =@account_balance_Gold  where id= @id"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@account_balance", Balance_After & "")
            cmd.Parameters.AddWithValue("@account_balance_Gold", Balance_after_Gold & "")
            cmd.Parameters.AddWithValue("@id", C_ID & "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Completes the Supplier_Purchases row reserved in Load under T_E_ID. Both Amount_USD
            ' and Total take the labor total, and the LBP amount is fixed at '0'.
            sql = "update Supplier_Purchases set Warehouse=@Warehouse, 
modified_by=@modified_by, Amount_USD=@Amount_USD,
Amount_LBP='0',Rate=@Rate, Total=@Total,
Gold_Amount =@Gold_Amount,Remarks=@Remarks,S_ID=@S_ID,
Value_Date =@Value_Date where E_id=@E_id"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@modified_by", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Amount_USD", T_Total_Operation_Labor.Text)
            cmd.Parameters.AddWithValue("@Rate", Frm_Main.LBP_RATE_Buy & "")
            cmd.Parameters.AddWithValue("@Total", T_Total_Operation_Labor.Text)
            cmd.Parameters.AddWithValue("@Gold_Amount", T_Total_Operation_Gold.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@S_ID", C_ID & "")
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
            cmd.Parameters.AddWithValue("@E_id", T_E_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Must be set before Me.Close so FormClosing neither prompts nor soft-deletes the
            ' items just saved.
            Save_Flag = 1
            ' The print form receives WS_ID before Show so it can find this purchase.
            Frm_Print_Purchase_From_Supplier_Detailed.WS_ID = WS_ID
            Frm_Print_Purchase_From_Supplier_Detailed.Show()

            Me.Close()
            Finally
                con.Close()
            End Try

        End If

    End Sub
    Private Sub Frm_Operations_Purchase_From_Supplier_Detailed_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Save_Flag = 0
        Entry_Date = Now

        Prim_Inv = 0

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The warehouse can be changed unless general warehouse updates are "OFF" and dynamic
        ' warehouses are not enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' The default warehouse is set again because binding the DataSource can change the
        ' selected text.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        T_Entry_Date_Time.Text = Now
        ' The next E_ID is derived from the current maximum; MAX over an empty table returns NULL,
        ' which shows as an empty string.
        sql = " select max(E_ID) FROM Supplier_Purchases "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT As New DataTable()


        con.Open()
        adp.SelectCommand.ExecuteNonQuery()

        adp.Fill(DT)
        con.Close()
        DG_Drop.DataSource = DT
        T_E_ID.Text = DG_Drop.Item(0, 0).Value.ToString
        ' An empty table starts numbering at 1, and Prim_Inv stops the increment further down.
        If T_E_ID.Text = "" Then
            T_E_ID.Text = "1"
            Prim_Inv = 1

        End If

        ' A last row with an empty Total is treated as an unfinished reservation: it is deleted
        ' and its E_ID reused. For example, a max of 57 with Total 1200 gives 58, but a max of 57
        ' with an empty Total reuses 57.
        If T_E_ID.Text <> "1" Then
            sql = " select Total FROM Supplier_Purchases  where E_ID=@E_ID "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT3 As New DataTable()

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(DT3)
            con.Close()
            DG_Drop.DataSource = DT3
            If DG_Drop.Item(0, 0).Value.ToString = "" Then
                sql = " delete Supplier_Purchases where E_id=@E_id"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@E_id", T_E_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                T_E_ID.Text = CInt(T_E_ID.Text) + 1
            End If

        Else
            ' Reached when the maximum is exactly 1, or when the table was empty. The number is
            ' incremented only in the first case.
            If Prim_Inv = 0 Then
                T_E_ID.Text = CInt(T_E_ID.Text) + 1

            End If

        End If


        ' Reserves the row that the save fills in through the E_id update; only day, shift,
        ' counter and dates are known at this point.
        sql = " Insert into Supplier_Purchases (Operation_Day,Operation_Day_Order_Id,Shift_Id,Counter,E_ID,Entry_Date, Value_Date,Delete_Flag)
values ( @Operation_Day,@Operation_Day_Order_Id,@Shift_Id,@Counter,
@E_ID,@Entry_Date,@Value_Date,'0')"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
        cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", Frm_Main.Operation_Day_Order_ID & "")
        cmd.Parameters.AddWithValue("@Shift_Id", Frm_Main.Shift_Id & "")
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", T_Entry_Date_Time.Text)
        cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Opens the supplier lookup straight away, because no item can be added while C_ID is
        ' empty.
        B_Select_Supplier_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Any click on cell content asks to soft-delete the selected row; the totals are then
    ''' recomputed by Load_Details.
    ''' </summary>
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick

        If LocalizedMsgBox("Are you sure you want to Delete the  Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !") = vbYes Then
            sql = " update Supplier_Purchase_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
            ' The row ID is read from grid column 1, the same column Load_Details hides.
            cmd.Parameters.AddWithValue("@id", DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry Successfully Deleted.", vbInformation, "")
            Load_Details()
        End If
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        ' Checks run in this order and stop at the first missing field; an empty derived weight or
        ' labor, as left after a failed conversion, also blocks the add.
        If CB_Stock_Type.Text = "" Then
            LocalizedMsgBox("Stock Type is mandatory", vbInformation, "")
            Exit Sub
        ElseIf T_Description.Text = "" Then
            LocalizedMsgBox("Description is mandatory", vbInformation, "")
            Exit Sub
        ElseIf T_Weight.Text = "" Or T_Weight_995.Text = "" Then
            LocalizedMsgBox("Weight is mandatory", vbInformation, "")
            Exit Sub
        ElseIf T_Labor.Text = "" Or T_Total_Labor.Text = "" Then
            LocalizedMsgBox("Gold Price is mandatory", vbInformation, "")
            Exit Sub
        ElseIf C_ID = "" Then
            LocalizedMsgBox("Client Selection is mandatory", vbInformation, "")
            Exit Sub
        Else
            ' WS_ID is '0' until the save links the row to its main record. Entry_Date, not WS_ID,
            ' ties the row to this session.
            sql = "Insert into Supplier_Purchase_Details (Warehouse,Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,WS_ID,Entry_Date,Value_Date,S_ID,Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor,Delete_Flag) Values ( " _
                 & "@Warehouse,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,'0',@Entry_Date,@Value_Date,@S_ID,
            @Description,@Stock_Type,@Weight, @Weight_995,@Labor,@Total_Labor,'0')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID & "")
            cmd.Parameters.AddWithValue("@Shift_ID", Frm_Main.Shift_Id & "")
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
            cmd.Parameters.AddWithValue("@S_ID", C_ID & "")
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
            cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
            cmd.Parameters.AddWithValue("@Weight_995", T_Weight_995.Text)
            cmd.Parameters.AddWithValue("@Labor", T_Labor.Text)
            cmd.Parameters.AddWithValue("@Total_Labor", T_Total_Labor.Text)

            con.Open()

            cmd.ExecuteNonQuery()
            con.Close()

            Load_Details()

            ' Clearing the inputs fires the TextChanged handlers, but Check_Weight does nothing
            ' while the weight is empty.
            CB_Stock_Type.Text = ""
            T_Description.Clear()
            T_Labor.Clear()
            T_Total_Labor.Clear()
            T_Weight.Clear()
            T_Weight_995.Clear()
            CB_Stock_Type.Focus()


        End If


    End Sub

    ''' <summary>
    ''' Reloads the session's live items, with delete_Flag '0' and the form's Entry_Date, into the
    ''' grid, then recomputes the gold and labor totals that the save posts.
    ''' </summary>
    Sub Load_Details()

        sql = " Select ID, Description,Stock_Type,Weight,Weight_995,Labor,Total_Labor From Supplier_Purchase_Details  where delete_Flag='0' and entry_Date=@entry_Date "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@entry_Date", Entry_Date & "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT As New DataTable()

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Details.DataSource = DT
        DG_Details.Columns(1).Visible = False

        ' SUM always returns one row; with no live items both values are NULL and ToString gives
        ' empty totals.
        sql = "Select Sum(Weight_995), Sum(Total_Labor) From Supplier_Purchase_Details  where delete_Flag='0' and entry_Date=@entry_Date "

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@entry_Date", Entry_Date & "")
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DT1 As New DataTable()

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        If DT1.Rows.Count > 0 Then
            T_Total_Operation_Gold.Text = DT1.Rows(0).ItemArray(0).ToString
            T_Total_Operation_Labor.Text = DT1.Rows(0).ItemArray(1).ToString
        End If

    End Sub

    ''' <summary>
    ''' Also called directly from Load with Nothing arguments; the lookup is told that its receiver
    ''' is this form.
    ''' </summary>
    Private Sub B_Select_Supplier_Click(sender As Object, e As EventArgs) Handles BP_Select.Click

        Frm_LookUp.Receiver = "Supplier Purchase Details"
        Frm_LookUp.Show()

    End Sub

    ''' <summary>
    ''' A saved form closes without asking. Otherwise the user confirms, and any items added in this
    ''' session are soft-deleted so they do not stay behind unlinked.
    ''' </summary>
    Private Sub Frm_Operations_Gold_WholeSale_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Save_Flag = 1 Then
            Exit Sub
        End If
        If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            ' The loop covers indexes 0 through RowCount - 2, one per item. The body of Do...Loop
            ' Until runs at least once, which the RowCount check guards.
            If Save_Flag = 0 And Not DG_Details.RowCount = 1 Then
                Dim S_I As Integer = 0
                Do
                    sql = " update Supplier_Purchase_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                    cmd.Parameters.AddWithValue("@id", DG_Details.Item(1, S_I).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    S_I += 1
                Loop Until S_I = DG_Details.RowCount - 1
            End If
        Else
            ' Answering No cancels the close and keeps the items and the reserved E_ID.
            e.Cancel = True
        End If
    End Sub


End Class
