' Prices a sales simulation order from stones, labour, CAD work, settings and gold, then saves it
' and debits the client. On load, the form reads one row of unit prices into shared fields and
' fills the stone type list. Create Order inserts a Sales_Simulation header and keeps its identity
' in SS_ID, which the stone queries, the soft delete reload and the save all use as their key.
' TextChanged handlers turn typed quantities into rounded prices from those unit prices. All
' database work shares the con, sql, cmd and adp fields, and each step opens and closes con around
' its own command.
Imports System.Data.SqlClient
Imports System.Configuration
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Imaging

Partial Public Class Frm_Operations_Sales_Simulation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the stone grid and the two stone totals for the current order. Soft-deleted rows
    ''' are excluded by Delete_Flag='0'. The two queries have separate Try blocks, so a failure in
    ''' the grid load still lets the totals load. Each Catch only closes the connection and
    ''' otherwise swallows the error.
    ''' </summary>
    Public Sub Load_Stone_Details()
        Try
            sql = "Select ID, Entry_Date,  Stone_Type,Carat,Number_Of_Stones,Price_Per_Carat,Stones_Total_Price 
                From Sales_Simulation_Details 
                Where SS_ID= @SS_ID and Delete_Flag='0'  
            "
            cmd = New SqlCommand(sql, con)
            ' If SS_ID is Nothing, the parameter becomes an empty string, so before an order
            ' exists the query returns no rows instead of failing on a null value.
            cmd.Parameters.Add("@SS_ID", SqlDbType.VarChar).Value = If(SS_ID, "")
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG1.DataSource = DT
            ' The ID column stays in the bound table but is hidden, because the delete handler
            ' reads the row's ID from it.
            DG1.Columns("ID").Visible = False

        Catch ex As Exception
            Try
                con.Close()
            Catch ex1 As Exception

            End Try
        End Try
        Try
            ' An aggregate with no GROUP BY always returns exactly one row, so Rows(0) below
            ' exists even with no stones. In that case both sums are NULL and the text boxes
            ' become empty strings.
            sql = "Select Sum(Number_Of_Stones),Sum(Stones_Total_Price)
                From Sales_Simulation_Details 
                Where SS_ID= @SS_ID and Delete_Flag='0'  
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@SS_ID", SqlDbType.VarChar).Value = If(SS_ID, "")
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' Writing T_Total_Stone_Price fires its TextChanged handler, which calls
            ' Cal_Total_Price, so reloading details also recalculates the overall total.
            T_Total_stone.Text = DT.Rows(0).ItemArray(0).ToString
            T_Total_Stone_Price.Text = DT.Rows(0).ItemArray(1).ToString

        Catch ex As Exception
            Try
                con.Close()
            Catch ex1 As Exception

            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Saves the order in three sequential database steps: update the Sales_Simulation row, read
    ''' the client's balance, then insert a statement line. Only the Finally blocks guard these
    ''' steps, so an exception closes the connection and propagates, and any earlier step stays
    ''' written. For example, if no Clients row matches C_ID, Rows(0) throws after the update has
    ''' already been saved.
    ''' </summary>
    Private Sub B_SAVE_Click(sender As Object, e As EventArgs) Handles B_SAVE.Click
        ' The grand total is the only mandatory field. All values are sent as text, and no numeric
        ' check is made here.
        If T_FP_Grand_Total.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Total Price Is mandatory")
            Exit Sub
        End If
        ' Each empty quantity box is replaced by "0" before saving. Setting a box's Text can fire
        ' that box's TextChanged handler, which recalculates the matching price box. Price boxes
        ' not listed here, such as T_Labor_Price, are saved as they stand, empty or not.
        If T_Setting_02.Text = "" Then
            T_Setting_02.Text = "0"
        End If
        If T_Setting_05.Text = "" Then
            T_Setting_05.Text = "0"
        End If
        If T_Setting_07.Text = "" Then
            T_Setting_07.Text = "0"
        End If

        If T_Setting_10.Text = "" Then
            T_Setting_10.Text = "0"
        End If
        If T_Setting_15.Text = "" Then
            T_Setting_15.Text = "0"
        End If
        If T_Setting_20.Text = "" Then
            T_Setting_20.Text = "0"
        End If
        If T_Setting_A20.Text = "" Then
            T_Setting_A20.Text = "0"
        End If
        If T_Labor_Hours.Text = "" Then
            T_Labor_Hours.Text = "0"
        End If
        If T_NCAD.Text = "" Then
            T_NCAD.Text = "0"
        End If
        If T_Gold_14WG.Text = "" Then
            T_Gold_14WG.Text = "0"
        End If
        If T_Gold_18WG.Text = "" Then
            T_Gold_18WG.Text = "0"
        End If
        If T_Gold_9WG.Text = "" Then
            T_Gold_9WG.Text = "0"
        End If
        If T_Gold_14YG.Text = "" Then
            T_Gold_14YG.Text = "0"
        End If
        If T_Gold_18YG.Text = "" Then
            T_Gold_18YG.Text = "0"
        End If
        If T_Gold_9YG.Text = "" Then
            T_Gold_9YG.Text = "0"
        End If
        If T_Gold_18PRG.Text = "" Then
            T_Gold_18PRG.Text = "0"
        End If
        If T_Gold_9PRG.Text = "" Then
            T_Gold_9PRG.Text = "0"
        End If
        If T_Notes_Extra_Cost.Text = "" Then
            T_Notes_Extra_Cost.Text = "0"
        End If
        If T_Notes_Extra_Price.Text = "" Then
            T_Notes_Extra_Price.Text = "0"
        End If
        If T_Gold_Platinum.Text = "" Then
            T_Gold_Platinum.Text = "0"
        End If
        If T_Gold_Platinum_Price.Text = "" Then
            T_Gold_Platinum_Price.Text = "0"
        End If
        If T_Gold_Total_Price.Text = "" Then
            T_Gold_Total_Price.Text = "0"
        End If
        If T_Total_stone.Text = "" Then
            T_Total_stone.Text = "0"
        End If
        If T_Total_Stone_Price.Text = "" Then
            T_Total_Stone_Price.Text = "0"
        End If

        ' Rewrites every editable column of the header row created by Create Order, matched by
        ' SS_ID. C_ID is rewritten too, so a client changed after creation is saved here.
        sql = "Update Sales_Simulation Set
            C_ID=@C_ID,
            Labor_Hours=@Labor_Hours,
            Labor_Price=@Labor_Price,
            CAD_Number=@CAD_Number,
            CAD_Price=@CAD_Price,
            Setting_07=@Setting_07,
            Setting_07_Price=@Setting_07_Price,
            Setting_02=@Setting_02,
            Setting_02_Price=@Setting_02_Price,
            Setting_05=@Setting_05,
            Setting_05_Price=@Setting_05_Price,
            Setting_10=@Setting_10,
            Setting_10_Price=@Setting_10_Price,
            Setting_15=@Setting_15,
            Setting_15_Price=@Setting_15_Price,
            Setting_20=@Setting_20,
            Setting_20_Price=@Setting_20_Price,
            Setting_A20=@Setting_A20,
            Setting_A20_Price=@Setting_A20_Price,
            Setting_Total_Price=@Setting_Total_Price,
            Gold_9YG=@Gold_9YG,
            Gold_9YG_Price=@Gold_9YG_Price,
            Gold_9PRG=@Gold_9PRG,
            Gold_9PRG_Price=@Gold_9PRG_Price,
            Gold_9WG=@Gold_9WG,
            Gold_9WG_Price=@Gold_9WG_Price,
            Gold_14YG=@Gold_14YG,
            Gold_14YG_Price=@Gold_14YG_Price,
            Gold_14WG=@Gold_14WG,
            Gold_14WG_Price=@Gold_14WG_Price,
            Gold_18YG=@Gold_18YG,
            Gold_18YG_Price=@Gold_18YG_Price,
            Gold_18WG=@Gold_18WG,
            Gold_18WG_Price=@Gold_18WG_Price,
            Gold_18PRG=@Gold_18PRG,
            Gold_18PRG_Price=@Gold_18PRG_Price,
            Gold_Platinum=@Gold_Platinum,
            Gold_Platinum_Price=@Gold_Platinum_Price,
            Gold_Total_Price=@Gold_Total_Price,
            Notes=@Notes,
            Notes_Extra_Cost=@Notes_Extra_Cost,
            Notes_Extra_Price=@Notes_Extra_Price,
            Notes_Remarks=@Notes_Remarks,
            FP_Total_Price=@FP_Total_Price,
            FP_Discount=@FP_Discount,
            FP_Grand_Total=@FP_Grand_Total  ,       
            Total_Stone=@Total_Stone,
            Total_Stone_Price=@Total_Stone_Price
            Where ID=@ID
            "
        cmd = New SqlCommand(sql, con)

        cmd.Parameters.Add("@C_ID", SqlDbType.VarChar).Value = C_ID
        cmd.Parameters.Add("@Labor_Hours", SqlDbType.VarChar).Value = T_Labor_Hours.Text
        cmd.Parameters.Add("@Labor_Price", SqlDbType.VarChar).Value = T_Labor_Price.Text
        cmd.Parameters.Add("@CAD_Number", SqlDbType.VarChar).Value = T_NCAD.Text
        cmd.Parameters.Add("@CAD_Price", SqlDbType.VarChar).Value = T_CAD_Price.Text
        cmd.Parameters.Add("@Setting_07", SqlDbType.VarChar).Value = T_Setting_07.Text
        cmd.Parameters.Add("@Setting_07_Price", SqlDbType.VarChar).Value = T_Setting_07_Price.Text
        cmd.Parameters.Add("@Setting_02", SqlDbType.VarChar).Value = T_Setting_02.Text
        cmd.Parameters.Add("@Setting_02_Price", SqlDbType.VarChar).Value = T_Setting_02_Price.Text
        cmd.Parameters.Add("@Setting_05", SqlDbType.VarChar).Value = T_Setting_05.Text
        cmd.Parameters.Add("@Setting_05_Price", SqlDbType.VarChar).Value = T_Setting_05_Price.Text
        cmd.Parameters.Add("@Setting_10", SqlDbType.VarChar).Value = T_Setting_10.Text
        cmd.Parameters.Add("@Setting_10_Price", SqlDbType.VarChar).Value = T_Setting_10_Price.Text
        cmd.Parameters.Add("@Setting_15", SqlDbType.VarChar).Value = T_Setting_15.Text
        cmd.Parameters.Add("@Setting_15_Price", SqlDbType.VarChar).Value = T_Setting_15_Price.Text
        cmd.Parameters.Add("@Setting_20", SqlDbType.VarChar).Value = T_Setting_20.Text
        cmd.Parameters.Add("@Setting_20_Price", SqlDbType.VarChar).Value = T_Setting_20_Price.Text
        cmd.Parameters.Add("@Setting_A20", SqlDbType.VarChar).Value = T_Setting_A20.Text
        cmd.Parameters.Add("@Setting_A20_Price", SqlDbType.VarChar).Value = T_Setting_A20_Price.Text
        cmd.Parameters.Add("@Setting_Total_Price", SqlDbType.VarChar).Value = T_Setting_Total_Price.Text
        cmd.Parameters.Add("@Gold_9YG", SqlDbType.VarChar).Value = T_Gold_9YG.Text
        cmd.Parameters.Add("@Gold_9YG_Price", SqlDbType.VarChar).Value = T_Gold_9YG_Price.Text
        cmd.Parameters.Add("@Gold_9WG", SqlDbType.VarChar).Value = T_Gold_9WG.Text
        cmd.Parameters.Add("@Gold_9WG_Price", SqlDbType.VarChar).Value = T_Gold_9WG_Price.Text
        cmd.Parameters.Add("@Gold_9PRG", SqlDbType.VarChar).Value = T_Gold_9PRG.Text
        cmd.Parameters.Add("@Gold_9PRG_Price", SqlDbType.VarChar).Value = T_Gold_9PRG_Price.Text
        cmd.Parameters.Add("@Gold_14YG", SqlDbType.VarChar).Value = T_Gold_14YG.Text
        cmd.Parameters.Add("@Gold_14YG_Price", SqlDbType.VarChar).Value = T_Gold_14YG_Price.Text
        cmd.Parameters.Add("@Gold_14WG", SqlDbType.VarChar).Value = T_Gold_14WG.Text
        cmd.Parameters.Add("@Gold_14WG_Price", SqlDbType.VarChar).Value = T_Gold_14WG_Price.Text
        cmd.Parameters.Add("@Gold_18YG", SqlDbType.VarChar).Value = T_Gold_18YG.Text
        cmd.Parameters.Add("@Gold_18YG_Price", SqlDbType.VarChar).Value = T_Gold_18YG_Price.Text
        cmd.Parameters.Add("@Gold_18WG", SqlDbType.VarChar).Value = T_Gold_18WG.Text
        cmd.Parameters.Add("@Gold_18WG_Price", SqlDbType.VarChar).Value = T_Gold_18WG_Price.Text
        cmd.Parameters.Add("@Gold_18PRG", SqlDbType.VarChar).Value = T_Gold_18PRG.Text
        cmd.Parameters.Add("@Gold_18PRG_Price", SqlDbType.VarChar).Value = T_Gold_18PRG_Price.Text
        cmd.Parameters.Add("@Gold_Platinum", SqlDbType.VarChar).Value = T_Gold_Platinum.Text
        cmd.Parameters.Add("@Gold_Platinum_Price", SqlDbType.VarChar).Value = T_Gold_Platinum_Price.Text
        cmd.Parameters.Add("@Gold_Total_Price", SqlDbType.VarChar).Value = T_Gold_Total_Price.Text
        cmd.Parameters.Add("@Notes", SqlDbType.VarChar).Value = T_Notes.Text
        cmd.Parameters.Add("@Notes_Extra_Cost", SqlDbType.VarChar).Value = T_Notes_Extra_Cost.Text
        cmd.Parameters.Add("@Notes_Extra_Price", SqlDbType.VarChar).Value = T_Notes_Extra_Price.Text
        cmd.Parameters.Add("@Notes_Remarks", SqlDbType.VarChar).Value = T_Remarks.Text
        cmd.Parameters.Add("@FP_Total_Price", SqlDbType.VarChar).Value = T_FP_Total_Price.Text
        cmd.Parameters.Add("@FP_Discount", SqlDbType.VarChar).Value = T_FP_Discount.Text
        cmd.Parameters.Add("@FP_Grand_Total", SqlDbType.VarChar).Value = T_FP_Grand_Total.Text
        cmd.Parameters.Add("@Total_Stone", SqlDbType.VarChar).Value = T_Total_stone.Text
        cmd.Parameters.Add("@Total_Stone_Price", SqlDbType.VarChar).Value = T_Total_Stone_Price.Text
        ' SS_ID holds the SCOPE_IDENTITY value returned when the order was created.
        cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = SS_ID

        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Dim DT As New DataTable
        ' The balance is read only to fill balance_before and balance_after below. Nothing in this
        ' method updates Clients.Account_Balance.
        sql = "Select Account_Balance from Clients where Id=@Id "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Id", SqlDbType.VarChar).Value = C_ID
        adp = New SqlDataAdapter(cmd)
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try

        ' The statement line records the grand total as a debit with a fixed credit of '0', a
        ' fixed Reference of 'Sales Simulation' and Priority '2'. R_ID links the line back to this
        ' order's ID. Each save inserts a new line, so saving the same order twice gives two
        ' debits.
        sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,
            balance_before,balance_after,Reference,C_ID,R_ID,Priority) values 
        (@warehouse,
        @Remarks,@Entry_date,
            @Debit,'0',@balance_before,@balance_after,
            'Sales Simulation',@C_ID,@R_ID,'2')"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@warehouse", SqlDbType.VarChar).Value = Frm_Main.Default_Warehouse.ToString
        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_Remarks.Text
        ' CStr(Now) formats the date with the current culture, so the stored text depends on the
        ' machine's regional settings.
        cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = T_FP_Grand_Total.Text
        cmd.Parameters.Add("@balance_before", SqlDbType.VarChar).Value = DT.Rows(0).ItemArray(0).ToString
        ' Both balance columns get the same pre-read value, so the line shows the balance
        ' unchanged by this debit.
        cmd.Parameters.Add("@balance_after", SqlDbType.VarChar).Value = DT.Rows(0).ItemArray(0).ToString
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
        cmd.Parameters.Add("@R_ID", SqlDbType.VarChar).Value = SS_ID
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Successfully Saved")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Opens the shared lookup form, tagged with Receiver "Sales Simulation" so it knows which
    ''' caller opened it. The form load also calls this directly for new orders.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        Frm_LookUp.Receiver = "Sales Simulation"
        Frm_LookUp.Show()
    End Sub
    ''' <summary>
    ''' Creates the order header and enables the entry groups. The groups are only enabled once
    ''' SS_ID holds a real row ID, so details and the save always have a header to target.
    ''' </summary>
    Private Sub B_Create_Order_Click(sender As Object, e As EventArgs) Handles B_Create_Order.Click
        If C_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is mandatory!")
            Exit Sub
        End If

        Entry_Date = Now()
        ' The batch inserts the row, then SELECT SCOPE_IDENTITY() returns the identity generated
        ' by that insert in this scope, and ExecuteScalar reads it. Counter and the operation-day
        ' fields are copied from Frm_Main.
        sql = " Insert into Sales_Simulation (Entry_Date,C_ID,Delete_Flag,Counter,Operation_Day,Operation_Day_Order_ID)
                Values (@Entry_Date,@C_ID,@Delete_Flag,@Counter,@Operation_Day,@Operation_Day_Order_ID
           ); SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        ' Entry_Date is sent as an NVarChar parameter, so the stored value is Entry_Date converted
        ' to text.
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        cmd.Parameters.Add("@C_ID", SqlDbType.VarChar).Value = C_ID
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"
        cmd.Parameters.Add("@Operation_Day", SqlDbType.VarChar).Value = Frm_Main.Operation_Day
        cmd.Parameters.Add("@Operation_Day_Order_ID", SqlDbType.VarChar).Value = Frm_Main.Operation_Day_Order_ID
        cmd.Parameters.Add("@Counter", SqlDbType.VarChar).Value = Frm_Main.Counter
        con.Open()
        SS_ID = cmd.ExecuteScalar
        con.Close()

        G_STONES.Enabled = True
        G_Labor.Enabled = True
        G_Notes.Enabled = True
        G_STONES.Enabled = True
        G_Settings.Enabled = True
        G_Final_Price.Enabled = True
        G_Gold.Enabled = True
    End Sub
    Private Sub T_Price_Per_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Price_Per_Carat.TextChanged
        Cal_Stone_Price()
    End Sub
    ''' <summary>
    ''' Sets the stone line price to carat × price per carat × number of stones, rounded to 2
    ''' places. Implicit string-to-number conversion does the arithmetic. Example: 1.5 carats at 200
    ''' per carat for 3 stones gives 900. Only carat and price per carat are checked for emptiness.
    ''' An empty or non-numeric value throws, the exception is swallowed, and the previous total
    ''' stays shown.
    ''' </summary>
    Public Sub Cal_Stone_Price()
        Try
            If T_Carat.Text <> "" And T_Price_Per_Carat.Text <> "" Then
                T_Stones_Total_Price.Text = Math.Round(T_Carat.Text * T_Price_Per_Carat.Text * T_NStones.Text, 2)
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged
        ' The per-carat price is looked up before the stone price is recalculated, so the
        ' calculation uses the price matching the new carat value.
        Retrieve_Price_Per_Carat()
        Cal_Stone_Price()
    End Sub
    ''' <summary>
    ''' Soft-deletes a stone line after a Yes/No confirmation whose default button is No. The ID
    ''' comes from the grid's first selected row, not from e.RowIndex, so this needs at least one
    ''' selected row or SelectedRows(0) throws.
    ''' </summary>
    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG1.CellContentClick
        Dim msg, style, title, response
        msg = "Are you sure you want to Delete the Selected Entry ?"
        style = vbYesNo + vbCritical + vbDefaultButton2
        title = "Confirm Delete !"
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)


        If response = vbYes Then ' User chose Yes.

            ' The row is kept and flagged with Delete_Flag '1' plus the delete date and the user
            ' name from the login form. Load_Stone_Details filters on Delete_Flag='0', so the row
            ' drops out of both the grid and the totals.
            sql = " Update Sales_Simulation_Details
                    Set Delete_Flag='1', Delete_Date =@Delete_Date, Delete_User=@Delete_User
                    Where ID =@ID

            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = DG1.Item("ID", DG1.SelectedRows(0).Index).Value.ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Cls_Other_Functions.LocalizedMsgBox("Item Deleted Successfully")
            ' Reloading also rewrites T_Total_Stone_Price, which starts the overall total
            ' recalculation.
            Load_Stone_Details()

        End If
    End Sub
    ''' <summary>
    ''' Labour price is hours × the Labor_Hour unit price, rounded to 2 places. Example: 2.5 hours
    ''' at 40 gives 100. If the text is not numeric, the exception is swallowed and the price box
    ''' keeps its old value.
    ''' </summary>
    Private Sub T_Labor_Hours_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Hours.TextChanged
        If T_Labor_Hours.Text <> "" Then
            Try
                T_Labor_Price.Text = Math.Round((CDbl(T_Labor_Hours.Text) * CDbl(Labor_Hour)), 2)
            Catch x As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' CAD price is the CAD count × CAD_Price from the setup row, rounded to 2 places. Non-numeric
    ''' input leaves the old price.
    ''' </summary>
    Private Sub T_NCAD_TextChanged(sender As Object, e As EventArgs) Handles T_NCAD.TextChanged
        If T_NCAD.Text <> "" Then
            Try
                T_CAD_Price.Text = Math.Round(T_NCAD.Text * CAD_Price, 2)
            Catch

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Setting price is the count × Settings_007, rounded to 2 places. Example: 10 settings at 1.25
    ''' gives 12.5.
    ''' </summary>
    Private Sub T_Setting_07_TextChanged(sender As Object, e As EventArgs) Handles T_Setting_07.TextChanged
        If T_Setting_07.Text <> "" Then
            Try
                T_Setting_07_Price.Text = Math.Round(T_Setting_07.Text * Settings_007, 2)
            Catch

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Any change to the stone total, whether typed or written by Load_Stone_Details, recalculates
    ''' the overall price.
    ''' </summary>
    Private Sub T_Total_Stone_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Stone_Price.TextChanged
        Cal_Total_Price()
    End Sub
    ''' <summary>
    ''' Prepares the form: it applies the language and layout, opens the connection settings, loads
    ''' the unit prices and stone names, then either shows an existing order or starts client
    ''' selection. The prices must load before any TextChanged handler runs its price calculations.
    ''' </summary>
    Private Sub Frm_Operations_Sales_Simulation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is read from the AppSettings key "Connectionstring", not from the
        ' connectionStrings section.
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")

        sql = " SELECT  Settings_007, Settings_020, Settings_050, Settings_1, Settings_15,
            Settings_20, Settings_A20, Platinum_Price, Gram_Price,Gold_9YG, Gold_9WG, Gold_9PRG, 
                Gold_14YG, Gold_14WG, Gold_18YG, Gold_18WG, Gold_18PRG, Labor_Hour, 
                  CAD_Price
                FROM     Setup_Sales_Simulation_Prices  "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' dsPrices is cleared first so reopening the form does not leave the previous rows in
        ' place.
        dsPrices.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsPrices)
        con.Close()

        ' Only the first row of the setup table is used, and there is no Try around this block. If
        ' the setup table is empty, Rows(0) throws and the form load fails.
        Settings_007 = dsPrices.Rows(0).Item("Settings_007").ToString
        Settings_020 = dsPrices.Rows(0).Item("Settings_020").ToString
        Settings_050 = dsPrices.Rows(0).Item("Settings_050").ToString
        Settings_1 = dsPrices.Rows(0).Item("Settings_1").ToString
        Settings_15 = dsPrices.Rows(0).Item("Settings_15").ToString
        Settings_20 = dsPrices.Rows(0).Item("Settings_20").ToString
        Settings_A20 = dsPrices.Rows(0).Item("Settings_A20").ToString
        Gram_Price = dsPrices.Rows(0).Item("Gram_Price").ToString
        Platinum_Price = dsPrices.Rows(0).Item("Platinum_Price").ToString
        Labor_Hour = dsPrices.Rows(0).Item("Labor_Hour").ToString
        CAD_Price = dsPrices.Rows(0).Item("CAD_Price").ToString
        Gold_9YG = dsPrices.Rows(0).Item("Gold_9YG").ToString
        Gold_9WG = dsPrices.Rows(0).Item("Gold_9WG").ToString
        Gold_9PRG = dsPrices.Rows(0).Item("Gold_9PRG").ToString
        Gold_14YG = dsPrices.Rows(0).Item("Gold_14YG").ToString
        Gold_14WG = dsPrices.Rows(0).Item("Gold_14WG").ToString
        Gold_18YG = dsPrices.Rows(0).Item("Gold_18YG").ToString
        Gold_18WG = dsPrices.Rows(0).Item("Gold_18WG").ToString
        Gold_18PRG = dsPrices.Rows(0).Item("Gold_18PRG").ToString
        CB_Stone_Type.Items.Clear()
        ' Stone names are added in ID order, so the combo list follows the table's insertion
        ' order, not alphabetical order.
        sql = " select Stone_Name FROM  Stone_Ranging_Prices  Order by  ID asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        Try
            Dim i As Integer = 0
            ' Do…Loop Until runs the body before testing, so with an empty table Rows(0) throws at
            ' once. The Catch turns that into an empty list.
            Do
                CB_Stone_Type.Items.Add(DT.Rows(i).ItemArray(0).ToString)
                i += 1
            Loop Until i = DT.Rows.Count
        Catch
        End Try

        ' When opened from a report, creating and saving are hidden and the existing order is
        ' loaded for viewing. Otherwise, the client lookup opens immediately, because Create Order
        ' requires a client.
        If Receiver = "Report" Then
            B_Create_Order.Visible = False
            B_SAVE.Visible = False
            Load_Existing_Order()
            T_Client_Name.Focus()
        Else
            BP_Load_Client.Focus()
            B_Load_Client_Click(Nothing, Nothing)
        End If
    End Sub
End Class
