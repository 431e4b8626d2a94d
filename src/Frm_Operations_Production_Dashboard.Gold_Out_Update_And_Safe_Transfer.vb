' Records gold movements from the production dashboard: a gold-out entry for a chosen employee or
' supplier, edits and soft deletes of a production transaction picked from the grid, and gold
' transfers from the safe to a supplier. Entered amounts are multiplied by the Frm_Main rate for
' the selected karat and divided by 995 before they are stored. Every database step reuses the
' shared sql, cmd and con fields and opens and closes the connection around each statement.
' Editing needs a grid click first, which sets T_ID and fills the detail panel that Update, Print
' and Delete then act on. A safe transfer writes, in order, a funds snapshot, a fund statement
' line, a supplier statement line, a production entry and the supplier's new gold balance, then
' prints a transfer slip.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports RestSharp
Imports Newtonsoft.Json

Partial Public Class Frm_Operations_Production_Dashboard
    Inherits Form

    ''' <summary>
    ''' Checks the three inputs in order and reports only the first one missing. It then adds a
    ''' Production_Transactions row for S_ID that has only an Out amount, with In and Delete_Flag
    ''' fixed at '0'.
    ''' </summary>
    Private Sub B_OUT_Click(sender As Object, e As EventArgs) Handles B_OUT.Click
        If CB_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory")

        ElseIf T_Gold_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Amount is mandatory")

        ElseIf S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Employee / Supplier is mandatory")

        Else
            Dim Gold_995_Value_To_Record As String

            ' Multiplying the text by the rate converts it implicitly, so non-numeric text throws.
            ' With 10 entered and a rate of 750, 10 * 750 / 995 ≈ 7.54 is stored. An empty or
            ' unlisted stock type leaves the sub with no message and nothing saved.
            If CB_Stock_Type.Text = "18K" Then
                Gold_995_Value_To_Record = T_Gold_Amount.Text * Frm_Main.Stock_Type_18K_Value / 995
            ElseIf CB_Stock_Type.Text = "14K" Then
                Gold_995_Value_To_Record = T_Gold_Amount.Text * Frm_Main.Stock_Type_14K_Value / 995
            ElseIf CB_Stock_Type.Text = "21K" Then
                Gold_995_Value_To_Record = T_Gold_Amount.Text * Frm_Main.Stock_Type_21K_Value / 995
            ElseIf CB_Stock_Type.Text = "22K" Then
                Gold_995_Value_To_Record = T_Gold_Amount.Text * Frm_Main.Stock_Type_22K_Value / 995
            ElseIf CB_Stock_Type.Text = "24K" Then
                Gold_995_Value_To_Record = T_Gold_Amount.Text * Frm_Main.Stock_Type_24K_Value / 995
            ElseIf CB_Stock_Type.Text = "9K" Then
                Gold_995_Value_To_Record = T_Gold_Amount.Text * Frm_Main.Stock_Type_9K_Value / 995
            Else
                Exit Sub
            End If

            sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) 
            values 
         (@Operation_Day,@S_ID,@Entry_date,@Description,'0',@Out,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            ' Entry_date is stored as text, so its format follows the current culture's date
            ' settings.
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = CB_Description.Text
            cmd.Parameters.Add("@Out", SqlDbType.NVarChar).Value = Gold_995_Value_To_Record
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Clearing the description means a second click on Out stops at the "Description is
            ' mandatory" check instead of inserting the same row again.
            CB_Description.Text = ""
            T_Gold_Amount.Clear()

            ' Reloads the grid so the new row appears in it.
            Retrieve_Employee_Details()
        End If
    End Sub

    ''' <summary>
    ''' T_ID is the column 1 value of the first selected row. If no row is selected, SelectedRows(0)
    ''' throws and the handler returns before the panel is shown. Update, Print and Delete all use
    ''' this T_ID later.
    ''' </summary>
    Private Sub DG_Employee_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Employee_Details.CellContentClick
        Try
            T_ID = DG_Employee_Details(1, DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        Catch ex As Exception
            Exit Sub
        End Try
        P_Transaction_Details.Visible = True

        ' The order matters. Setting IN, Out and the loss type each fires a handler that calls
        ' Cal_Loss_Value, so the loss value is assigned last to show the stored figure rather than
        ' a recomputed one.
        T_New_IN.Text = DG_Employee_Details(4, DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        T_New_Out.Text = DG_Employee_Details(5, DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        CB_Loss_Type.Text = DG_Employee_Details(6, DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        T_Loss_Value.Text = DG_Employee_Details(7, DG_Employee_Details.SelectedRows(0).Index).Value.ToString
        T_Description.Text = DG_Employee_Details("Description", DG_Employee_Details.SelectedRows(0).Index).Value.ToString

        Try
            ' The decoded image is copied into a new Bitmap, so the picture stays usable after the
            ' stream and the decoded image are disposed.
            Dim ms As New System.IO.MemoryStream(CType(DG_Employee_Details("Image_DB", DG_Employee_Details.SelectedRows(0).Index).Value, Byte()))
            Using img As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                PB_Gallery1.BackgroundImage = New Bitmap(img)
            End Using
            ms.Dispose()
        Catch
            ' A null, empty or unreadable Image_DB value clears the picture. A later Update will
            ' then store an empty byte array for this row.
            PB_Gallery1.BackgroundImage = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Stops the grid from raising exceptions for cells whose values it cannot format or convert.
    ''' </summary>
    Private Sub DG_Employee_Details_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DG_Employee_Details.DataError
        e.ThrowException = False
    End Sub

    ''' <summary>
    ''' Saves the open transaction and reloads the grid so the edited values show.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Update_Transaction()
        Retrieve_Employee_Details()
    End Sub

    ''' <summary>
    ''' Recomputes the loss, converts IN, Out and Loss by the rate of CB_S_Stock_Type (not
    ''' CB_Stock_Type), re-encodes the picture, and overwrites the row whose Id is T_ID. It is also
    ''' called from B_Print_Click before printing.
    ''' </summary>
    Public Sub Update_Transaction()
        ' Runs first so the loss written reflects the current IN and Out. When both are filled it
        ' replaces whatever loss value was typed.
        Cal_Loss_Value()

        Dim New_IN_995_Value_To_Record As String
        Dim New_OUT_995_Value_To_Record As String
        Dim Loss_Value_to_Record As String

        ' All three values use the same rate. For example, with 18K at a rate of 750, IN 12, Out
        ' 10 and Loss 2 become about 9.05, 7.54 and 1.51. An unlisted type exits without saving
        ' and leaves the panel open.
        If CB_S_Stock_Type.Text = "18K" Then

            New_IN_995_Value_To_Record = T_New_IN.Text * Frm_Main.Stock_Type_18K_Value / 995
            New_OUT_995_Value_To_Record = T_New_Out.Text * Frm_Main.Stock_Type_18K_Value / 995
            Loss_Value_to_Record = T_Loss_Value.Text * Frm_Main.Stock_Type_18K_Value / 995

        ElseIf CB_S_Stock_Type.Text = "14K" Then

            New_IN_995_Value_To_Record = T_New_IN.Text * Frm_Main.Stock_Type_14K_Value / 995
            New_OUT_995_Value_To_Record = T_New_Out.Text * Frm_Main.Stock_Type_14K_Value / 995
            Loss_Value_to_Record = T_Loss_Value.Text * Frm_Main.Stock_Type_14K_Value / 995

        ElseIf CB_S_Stock_Type.Text = "21K" Then
            New_IN_995_Value_To_Record = T_New_IN.Text * Frm_Main.Stock_Type_21K_Value / 995
            New_OUT_995_Value_To_Record = T_New_Out.Text * Frm_Main.Stock_Type_21K_Value / 995
            Loss_Value_to_Record = T_Loss_Value.Text * Frm_Main.Stock_Type_21K_Value / 995

        ElseIf CB_S_Stock_Type.Text = "22K" Then
            New_IN_995_Value_To_Record = T_New_IN.Text * Frm_Main.Stock_Type_22K_Value / 995
            New_OUT_995_Value_To_Record = T_New_Out.Text * Frm_Main.Stock_Type_22K_Value / 995
            Loss_Value_to_Record = T_Loss_Value.Text * Frm_Main.Stock_Type_22K_Value / 995

        ElseIf CB_S_Stock_Type.Text = "24K" Then

            New_IN_995_Value_To_Record = T_New_IN.Text * Frm_Main.Stock_Type_24K_Value / 995
            New_OUT_995_Value_To_Record = T_New_Out.Text * Frm_Main.Stock_Type_24K_Value / 995
            Loss_Value_to_Record = T_Loss_Value.Text * Frm_Main.Stock_Type_24K_Value / 995

        ElseIf CB_S_Stock_Type.Text = "9K" Then
            New_IN_995_Value_To_Record = T_New_IN.Text * Frm_Main.Stock_Type_9K_Value / 995
            New_OUT_995_Value_To_Record = T_New_Out.Text * Frm_Main.Stock_Type_9K_Value / 995
            Loss_Value_to_Record = T_Loss_Value.Text * Frm_Main.Stock_Type_9K_Value / 995
        Else
            Exit Sub
        End If

        sql = "UPDATE Production_Transactions SET [In]=@INN,
        Out=@Out,
        Loss_Type=@Loss_Type,
        Loss_Value=@Loss_Value,
        Description=@Description,
        Image_DB=@Image_DB
        WHERE Id=@ID"

        ' The stream stays empty when no picture is shown. The length check below relies on that.
        Dim ms As New System.IO.MemoryStream()

        If PB_Gallery1.BackgroundImage IsNot Nothing Then
            Dim bmpTemp As Bitmap = New Bitmap(PB_Gallery1.BackgroundImage)
            Dim imgToResizeUpladed As Image
            ' Any Compress_Images value other than "1" uses the plain resize. "1" uses the
            ' compressing variant with the extra 500 argument.
            If Frm_Main.Compress_Images <> "1" Then
                imgToResizeUpladed = Cls_Other_Functions.ResizeAndPadImage(bmpTemp, 1)
            Else
                imgToResizeUpladed = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmpTemp, 1, 500)
            End If

            ' The picture is always stored as JPEG, whatever format it was loaded from.
            imgToResizeUpladed.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If

        con.Open()
        cmd = New SqlCommand(sql, con)

        cmd.Parameters.Add("@INN", SqlDbType.NVarChar).Value = New_IN_995_Value_To_Record
        cmd.Parameters.Add("@OUT", SqlDbType.NVarChar).Value = New_OUT_995_Value_To_Record
        cmd.Parameters.Add("@Loss_Type", SqlDbType.NVarChar).Value = CB_Loss_Type.Text
        cmd.Parameters.Add("@Loss_Value", SqlDbType.NVarChar).Value = Loss_Value_to_Record

        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text

        ' T_ID comes from the last grid click. If no row was clicked since the form opened, it
        ' keeps its earlier value.
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_ID

        ' With no picture, an empty byte array is written rather than leaving the column
        ' unchanged. Removing the picture therefore blanks the stored image.
        If ms.Length > 0 Then
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray
        Else
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = New Byte() {}
        End If

        cmd.ExecuteNonQuery()
        con.Close()

        ' Hides the detail panel only after a successful save, so an exception above leaves it
        ' open.
        P_Transaction_Details.Visible = False
    End Sub

    ''' <summary>
    ''' Keeps the loss field current while the user types IN.
    ''' </summary>
    Private Sub T_New_IN_TextChanged(sender As Object, e As EventArgs) Handles T_New_IN.TextChanged
        Cal_Loss_Value()
    End Sub

    ''' <summary>
    ''' Keeps the loss field current while the user types Out.
    ''' </summary>
    Private Sub T_New_Out_TextChanged(sender As Object, e As EventArgs) Handles T_New_Out.TextChanged
        Cal_Loss_Value()
    End Sub
    ''' <summary>
    ''' Loss is IN minus Out, computed only when both boxes have text. For example, 12 and 10.5 give
    ''' 1.5. Non-numeric text throws, and a blank box leaves the previous loss unchanged.
    ''' </summary>
    Public Sub Cal_Loss_Value()
        If T_New_Out.Text <> "" And T_New_IN.Text <> "" Then
            T_Loss_Value.Text = T_New_IN.Text - T_New_Out.Text
        End If
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table but is flagged '1', stamped with the current time as
    ''' text and the upper-cased login name, then the panel closes and the grid reloads.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        sql = " Update Production_Transactions Set Delete_Flag='1',Delete_Date=@Delete_Date, Delete_User =@Delete_User
            Where Id=@ID
            "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now())
        cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_ID
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        P_Transaction_Details.Visible = False
        Retrieve_Employee_Details()
    End Sub

    ''' <summary>
    ''' Selecting a loss type recomputes the loss, even though the formula does not use the type.
    ''' </summary>
    Private Sub CB_Loss_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Loss_Type.SelectedIndexChanged
        Cal_Loss_Value()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves first so the printout reflects the edits. The print form opens even if
    ''' Update_Transaction exited early on an unlisted stock type.
    ''' </summary>
    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        Update_Transaction()

        Frm_Print_Prod_Transactions.ID = T_ID
        Frm_Print_Prod_Transactions.Show()
    End Sub

    ''' <summary>
    ''' The supplier is required first. The 18K amount is required only when the 18K option is
    ''' checked, and the 995 amount is required in every case, because the supplier side below
    ''' always uses it.
    ''' </summary>
    Private Sub B_TF_Safe_Supp1_Click(sender As Object, e As EventArgs) Handles B_TF_Safe_Supp1.Click
        If S_ID1 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier / Employee 1 Selection is mandatory")

        ElseIf T_TF_Transfer_Amount_18K.Text = "" And RB_TF_18.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 18K Amount is mandatory")

        ElseIf T_TF_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 995 Amount is mandatory")

        Else

            Safe_USD = T_Safe_Usd_Balance.Text
            Transfer_Date = Now()

            ' An empty 18K box is set to 0 so the 995-only case prints 0 on the transfer slip.
            If T_TF_Transfer_Amount_18K.Text = "" Then
                T_TF_Transfer_Amount_18K.Text = 0
            End If

            ' The two options move gold out of different safe balances. If neither is checked, no
            ' safe rows are written but the supplier steps below still run.
            If RB_TF_995.Checked = True Then

                ' Safe_Gold keeps the balance before the transfer for the statement line. The
                ' textbox is then reduced, for example 500 - 20 = 480.
                Safe_Gold = T_Safe_Gold_Balance_995.Text
                T_Safe_Gold_Balance_995.Text = T_Safe_Gold_Balance_995.Text - T_TF_Transfer_Amount.Text
                ' Adds a new funds row that snapshots every balance shown on screen, including the
                ' reduced 995 figure, rather than updating an existing row.
                sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,
                Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,
                  @Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,
                  @Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,
                  @Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Safe_Usd", SqlDbType.NVarChar).Value = T_Safe_Usd_Balance.Text
                cmd.Parameters.Add("@Safe_Secondary", SqlDbType.NVarChar).Value = T_Safe_Secondary_Balance.Text
                cmd.Parameters.Add("@Safe_Gold_18K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Safe_Gold_21K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_21K.Text
                cmd.Parameters.Add("@Safe_Gold_14K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_14K.Text
                cmd.Parameters.Add("@Safe_Gold_24K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_24K.Text
                cmd.Parameters.Add("@Safe_Gold_22K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_22K.Text
                cmd.Parameters.Add("@Safe_Gold_995", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_995.Text
                cmd.Parameters.Add("@Cashier_Usd", SqlDbType.NVarChar).Value = T_Cashier_Balance_USD.Text
                cmd.Parameters.Add("@Safe_Cheques", SqlDbType.NVarChar).Value = T_Safe_Cheque_Balance.Text
                cmd.Parameters.Add("@Cashier_Cheques", SqlDbType.NVarChar).Value = T_Cashier_Cheque_Balance.Text
                cmd.Parameters.Add("@Last_modified", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Logs the move as a credit on the GOLD 995 account, with the before and after
                ' balances and the supplier name in the notes.
                sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,
                        Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,
                        @Balance_Before,@Balance_After,'Safe','Safe to Supp',N'GOLD 995',
                        @Notes,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_Gold
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_995.Text
                cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = "Spp:" & T_Supplier1.Text & " - " & CB_Description.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf RB_TF_18.Checked = True Then

                ' Same steps as the 995 branch, but the 18K safe balance is reduced by the 18K
                ' amount. For example, 300 - 15 = 285.
                Safe_Gold = T_Safe_Gold_Balance_18K.Text
                T_Safe_Gold_Balance_18K.Text = T_Safe_Gold_Balance_18K.Text - T_TF_Transfer_Amount_18K.Text
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,
                Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,
                  @Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,
                  @Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,
                  @Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Safe_Usd", SqlDbType.NVarChar).Value = T_Safe_Usd_Balance.Text
                cmd.Parameters.Add("@Safe_Secondary", SqlDbType.NVarChar).Value = T_Safe_Secondary_Balance.Text
                cmd.Parameters.Add("@Safe_Gold_18K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Safe_Gold_21K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_21K.Text
                cmd.Parameters.Add("@Safe_Gold_14K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_14K.Text
                cmd.Parameters.Add("@Safe_Gold_24K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_24K.Text
                cmd.Parameters.Add("@Safe_Gold_22K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_22K.Text
                cmd.Parameters.Add("@Safe_Gold_995", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_995.Text
                cmd.Parameters.Add("@Cashier_Usd", SqlDbType.NVarChar).Value = T_Cashier_Balance_USD.Text
                cmd.Parameters.Add("@Safe_Cheques", SqlDbType.NVarChar).Value = T_Safe_Cheque_Balance.Text
                cmd.Parameters.Add("@Cashier_Cheques", SqlDbType.NVarChar).Value = T_Cashier_Cheque_Balance.Text
                cmd.Parameters.Add("@Last_modified", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The statement line is tagged GOLD 18K and credits the 18K amount.
                sql = " Insert Into Fund_Statement (Employee, Name, Entry_date,Debit,Credit,balance_before,balance_after,
                        Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,
                        @Balance_Before,@Balance_After,'Safe','Safe to Supp',N'GOLD 18K',
                        @Notes,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount_18K.Text
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_Gold
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = "Spp:" & T_Supplier1.Text & " - " & CB_Description.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            End If

            ' Reads the supplier's dollar and gold balances. Rows(0) assumes a matching supplier
            ' exists and throws if the table comes back empty.
            sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            adp = New SqlDataAdapter(cmd)

            Dim DT As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()

            Balance_Before = (DT.Rows(0)("Account_Balance"))
            Dim Gold_Balance_before As String = (DT.Rows(0)("Account_Balance_Gold"))

            ' The supplier's gold balance is reduced by the 995 amount in both modes. For example,
            ' a balance of 100 with a transfer of 20 gives 80.
            Dim Gold_amount As String = Gold_Balance_before - T_TF_Transfer_Amount.Text

            ' The dollar columns stay flat, with zero debit and credit and before equal to after.
            ' Only the grams side records the transfer as a debit.
            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_date,'0','0',@Balance_Before,
         @Balance_Before,@Debit_Grams,'0',@Gold_Before,@Gold_After,
         'Transfer From Safe' ,@S_ID,'','3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = CB_Description.Text
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Debit_Grams", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            cmd.Parameters.Add("@Gold_Before", SqlDbType.NVarChar).Value = Gold_Balance_before
            cmd.Parameters.Add("@Gold_After", SqlDbType.NVarChar).Value = Gold_amount
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Records the transfer as an In-only production entry for the supplier, using the 995
            ' amount.
            sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) 
            values 
         (@Operation_Day,@S_ID,@Entry_date,@Description,@In,'0','0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = CB_Description.Text
            cmd.Parameters.Add("@In", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Saves the balance computed above. The statement line and this update both use the
            ' same Gold_amount.
            sql = "Update Suppliers set  account_balance_Gold =@Gold_Amount  where id= @ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Gold_Amount", SqlDbType.NVarChar).Value = Gold_amount
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Sets the label that Print_Fund_Transfer puts on the slip as the source.
            If RB_TF_18.Checked = True Then
                Funds_Transfer_Source = "Safe 18K"
            Else
                Funds_Transfer_Source = "Safe 995K"

            End If

            Funds_Transfer_Target = T_Supplier1.Text
            ' Must run before the amount boxes are cleared below, because the slip reads the
            ' amounts straight from them.
            Print_Fund_Transfer()

            Cls_Other_Functions.LocalizedMsgBox("Amount Successfully Transferred", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")

            CB_Description.Text = ""
            T_TF_Transfer_Amount.Clear()
            T_TF_Transfer_Amount_18K.Clear()

            ' Refreshes the summary so the safe and supplier balances are reloaded.
            Load_Summary()

        End If

    End Sub
    ''' <summary>
    ''' Fills Z_Print_Funds_Transfer with the single current transfer and opens the print form. The
    ''' source and target come from the Funds_Transfer_Source and Funds_Transfer_Target fields, and
    ''' the amounts come from the transfer textboxes.
    ''' </summary>
    Public Sub Print_Fund_Transfer()

        ' Emptying the table first leaves it holding exactly the one row inserted next.
        sql = "Truncate Table Z_Print_Funds_Transfer "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Insert into Z_Print_Funds_Transfer (Source, Target, Amount_18,Amount_995,Notes) values
              (@Source, @Target, @Amount_18,@Amount_995,@Notes) "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = Funds_Transfer_Source
        cmd.Parameters.Add("@Target", SqlDbType.NVarChar).Value = Funds_Transfer_Target
        cmd.Parameters.Add("@Amount_18", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount_18K.Text
        cmd.Parameters.Add("@Amount_995", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
        cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = CB_Description.Text
        cmd.ExecuteNonQuery()
        con.Close()

        ' Opens the transfer print form once the row has been written.
        Frm_Print_Funds_Transfer.Show()

    End Sub
    ''' <summary>
    ''' Typing a loss type also recomputes the loss, in the same way as selecting one.
    ''' </summary>
    Private Sub CB_Loss_Type_TextChanged(sender As Object, e As EventArgs) Handles CB_Loss_Type.TextChanged
        Cal_Loss_Value()
    End Sub

End Class
