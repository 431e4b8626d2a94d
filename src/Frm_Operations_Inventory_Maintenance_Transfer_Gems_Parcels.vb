' Moves a carat amount from one gem parcel to another, where each parcel is found by barcode and
' warehouse. The user first searches both sides to load their current carats, then confirms the
' transfer. The transfer adds the amount to the target row, logs it, subtracts it from the source
' row and logs that too, all in one SQL transaction. All handlers share one connection and a set
' of command fields, and each handler opens and closes the connection itself.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Inventory_Maintenance_Transfer_Gems_Parcels


    ''' <summary>
    ''' Shared by every handler. Each handler overwrites these before use, so no handler relies on
    ''' values left by another.
    ''' </summary>
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Set only when the transfer handler opens a closed connection. It is reset to Nothing first,
    ''' so the Catch block rolls back only a transaction begun in this click.
    ''' </summary>
    Dim transaction As SqlClient.SqlTransaction = Nothing
    ''' <summary>
    ''' A string flag where "0" means success and "1" means the last transfer failed.
    ''' </summary>
    Dim Transaction_Failed As String = "0"


    Private Sub Frm_Operations_Inventory_Maintenance_Transfer_Gems_Parcels_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Translation runs before layout and hover text, so the later steps work on the
        ' switched-language captions.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' The connection string is the first entry in appSettings, taken by index and not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        CB_Warehouse_From.Items.Clear()
        ' Both combos bind to the same DataTable. The To combo has its own BindingContext, so each
        ' combo keeps its own position.
        CB_Warehouse_From.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_From.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Setting Text picks the row whose Warehouse matches the user's default warehouse.
        CB_Warehouse_From.Text = Frm_Main.Default_Warehouse.ToString

        CB_Warehouse_To.Items.Clear()
        CB_Warehouse_To.BindingContext = New BindingContext()
        CB_Warehouse_To.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse_To.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse_To.Text = Frm_Main.Default_Warehouse.ToString

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes the form without saving anything.
        Me.Close()
    End Sub

    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click


        If T_Barcode_From.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode From Is Mandatory")
            Exit Sub
        End If

        If T_Barcode_To.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode To Is Mandatory")
            Exit Sub
        End If

        If CB_Warehouse_From.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse From Is Mandatory")
            Exit Sub
        End If

        If CB_Warehouse_To.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse To Is Mandatory")
            Exit Sub
        End If

        If T_Carat_Transfer.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Carat Amount Is Mandatory")
            Exit Sub
        End If

        ' The current-carat boxes are read-only and filled only by a search. If one is empty, that
        ' side was never found. Editing a barcode or warehouse clears its value, so it must be searched
        ' again.
        If T_Current_Carats_To.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode To Is Not Searched Yet")
            Exit Sub
        End If

        If T_Current_Carats_From.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Barcode From Is Not Searched Yet")
            Exit Sub
        End If


        ' The amount must be a number greater than zero and no more than the available amount.
        ' CDbl uses the current culture.
        If Not IsNumeric(T_Carat_Transfer.Text) OrElse CDbl(T_Carat_Transfer.Text) <= 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Carat Amount Must Be Greater Than Zero")
            Exit Sub
        End If

        ' Compares numbers, not strings. With 2.5 carats available, a request of 3 is rejected,
        ' while 2.5 is allowed and would leave the source at zero.
        If CDbl(T_Carat_Transfer.Text) > CDbl(T_Current_Carats_From.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Carat Amount To Transfer > Available Amount")
            Exit Sub
        End If

        Dim message, style, title
        Dim myValue

        ' Set prompt.
        message = "Are you sure you want to complete the transfer ?"
        ' Set style.
        style = 276
        ' Set title.
        title = "Confirm Update !"
        ' Style 276 is YesNo (4) plus the critical icon (16) plus second-button default (256), so
        ' pressing Enter answers No.
        myValue = Cls_Other_Functions.LocalizedMsgBox(message, style, title)

        If myValue = vbYes Then

            Try

                transaction = Nothing
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If


                Transaction_Failed = "0"

                ' The update matches the same active row as the search: barcode, warehouse and
                ' delete flag.
                sql = "Update Stones_Inventory set Carat = Carat + @Carat
                    where Barcode = @Barcode and warehouse=@Warehouse and delete_Flag='0' "
                ' The target side is updated before the source. Because all four statements share
                ' the transaction, the order does not matter for the final state.
                cmd = New SqlCommand(sql, con)
                ' The raw textbox text is sent here, not the CDbl value checked above.
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat_Transfer.Text
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode_To.Text
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse_To.Text
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                Dim Remarks As String = "Transfer From Barcode " + T_Barcode_From.Text + " "

                sql = " Insert into Gems_Audit_Log (Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "


                cmd = New SqlClient.SqlCommand(sql, con)
                ' The entry date is stored as the local-format string of Now, not as a typed date.
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = (T_Barcode_To.Text)
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = ("")
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = ("Inventory Transfer Carats Between Parcels")
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = CDbl(T_Carat_Transfer.Text)
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = ("")
                ' The balance is worked out in the client from the value found by the search, not
                ' read back after the update. With 4.0 searched and 2.5 moved, it logs 6.5. If the
                ' row changed after the search, the log can differ from the stored Carat.
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = CDbl(T_Current_Carats_To.Text) + CDbl(T_Carat_Transfer.Text)
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = ("")
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = (CB_Warehouse_To.Text)
                cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = (Remarks)

                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' The amount comes from the same text as the add step, so the total across both
                ' rows stays the same.
                sql = "Update Stones_Inventory set Carat = Carat - @Carat
                    where Barcode = @Barcode and warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Carat", SqlDbType.NVarChar).Value = T_Carat_Transfer.Text
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode_From.Text
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse_From.Text
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                Dim Remarks2 As String = "Transfer To Barcode " + T_Barcode_To.Text + " "

                sql = " Insert into Gems_Audit_Log (Remarks,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@Remarks,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = (T_Barcode_From.Text)
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = ("")
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = ("Inventory Transfer Carats Between Parcels")
                ' Unary minus on a String makes VB convert the text to Double first, so "2.5" is
                ' logged as -2.5.
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = (-(T_Carat_Transfer.Text))
                cmd.Parameters.Add("@Stones", SqlDbType.NVarChar).Value = ("")
                ' Subtracting two Strings converts both to Double. With 10.5 searched and 2.5
                ' moved, the source balance logged is 8.
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = (T_Current_Carats_From.Text) - (T_Carat_Transfer.Text)
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = ("")
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = (CB_Warehouse_From.Text)
                cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = (Remarks2)

                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Transaction_Failed is only set to "1" in Catch, so it is always "0" here. The
                ' success message and clearing of the fields run after Commit.
                transaction.Commit()

                If Transaction_Failed = "0" Then

                    ' All five parcel fields are cleared, so the next transfer needs fresh
                    ' searches. The warehouse combos keep their selection.
                    Cls_Other_Functions.LocalizedMsgBox("Carats Transfered Succcessfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")

                    T_Barcode_From.Clear()
                    T_Carat_Transfer.Clear()
                    T_Current_Carats_From.Clear()
                    T_Barcode_To.Clear()
                    T_Current_Carats_To.Clear()

                End If


            Catch ex As Exception

                ' Any exception from the four statements undoes all of them. This keeps the two
                ' inventory rows and their audit entries consistent.
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If


                ' The connection is closed here and again in Finally. The State check makes the
                ' second close a no-op.
                If con.State = ConnectionState.Open Then con.Close()

                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            Finally

                If con.State = ConnectionState.Open Then con.Close()



            End Try
        End If


    End Sub

    ''' <summary>
    ''' Loads the source parcel's current carats. The query uses the same three filters as the
    ''' transfer's update.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        sql = "Select ID,Barcode,Carat 
            from Stones_Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode_From.Text
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse_From.Text
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' The timeout is set after the adapter is built. This still takes effect because the
        ' adapter holds this same command object.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        Try
            con.Open()
            ' The select is executed once here and again by Fill. Only the Fill result is used.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try


        ' When there is no match, the source fields are cleared, including the transfer amount,
        ' and the user must enter the barcode again.
        If dt.Rows.Count = 0 Then

            Cls_Other_Functions.LocalizedMsgBox("Barcode Doesn't Exist")
            T_Barcode_From.Clear()
            T_Carat_Transfer.Clear()
            T_Current_Carats_From.Clear()

        Else
            ' Column index 2 is Carat in the select list. If more than one active row matches,
            ' only the first is used.
            T_Current_Carats_From.Text = dt.Rows(0).ItemArray(2).ToString
        End If

    End Sub

    ''' <summary>
    ''' Loads the target parcel's current carats, mirroring the source search. It does not clear the
    ''' transfer amount when the barcode is not found.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        sql = "Select ID,Barcode,Carat 
            from Stones_Inventory where delete_Flag='0' and Barcode=@Barcode 
            and warehouse=@Warehouse "


        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Barcode_To.Text
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse_To.Text
        adp = New SqlClient.SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try


        If dt.Rows.Count = 0 Then

            Cls_Other_Functions.LocalizedMsgBox("Barcode Doesn't Exist")
            T_Barcode_To.Clear()
            T_Current_Carats_To.Clear()

        Else
            ' This value is the base for the target's CT_Balance in the audit log.
            T_Current_Carats_To.Text = dt.Rows(0).ItemArray(2).ToString
        End If

    End Sub

    ''' <summary>
    ''' One handler serves both the barcode box and the warehouse combo on the source side, so
    ''' changing either key drops the loaded carats.
    ''' </summary>
    Private Sub T_Barcode_From_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_From.TextChanged, CB_Warehouse_From.TextChanged
        T_Current_Carats_From.Clear()
    End Sub

    ''' <summary>
    ''' This is the target-side counterpart: changing the barcode or the warehouse clears the
    ''' searched carats.
    ''' </summary>
    Private Sub T_Barcode_To_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_To.TextChanged, CB_Warehouse_To.TextChanged
        T_Current_Carats_To.Clear()
    End Sub
End Class
