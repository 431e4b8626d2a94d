' Shows one client's account statement for a date range and lets the user print it, hide or show
' single entries, reprint a document, or open the transaction behind a row. B_Search_Click fills
' the grid DG from CLIENT_STATEMENT and is the hub: Load, the hide/show button and the caller all
' run it. The fields sql, con, cmd and adp are shared by every handler, and each one opens and
' closes the same connection around its own command. Print_Statement copies the grid into the
' Z_Statement staging tables and sets Statement_Staged, which the two print buttons check before
' they open a report form.
Imports System.Data.SqlClient

Public Class Frm_Accounts_Client_Statement
    ''' <summary>
    ''' Holds whichever SQL text the running handler last built; every handler overwrites it before
    ''' use.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in Load, so no handler that touches the database can run before the form has
    ''' loaded.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' False until Print_Statement has staged the header and every detail row; the print buttons
    ''' open their report only when it is True.
    ''' </summary>
    Dim Statement_Staged As Boolean
    ''' <summary>
    ''' Set by the opening form before Show; the value "Clients Report" makes Load pre-fill the
    ''' start date and search at once.
    ''' </summary>
    Public Receiver As String
    Public email As String

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Marking the key as handled drops each typed character, so the total boxes are filled only by
    ''' code and not by typing.
    ''' </summary>
    Private Sub T_Total_Debit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Debit.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Credit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Credit.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Balance_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Balance.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Translation and layout run before the connection is built. The connection string is the
    ''' first entry in the application settings, read by index rather than by key.
    ''' </summary>
    Private Sub Frm_Accounts_Client_Statement_Load(sender As Object, e As EventArgs) Handles Me.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection()
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)

        ' The caller must have filled T_Client_ID before Show, because the automatic search reads
        ' it. The end date stays as the picker already shows it.
        If Receiver = "Clients Report" Then
            DTP_From.Text = Today.AddDays(-30)
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub



    Private Sub Button1_Click(sender As Object, e As EventArgs)

        Me.Close()
    End Sub

    ''' <summary>
    ''' The account, client ID and name boxes swallow keystrokes the same way, so their values come
    ''' only from the code that opens this form.
    ''' </summary>
    Private Sub T_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Client_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Rebuilds the query on each call, so the Exclude box and the date pickers take effect on the
    ''' next search. The grid columns are read at one position past their place in the select list:
    ''' Reference at 2, REF# at 3, Hide at 10 and ID at 11.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,Remarks,
                Warehouse,Hide,ID  from CLIENT_STATEMENT where 
