' Shows one client's statement for a date range from CLIENT_STATEMENT, either in a plain view
' (B_Search) or in a view whose gram columns are scaled by 995/750 and whose debits and credits
' are totalled (Button3). All database work shares the sql, connection, command and adapter
' fields. The connection is only created in the Load handler, so no query method can run before
' Load. Printing copies the current grid into the Z_Statement tables and then opens one of the
' print forms. Each print button hides itself when pressed, and only BP_Refresh shows it again.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Printing


Public Class Frm_Accounts_Client_Statement_995
    Dim sql As String
    ''' <summary>
    ''' Built in the Load handler, and each method opens and closes it around its own commands
    ''' instead of keeping it open between calls.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Set by the caller before the form is shown; the value "Clients Report" makes Load fill a
    ''' 30-day statement at once.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Handed unchanged to whichever A4 print form B_Print_A4 opens.
    ''' </summary>
    Public Email As String
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub T_Total_Debit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Debit.KeyPress
        ' Marking every key press as handled stops the user from typing into this total box, while
        ' code can still set its Text.
        e.Handled = True
    End Sub

    Private Sub T_Total_Credit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Credit.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Balance_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Balance.KeyPress
        e.Handled = True
    End Sub

    Private Sub Frm_Accounts_Client_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Item(0) picks the first appSettings entry by position, so reordering the keys in the
        ' config file changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        L_995.Text = "ACCOUNT " & Frm_Main.Main_Gold_Fund_Type & " BALANCE"

        If Receiver = "Clients Report" Then
            ' From starts 30 days before today, and the search is called directly so the form
            ' opens already filled.
            DTP_From.Text = Today.AddDays(-30)
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account.KeyPress
        ' The same key blocking applies to the account, client ID and name boxes, whose text then
        ' only changes from code.
        e.Handled = True
    End Sub

    Private Sub T_Client_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub

    Private Sub B_Print_Gold_Click(sender As Object, e As EventArgs) Handles B_Print_A4.Click
        ' The button stays hidden after this, even when Print_Statement returns False, until
        ' BP_Refresh makes it visible again.
        B_Print_A4.Visible = False

        If Not Print_Statement() Then Exit Sub

        ' The Settle Payment box chooses the layout: checked opens the gold statement form and
        ' unchecked the plain A4 one, and both receive this form's Email.
        If CB_Settle_Payment.Checked = True Then
            Frm_Print_Client_Statement_With_Gold.Email = Email
            Frm_Print_Client_Statement_With_Gold.Show()
        Else
            Frm_Print_Client_Statement_A4.Email = Email
            Frm_Print_Client_Statement_A4.Show()
        End If
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Print_Receipt.Click
        B_Print_Receipt.Visible = False

        If Not Print_Statement() Then Exit Sub

        ' The same checkbox picks the mini form's mode, passed as the receiver text "Gold" or
        ' "Normal".
        If CB_Settle_Payment.Checked = True Then
            Frm_Print_Mini_Client_Statement.receiver = "Gold"
            Frm_Print_Mini_Client_Statement.Show()
        Else
            Frm_Print_Mini_Client_Statement.receiver = "Normal"
            Frm_Print_Mini_Client_Statement.Show()
        End If
    End Sub

    ''' <summary>
    ''' Both Z tables are emptied completely, not only this client's rows, and then rebuilt from the
    ''' current grid. That grid can be either the plain view or the 18K view. A failure is shown and
    ''' returns False, so the callers open no print.
    ''' </summary>
    Public Function Print_Statement() As Boolean
        ' Each statement opens and closes the connection around itself, and no transaction joins
        ' them, so an exception midway leaves whatever rows were already written.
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

            ' The header row stores the client fields and the two pickers' display text,
            ' upper-cased, rather than parsed dates.
            sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Account_Balance_Gold,date_from,date_to) values (@Client_ID,@NAME,@Account_Balance,@Account_Balance_Gold,@Date_From,@Date_To)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", T_Client_ID.Text.ToString)
            cmd.Parameters.AddWithValue("@NAME", T_NAME.Text.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Account_995.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Stopping at Rows.Count - 1 leaves out the grid's last row. Index is a Short, so
            ' above 32,767 rows it overflows and the copy fails.
            Dim index As Short = 0
            ' Print_Statement, the totals loop and the double-click handler all read the grid by
            ' fixed positions (debit at 4, credit at 5, type at 2), so changing a select list or
            ' the grid's columns must keep these positions in step.
            Do While index < DG.Rows.Count - 1
                ' A debit or credit of exactly "0" is blanked so it prints empty; "0.00" does not
                ' match and keeps its value.
                Dim m As String = DG(4, index).Value.ToString
                Dim n As String = DG(5, index).Value.ToString
                If m = "0" Then
                    m = ""
                End If
                If n = "0" Then
                    n = ""
                End If
                m = Format(m, "Standard")
                n = Format(n, "Standard")

                sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after,Debit_G,Credit_G,balance_before_G,balance_after_G,Notes) values (@Entry_Date,@INV_REC,@Debit,@Credit,@Balance_Before,@Balance_After,@Debit_G,@Credit_G,@Balance_Before_G,@Balance_After_G,@Notes)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", DG(1, index).Value.ToString.ToUpper)
                ' The entry type and its number are joined into one field, for example INVOICE and
                ' 1025 give "INVOICE / 1025".
                cmd.Parameters.AddWithValue("@INV_REC", DG(2, index).Value.ToString.ToUpper & " / " & DG(3, index).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Debit", m)
                cmd.Parameters.AddWithValue("@Credit", n)
                ' Balance before is stored as it appears in the grid, while the other amounts go
                ' through the Standard format first.
                cmd.Parameters.AddWithValue("@Balance_Before", DG(6, index).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Balance_After", Format(DG(7, index).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Debit_G", Format(DG(8, index).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Credit_G", Format(DG(9, index).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_Before_G", Format(DG(10, index).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Balance_After_G", Format(DG(11, index).Value.ToString, "Standard"))
                cmd.Parameters.AddWithValue("@Notes", DG(12, index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                index += 1
            Loop
            Return True
        Catch ex As Exception
            ' The exception text is shown, and the False return stops the caller before it opens a
            ' print form.
            LocalizedMsgBox(ex.Message)
            Return False
        Finally
            ' Closing again here covers an exception thrown between an Open and its matching
            ' Close.
            con.Close()
        End Try
    End Function

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' Hide and ID are selected so the hide button and the double-click handler can find them
        ' by column name.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,Debit_Grams, Credit_Grams, Balance_Before_Grams, Balance_After_Grams,Remarks,Warehouse,Hide,ID
        from CLIENT_STATEMENT where  c_id =@C_ID and Entry_DATE between @Date_From and @Date_To   "
        If CB_EXCLUDE.Checked = True Then
            ' A null Hide counts as visible, so rows that were never flagged stay in the statement
            ' when hidden rows are excluded.
            sql += " and (Hide <> '1' Or Hide is null) "
        End If
        ' Rows come in ID order rather than by Entry_date.
        sql += " ORDER BY ID ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", T_Client_ID.Text)
        ' The bounds are date values with a time set so the whole To day is included.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill leaves the connection open because it was already open when called, which is
            ' why the Finally block closes it.
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"
        End With

        ' Only the first seven columns get fixed widths; the rest keep whatever width the grid
        ' gives them.
        DG.Columns(0).Width = 220
        DG.Columns(1).Width = 200
        DG.Columns(2).Width = 80
        DG.Columns(3).Width = 200
        DG.Columns(4).Width = 200
        DG.Columns(5).Width = 200
        DG.Columns(6).Width = 200

        DG.Visible = True
        T_Account.Text = Format(T_Account.Text, "Standard")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Each gram column is multiplied by 995 and then divided by 750, so 7.5 becomes 9.95,
        ' while the money columns stay as stored. ID comes before Hide here, the reverse of the
        ' plain query, and this works because both are looked up by name.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,
                   DEBIT_GRAMS*995/750 as [DR GOLD],CREDIT_GRAMS*995/750 as [CR GOLD],
            BALANCE_BEFORE_GRAMS*995/750 as [Balance Before GOLD],BALANCE_AFTER_GRAMS*995/750 as [Balance After GOLD],
            Remarks,Warehouse,ID,Hide  from CLIENT_STATEMENT where  c_id =@C_ID and Entry_DATE between @Date_From and @Date_To  "
        If CB_EXCLUDE.Checked = True Then
            sql += " and (Hide <> '1' Or Hide is null) "
        End If
        sql += "ORDER BY ID ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", T_Client_ID.Text)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"
        End With

        DG.Columns(0).Width = 220
        DG.Columns(1).Width = 200
        DG.Columns(2).Width = 80
        DG.Columns(3).Width = 200
        DG.Columns(4).Width = 200
        DG.Columns(5).Width = 200
        DG.Columns(6).Width = 200

        ' N2 shows two decimals with group separators on columns 6 to 9.
        DG.Columns(6).DefaultCellStyle.Format = "N2"
        DG.Columns(7).DefaultCellStyle.Format = "N2"
        DG.Columns(8).DefaultCellStyle.Format = "N2"
        DG.Columns(9).DefaultCellStyle.Format = "N2"

        DG.Visible = True


        ' The totals restart from zero on each run, so repeated clicks do not add up.
        T_Total_Debit.Text = "0"
        T_Total_Credit.Text = "0"
        T_Total_Balance.Text = "0"
        Try
            Dim index As Integer = 0
            ' A blank cell counts as zero. Any other conversion error on a row ends the loop through
            ' the empty Catch, and the totals keep whatever was summed up to that row.
            Do
                ' Each pass reads the running total back from the box with CDbl and adds this
                ' row's value, so the text box itself serves as the accumulator.
                T_Total_Debit.Text = CDbl(T_Total_Debit.Text) + If(DG(4, index).Value.ToString.Trim = "", 0.0, CDbl(DG(4, index).Value.ToString))
                T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + If(DG(5, index).Value.ToString.Trim = "", 0.0, CDbl(DG(5, index).Value.ToString))

                ' Only rows reached before the loop ends get the white background, black text and
                ' 29-pixel height.
                DG.Rows(index).DefaultCellStyle.BackColor = Color.White
                DG.Rows(index).Height = 29
                DG.Rows(index).DefaultCellStyle.ForeColor = Color.Black
                index += 1
            Loop Until index = DG.Rows.Count
        Catch ex As Exception

        End Try
        ' The balance is total debit minus total credit. For example, 1500 and 400 give 1100,
        ' shown as 1,100.00 after formatting. With no rows, the first cell access fails, the Catch
        ' swallows it, and all three boxes show 0.00.
        T_Total_Balance.Text = T_Total_Debit.Text - T_Total_Credit.Text
        T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
        T_Total_Debit.Text = Format(T_Total_Debit.Text, "Standard")
        T_Total_Credit.Text = Format(T_Total_Credit.Text, "Standard")
        T_Account.Text = Format(T_Account.Text, "Standard")
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        B_Hide_Row.Visible = True
        ' The button caption records which action it will take, and B_Hide_Row_Click branches on
        ' that exact text, so the two strings must stay identical.
        If DG("Hide", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
            B_Hide_Row.Text = "SHOW TRANSACTION"
        Else
            B_Hide_Row.Text = "HIDE TRANSACTION"
        End If
    End Sub

    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        B_Print_A4.Visible = True
        B_Print_Receipt.Visible = True
    End Sub

    Private Sub B_Hide_Row_Click(sender As Object, e As EventArgs) Handles B_Hide_Row.Click
        If B_Hide_Row.Text = "HIDE TRANSACTION" Then
            If LocalizedMsgBox("Are you sure you want to hide this transaction ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = " Update Client_Statement Set Hide=1 where id =  @ID  "
                cmd = New SqlCommand(sql, con)
                ' The row is found through the ID column by name, so this works whichever view
                ' filled the grid.
                cmd.Parameters.AddWithValue("@ID", DG("ID", DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The reload always goes through the plain search, so a grid showing the 995 view
                ' switches back to the plain view. With Exclude checked, a newly hidden row drops
                ' out.
                B_Search_Click(Nothing, Nothing)
            End If
        Else
            If LocalizedMsgBox("Are you sure you want to Show this transaction ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = "Update Client_Statement Set Hide=0 where id =  @ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG("ID", DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                B_Search_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub DG_DoubleClick(sender As Object, e As EventArgs) Handles DG.DoubleClick
        Dim v1 As String
        Dim v2 As String
        ' Column 2 holds the entry type and column 3 its number. The comparisons below are exact
        ' and case-sensitive, so "Invoice" falls through to the last branch.
        v1 = DG(2, DG.SelectedRows(0).Index).Value.ToString.Trim
        v2 = DG(3, DG.SelectedRows(0).Index).Value.ToString.Trim
        If v1 = "INVOICE" Then
            Frm_lookUp_Invoice.receiver = "Report"
            Frm_lookUp_Invoice.Show()
            Frm_lookUp_Invoice.T_Invoice_Number.Text = v2
            Frm_lookUp_Invoice.B_Search_Click(Nothing, Nothing)
            ' Selecting row 0 and calling the lookup's click handler opens the first match as if
            ' the user had clicked it.
            Frm_lookUp_Invoice.DG.Rows(0).Selected = True
            Frm_lookUp_Invoice.DG_CellContentClick(Nothing, Nothing)
            ' Only this branch closes the statement form after opening the other one.
            Me.Close()
        ElseIf v1 = "INVOICE SERVICE" Then
            If Application.OpenForms.OfType(Of Frm_Reports_Polish_Orders_Details).Any Then
                LocalizedMsgBox("Please Close the Services Report first", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Frm_Reports_Polish_Orders_Details.Show()
            Frm_Reports_Polish_Orders_Details.T_Invoice_ID.Text = v2
            ' The other form receives this form's From picker object itself rather than just its
            ' date.
            Frm_Reports_Polish_Orders_Details.DTP_From = DTP_From
            Frm_Reports_Polish_Orders_Details.B_Load_Sales_Click(Nothing, Nothing)

        ElseIf v1 = "Consignment" Then
            ' The guard checks the consignment order form, while the form opened below is the
            ' consignment lookup.
            If Application.OpenForms.OfType(Of Frm_Operations_Consignment_Order).Any Then
                LocalizedMsgBox("Please Close the Consignment Order first", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Frm_Lookup_Consignment.receiver = "Report"
            Frm_Lookup_Consignment.Show()
            Frm_Lookup_Consignment.T_Invoice_Number.Text = v2
            Frm_Lookup_Consignment.B_Search_Click(Nothing, Nothing)
            Frm_Lookup_Consignment.DG.Rows(0).Selected = True
            Frm_Lookup_Consignment.DG_CellContentClick(Nothing, Nothing)

        Else
            LocalizedMsgBox("Option currently available for Invoices Only")
        End If
    End Sub

End Class