c_id =@C_ID and Entry_DATE between @Date_From and @Date_To  "
        If CB_EXCLUDE.Checked Then
            ' Keeps rows whose Hide is anything but '1', including NULL. Without the IS NULL test,
            ' entries that were never flagged would drop out, because comparing NULL gives no
            ' match.
            sql &= " and (Hide <> '1' Or Hide is null) "
        End If
        ' Ordering by ID keeps the entries in the order they were recorded, so BALANCE_BEFORE and
        ' BALANCE_AFTER read as a running chain from top to bottom.
        sql += "ORDER BY ID ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", T_Client_ID.Text)
        ' The dates are sent as date values with a time set, so the range covers the whole first and
        ' last day up to 23:59:59.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Catch ex As Exception
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
            ' On a failure the old grid contents stay as they were and none of the formatting
            ' below runs.
            Exit Sub
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"
            DG.Columns(1).Width = 220
            DG.Columns(2).Width = 200
            DG.Columns(3).Width = 80
            DG.Columns(4).Width = 200
            DG.Columns(5).Width = 200
            DG.Columns(6).Width = 200
            DG.Columns(7).Width = 200
        End With
        DG.Visible = True
        ' Hides the ID column at grid index 11, which the hide and show updates still read.
        DG.Columns(11).Visible = False

        ' Paints in yellow every row whose Hide cell is "1". With no rows, or when a cell has no
        ' value, DG(10, count) throws and the empty Catch ends the loop at that row.
        Try
            Dim count As Integer = 0
            Do
                If DG(10, count).Value.ToString.Trim = "1" Then
                    DG.Rows(count).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(count).DefaultCellStyle.ForeColor = Color.Black
                End If
                count += 1
            Loop Until count = DG.Rows.Count
        Catch
        End Try

        ' Reformats the balance text with the named "Standard" number format.
        T_Account.Text = Format(T_Account.Text, "Standard")


    End Sub
    ''' <summary>
    ''' Empties both staging tables, writes one header row, then writes one detail row per grid row.
    ''' The report forms read only these tables. A failure partway through leaves them partly
    ''' filled, and Statement_Staged stays False.
    ''' </summary>
    Sub Print_Statement()
        Statement_Staged = False
        Try
            sql = " Truncate table Z_Statement "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Truncate table Z_Statement_DETAILS "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Balance,date_from,date_to) values (@Client_ID,@NAME,@Account_Balance,@Balance,@Date_From,@Date_To)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", T_Client_ID.Text.ToString)
            cmd.Parameters.AddWithValue("@NAME", T_NAME.Text.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text.ToUpper())
            cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim ss As Integer = 0
            Dim dbt As String
            Dim cdt As String
            ' Stops at Rows.Count - 1, so the last grid row is never staged.
            Do While ss < DG.Rows.Count - 1
                dbt = DG(4, ss).Value.ToString
                cdt = DG(5, ss).Value.ToString

                ' Only an exact "0" becomes blank, so a zero debit or credit prints empty. A value
                ' such as "0.00" does not match and is printed as it stands.
                If dbt = "0" Then
                    dbt = ""
                End If
                If cdt = "0" Then
                    cdt = ""
                End If

                dbt = Format(dbt, "Standard")
                cdt = Format(cdt, "Standard")

                sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after,Notes) values (@Entry_Date,@INV_REC,@Debit,@Credit,@Balance_Before,@Balance_After,@Notes)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", DG(1, ss).Value.ToString.ToUpper)
                ' Joins the reference type and number into one column, for example "INVOICE" and
                ' "125" give "INVOICE / 125".
                cmd.Parameters.AddWithValue("@INV_REC", DG(2, ss).Value.ToString.ToUpper & " / " & DG(3, ss).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Debit", dbt)
                cmd.Parameters.AddWithValue("@Credit", cdt)
                cmd.Parameters.AddWithValue("@Balance_Before", DG(6, ss).Value.ToString.ToUpper)
                ' Only the balance after is formatted with "Standard"; the balance before is
                ' copied upper-cased as it appears in the grid.
                cmd.Parameters.AddWithValue("@Balance_After", Format(DG(7, ss).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Notes", DG(8, ss).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ss += 1
            Loop
            Statement_Staged = True

        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub

    ''' <summary>
    ''' Hides its own button before staging, so it cannot be pressed again until BP_Refresh shows
    ''' it. The A4 report opens only when staging finished.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Print_A4.Click
        B_Print_A4.Visible = False
        Print_Statement()
        If Statement_Staged Then
            Frm_Print_Client_Statement.Show()
        End If
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the hide/show button and sets its caption from the Hide cell of the first selected
    ''' row. B_Hide_Row_Click decides what to do by comparing this exact caption text.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        B_Hide_Row.Visible = True
        Dim Temp As String = DG(10, DG.SelectedRows(0).Index).Value.ToString.Trim
        If DG(10, DG.SelectedRows(0).Index).Value.ToString.Trim <> "1" Then
            B_Hide_Row.Text = "HIDE TRANSACTION"
        Else
            B_Hide_Row.Text = "SHOW TRANSACTION"
        End If
    End Sub

    ''' <summary>
    ''' Reprints the document behind the selected row by loading its data into DG_TEMP and filling
    ''' the matching print form. Only "INVOICE" and "Receipt" are handled, and only the first result
    ''' row is used. The empty Catch hides every failure, including a query that returns no row.
    ''' </summary>
    Private Sub B_Reprint_Click(sender As Object, e As EventArgs) Handles B_Reprint.Click

        Try
            Dim refType As String = DG(2, DG.SelectedRows(0).Index).Value.ToString.Trim
            Dim ID As String = DG(3, DG.SelectedRows(0).Index).Value.ToString.Trim

            ' These comparisons are exact and case-sensitive. Reprint matches "Receipt", while the
            ' double-click handler below matches "Receipt Voucher".
            If refType = "INVOICE" Then
                sql = " select I_ID ,O_Date ,c.Name,C.id,C.Mobile,C.address,account_balance,Total,Email from Clients c, Order_Main S where  C.ID = S.C_ID and I_ID=@ID  and S.Delete_Flag='0' "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP.DataSource = dt
                Frm_Operations_Sales_Order.Receiver = "Report"
                ' DG_TEMP is read one position past the select list as well: I_ID at 1, O_Date at
                ' 2, Total at 8 and Email at 9.
                Frm_Operations_Sales_Order.I_ID = DG_TEMP(1, 0).Value.ToString
                Frm_Operations_Sales_Order.Entry_date = DG_TEMP(2, 0).Value.ToString
                Frm_Operations_Sales_Order.T_Client_Name.Text = DG_TEMP(3, 0).Value.ToString
                Frm_Operations_Sales_Order.C_ID = DG_TEMP(4, 0).Value.ToString
                Frm_Operations_Sales_Order.T_Total.Text = DG_TEMP(8, 0).Value.ToString
                Frm_Operations_Sales_Order.Mobile = DG_TEMP(5, 0).Value.ToString
                Frm_Operations_Sales_Order.Email = DG_TEMP(9, 0).Value.ToString
                Frm_Operations_Sales_Order.Show()

            ElseIf refType = "Receipt" Then
                sql = "select temp.* from (select distinct(Receipt_number) as [RECEIPT#],Value_date as [DATE], Name as [NAME],C.ID, c.mobile,c.address,c.Account_Balance,C.Account_Balance_Gold from Client_Payment_Details p, Clients C where  P.c_iD=C.ID AND Receipt_Number = @ID) temp order by temp.RECEIPT# desc"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP.DataSource = dt
                ' The flag from the main form chooses between two receipt voucher forms. Only the
                ' one for "1" also receives the column Account_Balance_Gold, shown in
                ' T_Account_995.
                If Frm_Main.Client995.Trim = "1" Then

                    Frm_Accounts_Client_Receipt_Voucher_995.RECEIVER = "PRINT"

                    Frm_Accounts_Client_Receipt_Voucher_995.T_Receipt_Number.Text = DG_TEMP(1, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher_995.DTP_Entry_Date.Text = String.Format("{0:d}", DG_TEMP(2, 0).Value)
                    Frm_Accounts_Client_Receipt_Voucher_995.T_Client_NAME.Text = DG_TEMP(3, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher_995.T_C_ID.Text = DG_TEMP(4, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher_995.Mobile = DG_TEMP(5, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher_995.Address = DG_TEMP(6, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher_995.T_Account_USD.Text = DG_TEMP(7, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher_995.T_Account_995.Text = DG_TEMP(8, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher_995.Show()
                Else

                    Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "PRINT"

                    Frm_Accounts_Client_Receipt_Voucher.T_Receipt_Number.Text = DG_TEMP(1, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.DTP_Entry_Date.Text = String.Format("{0:d}", DG_TEMP(2, 0).Value)
                    Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = DG_TEMP(3, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = DG_TEMP(4, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Mobile = DG_TEMP(5, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Address = DG_TEMP(6, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = DG_TEMP(7, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Show()

                End If

            End If
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Sets Hide to 1 or 0 on the Client_Statement row whose ID is in grid column 11, after a
    ''' Yes/No prompt that defaults to No. It then searches again, so the row's colour and the
    ''' Exclude filter reflect the change.
    ''' </summary>
    Private Sub B_Hide_Row_Click(sender As Object, e As EventArgs) Handles B_Hide_Row.Click

        If B_Hide_Row.Text = "HIDE TRANSACTION" Then
            If LocalizedMsgBox("Are you sure you want to hide this transaction ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = " Update Client_Statement Set Hide=1 where id =  @ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG(11, DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                B_Search_Click(Nothing, Nothing)
            End If
        Else
            If LocalizedMsgBox("Are you sure you want to Show this transaction ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = "Update Client_Statement Set Hide=0 where id =  @ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG(11, DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                B_Search_Click(Nothing, Nothing)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works like the A4 button but opens the small statement report, and hides B_Print_Receipt
    ''' until BP_Refresh shows it again.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles B_Print_Receipt.Click
        B_Print_Receipt.Visible = False
        Print_Statement()
        If Statement_Staged Then
            Frm_Print_Mini_Client_Statement.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shows both print buttons again, which is the only way to print a second time after either
    ''' button has hidden itself.
    ''' </summary>
    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        B_Print_Receipt.Visible = True
        B_Print_A4.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the source form for the selected row's reference type and passes the REF# number. Each
    ''' branch refuses to run while its target form is already open, because it fills and drives
    ''' that form's shared default instance.
    ''' </summary>
    Private Sub DG_DoubleClick(sender As Object, e As EventArgs) Handles DG.DoubleClick

        Dim refType As String = DG(2, DG.SelectedRows(0).Index).Value.ToString.Trim
        Dim ID As String = DG(3, DG.SelectedRows(0).Index).Value.ToString.Trim

        If refType = "INVOICE" Then
            If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any Then
                LocalizedMsgBox("Please Close the Sales Order first", MsgBoxStyle.Information, "")
            Else
                ' Sets the mode, shows the lookup, fills the invoice number, runs its search, then
                ' selects the first row and calls its cell-click handler directly. This chain
                ' needs the search to return at least one row.
                Frm_lookUp_Invoice.receiver = "Report"
                Frm_lookUp_Invoice.Show()
                Frm_lookUp_Invoice.T_Invoice_Number.Text = ID
                Frm_lookUp_Invoice.B_Search_Click(Nothing, Nothing)
                Frm_lookUp_Invoice.DG.Rows(0).Selected = True
                Frm_lookUp_Invoice.DG_CellContentClick(Nothing, Nothing)
            End If
        ElseIf refType = "INVOICE SERVICE" Then
            If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Reports_Polish_Orders_Details).Any Then
                LocalizedMsgBox("Please Close the Services Report first", MsgBoxStyle.Information, "")
            Else
                Frm_Reports_Polish_Orders_Details.Show()
                Frm_Reports_Polish_Orders_Details.T_Invoice_ID.Text = ID
                ' This copies the picker's date, not the control itself.
                Frm_Reports_Polish_Orders_Details.DTP_From.Value = DTP_From.Value
                Frm_Reports_Polish_Orders_Details.B_Load_Sales_Click(Nothing, Nothing)
            End If
        ElseIf refType = "Consignment" Then
            If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Consignment_Order).Any Then
                LocalizedMsgBox("Please Close the Consignment Order first", MsgBoxStyle.Information, "")
            Else
                ' Follows the same sequence as the invoice branch, but on the consignment lookup.
                Frm_Lookup_Consignment.receiver = "Report"
                Frm_Lookup_Consignment.Show()
                Frm_Lookup_Consignment.T_Invoice_Number.Text = ID
                Frm_Lookup_Consignment.B_Search_Click(Nothing, Nothing)
                Frm_Lookup_Consignment.DG.Rows(0).Selected = True
                Frm_Lookup_Consignment.DG_CellContentClick(Nothing, Nothing)
            End If
        ElseIf refType = "Valuation" Then
            If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Appraisal).Any Then
                LocalizedMsgBox("Please Close the Appraisal / Valuation form first", MsgBoxStyle.Information, "")
            Else
                ' The ID and mode are set before Show, so the appraisal form can read them when it
                ' loads.
                Frm_Operations_Appraisal.A_ID = ID
                Frm_Operations_Appraisal.Receiver = "revisit"
                Frm_Operations_Appraisal.Show()
            End If
        ElseIf refType = "Sales Simulation" Then
            If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Sales_Simulation).Any Then
                LocalizedMsgBox("Please Close the Sales Simulation form first", MsgBoxStyle.Information, "")

            Else
                Frm_Operations_Sales_Simulation.SS_ID = ID
                Frm_Operations_Sales_Simulation.Receiver = "Report"
                Frm_Operations_Sales_Simulation.Show()
            End If
        ElseIf refType = "Receipt Voucher" Then
            If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Lookup_RV).Any Then
                LocalizedMsgBox("Please Close the LookUp Form form first", MsgBoxStyle.Information, "")
            Else
                ' The receipt number is entered before Show and the search runs after it, so the
                ' lookup opens already showing the voucher.
                Frm_Lookup_RV.T_Receipt_Number.Text = ID
                Frm_Lookup_RV.receiver = "PRINT"
                Frm_Lookup_RV.Show()
                Frm_Lookup_RV.B_Search_Click(Nothing, Nothing)
            End If
        Else
            ' Reference types not named above, including "Receipt", reach this message.
            LocalizedMsgBox("Option currently Not available for this transaction Type")
        End If

    End Sub

    Private Sub DG_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles DG.DefaultValuesNeeded

    End Sub
End Class
