' Shows one client's statement for a date range from CLIENT_STATEMENT in a grid, totals its money
' debit and credit, hides or re-shows single transactions, stages the statement into the
' Z_Statement tables for printing, and opens the source document of a row on double click. All
' queries share one connection, made at Load, and the sql, cmd and adp fields, which every method
' overwrites. Each command opens and closes that connection around itself, so it is closed between
' calls. Load must run before any query. Printing reads the rows already in the grid, so a search
' must come first.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Accounts_Client_Statement_Silver
    ''' <summary>
    ''' Scratch fields reused by every query method. Each method builds a new command here, so one
    ''' query method must be done with them before it calls another.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once at Load from the first appSettings entry. It is never held open between
    ''' statements.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Read only at Load. The value "Clients Report" presets the From date and runs the search, so
    ''' it must be set before Show.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Passed on to the A4 and gold print forms.
    ''' </summary>
    Public email As String

    ''' <summary>
    ''' Swallowing every keypress keeps the total boxes from being typed into, while code can still
    ''' set their Text.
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

    Private Sub Frm_Accounts_Client_Statement_Silver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        L_995.Text = "ACCOUNT " & Frm_Main.Main_Gold_Fund_Type & " BALANCE"
        If Receiver = "Clients Report" Then
            ' Only the From date moves back 30 days from today. The To date is left as it is.
            DTP_From.Text = Today.AddDays(-30)

            ' Calls the search handler directly. This fills the grid but not the totals, which
            ' only Button3 computes.
            B_Search_Click(Nothing, Nothing)


        End If
    End Sub

    Private Sub T_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Client_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub

    Private Sub B_Print_Gold_Click(sender As Object, e As EventArgs) Handles B_Print_A4.Click
        ' The button stays hidden until BP_Refresh is clicked, so printing again from it needs a
        ' refresh first.
        B_Print_A4.Visible = False

        ' On False the error has already been shown, and no print form opens.
        If Not Print_Statement() Then Exit Sub

        ' The Settle Payment box chooses the gold print form over the plain A4 one.
        If CB_Settle_Payment.Checked Then
            Frm_Print_Client_Statement_With_Gold.Email = email
            Frm_Print_Client_Statement_With_Gold.Show()
        Else
            Frm_Print_Client_Statement_A4.Email = email
            Frm_Print_Client_Statement_A4.Show()
        End If

    End Sub

    Private Sub B_Close_Click_1(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Print_Receipt.Click
        B_Print_Receipt.Visible = False
        If Not Print_Statement() Then Exit Sub


        If CB_Settle_Payment.Checked Then
            ' The receiver string picks the mini form's layout: "Gold" when the box is checked,
            ' otherwise "Normal".
            Frm_Print_Mini_Client_Statement.receiver = "Gold"
            Frm_Print_Mini_Client_Statement.Show()
        Else
            Frm_Print_Mini_Client_Statement.receiver = "Normal"
            Frm_Print_Mini_Client_Statement.Show()
        End If

    End Sub

    ''' <summary>
    ''' Stages this statement for the prints, as the client statement does: both staging tables are
    ''' emptied, then take the header and a line per grid row (the new-row line left out) with its
    ''' money and gold columns; they have no silver columns. A failure is shown and the function
    ''' returns False, so the callers open no print.
    ''' </summary>
    Function Print_Statement() As Boolean
        Try
            ' Both staging tables are emptied first, so they hold only this statement's header and
            ' lines.
            For Each z As String In {"Z_Statement", "Z_Statement_DETAILS"}
                cmd = New SqlCommand(" Truncate table " & z, con)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Next

            sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Account_Balance_Gold,Balance,date_from,date_to) values (@Client_ID,@NAME,@Account_Balance,@Account_Balance_Gold,@Balance,@Date_From,@Date_To)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", T_Client_ID.Text)
            cmd.Parameters.AddWithValue("@NAME", T_NAME.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Account_995.Text)
            cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text)
            ' Only the date parts of the range are stored.
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Grid columns 4 to 11 (after the button column): DEBIT, CREDIT, the money balances,
            ' then the gram columns; 16 is Remarks.
            Dim names As String() = {"@Debit", "@Credit", "@Balance_Before", "@Balance_After", "@Debit_G", "@Credit_G", "@Balance_Before_G", "@Balance_After_G"}
            ' The loop stops at Count - 2, so the last grid row, the new-row line, is not
            ' inserted. A grid with only that row stages a header and no details.
            For i As Integer = 0 To DG.Rows.Count - 2
                sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after,Debit_G,Credit_G,balance_before_G,balance_after_G,Notes) values (@Entry_Date,@INV_REC,@Debit,@Credit,@Balance_Before,@Balance_After,@Debit_G,@Credit_G,@Balance_Before_G,@Balance_After_G,@Notes)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", DG(1, i).Value)
                ' Reference and REF# are joined. For example, "invoice" and 57 give "INVOICE /
                ' 57".
                cmd.Parameters.AddWithValue("@INV_REC", DG(2, i).Value.ToString.ToUpper & " / " & DG(3, i).Value.ToString.ToUpper)
                For c As Integer = 0 To 7
                    ' Cells are read as text, and only text that is exactly "0" is blanked below.
                    ' A zero that prints as "0.00" stays as it is.
                    Dim v As String = DG(4 + c, i).Value.ToString
                    ' A zero debit or credit prints as an empty cell.
                    If c < 2 And v = "0" Then v = ""
                    cmd.Parameters.AddWithValue(names(c), Format(v, "Standard"))
                Next
                cmd.Parameters.AddWithValue("@Notes", DG(16, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Next
            Return True
        Catch ex As Exception
            ' A failed step may leave the connection open. Closing it here keeps the next Open
            ' from throwing. The staging tables keep whatever was written before the failure.
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
            Return False
        End Try
    End Function

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click


        ' The bound columns follow the designer button column at grid index 0, so Entry_date lands
        ' at 1 and Remarks at 16.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,Debit_Grams, Credit_Grams, Balance_Before_Grams, Balance_After_Grams,DR_Silver,CR_Silver,Balance_Before_Silver,Balance_After_Silver,Remarks,Warehouse,Hide,ID
        from CLIENT_STATEMENT where  c_id =@c_id and Entry_DATE between @from and @to   "
        If CB_EXCLUDE.Checked Then
            ' With CB_EXCLUDE checked, rows whose Hide is '1' drop out. A null Hide counts as
            ' shown.
            sql += " and (Hide <> '1' Or Hide is null) "
        End If

        ' Rows are listed by ID, not by entry date.
        sql += " ORDER BY ID ASC "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@c_id", T_Client_ID.Text)
        cmd.Parameters.AddWithValue("@from", DTP_From.Value.Date)
        ' The To date is pushed to 23:59:59, so every entry on the last chosen day falls inside
        ' the BETWEEN. The From date starts at midnight.
        cmd.Parameters.AddWithValue("@to", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Rebinding replaces the data columns, but the designer button column stays at index 0.
        ' The widths below count it.
        DG.DataSource = dt


        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"
            DG.Columns(0).Width = 220
            DG.Columns(1).Width = 200
            DG.Columns(2).Width = 80


            DG.Columns(3).Width = 200
            DG.Columns(4).Width = 200
            DG.Columns(5).Width = 200
            DG.Columns(6).Width = 200

        End With
        DG.Visible = True

        T_Account.Text = Format(T_Account.Text, "Standard")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Same rows and filter as B_Search_Click. The gram columns are multiplied by 995 and the
        ' silver columns by 925, both divided by 750, under new headers. ID and Hide swap places,
        ' which does no harm because both are read by name.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,
                   DEBIT_GRAMS*995/750 as [DR GOLD],CREDIT_GRAMS*995/750 as [CR GOLD],
            BALANCE_BEFORE_GRAMS*995/750 as [Balance Before GOLD],BALANCE_AFTER_GRAMS*995/750 as [Balance After GOLD],DR_Silver*925/750 as [DR SILVER],CR_Silver*925/750 as [CR SILVER],Balance_Before_Silver*925/750 as [Balance Before Silver],Balance_After_Silver*925/750 as [Balance After Silver],
            Remarks,Warehouse,ID,Hide  from CLIENT_STATEMENT where  c_id =@c_id and Entry_DATE between @from and @to  "

        If CB_EXCLUDE.Checked Then
            sql += " and (Hide <> '1' Or Hide is null) "
        End If


        sql += "ORDER BY ID ASC "


        Dim i As Integer
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@c_id", T_Client_ID.Text)
        cmd.Parameters.AddWithValue("@from", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@to", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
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
            DG.Columns(0).Width = 220
            DG.Columns(1).Width = 200
            DG.Columns(2).Width = 80


            DG.Columns(3).Width = 200
            DG.Columns(4).Width = 200
            DG.Columns(5).Width = 200
            DG.Columns(6).Width = 200
            ' With the button column at 0, columns 6 to 9 are the two money balances and the
            ' converted gold debit and credit.
            DG.Columns(6).DefaultCellStyle.Format = "N2"
            DG.Columns(7).DefaultCellStyle.Format = "N2"
            DG.Columns(8).DefaultCellStyle.Format = "N2"
            DG.Columns(9).DefaultCellStyle.Format = "N2"


        End With
        DG.Visible = True

        ' The totals restart at 0. The += below converts each box's text to Double, adds the cell
        ' and stores the sum back as text. For example, debits 1500 and 250 give 1750.
        T_Total_Debit.Text = 0
        T_Total_Credit.Text = 0
        T_Total_Balance.Text = 0

        Try
            i = 0
            Do
                ' The designer button column stays at index 0 and the bound columns follow it, so
                ' 4 is DEBIT and 5 is CREDIT. With no rows, the first read throws and the empty
                ' Catch leaves all totals at 0. A blank cell counts as zero; any other value that
                ' fails CDbl ends the loop, and the totals then cover only the rows before it.
                T_Total_Debit.Text += If(DG.Item(4, i).Value.ToString.Trim = "", 0.0, CDbl(DG.Item(4, i).Value.ToString))
                T_Total_Credit.Text += If(DG.Item(5, i).Value.ToString.Trim = "", 0.0, CDbl(DG.Item(5, i).Value.ToString))
                DG.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG.Rows(i).Height = 29
                DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                i += 1
            Loop Until i = DG.Rows.Count
        Catch

        End Try

        ' Both boxes are converted to Double for the subtraction. With debit 1750 and credit 400,
        ' the balance is 1350. The Format calls that follow only change how the numbers look.
        T_Total_Balance.Text = T_Total_Debit.Text - T_Total_Credit.Text
        T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
        T_Total_Debit.Text = Format(T_Total_Debit.Text, "Standard")
        T_Total_Credit.Text = Format(T_Total_Credit.Text, "Standard")

        T_Account.Text = Format(T_Account.Text, "Standard")
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        B_Hide_Row.Visible = True
        ' Reads Hide by name from the selected row, so a selected row is required. Any value other
        ' than "1", including null or 0, counts as shown. The button text set here decides what
        ' B_Hide_Row_Click does.
        If DG.Item("Hide", DG.SelectedRows(0).Index).Value.ToString.Trim <> "1" Then
            B_Hide_Row.Text = "HIDE TRANSACTION"
        Else
            B_Hide_Row.Text = "SHOW TRANSACTION"
        End If

    End Sub

    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        B_Print_A4.Visible = True
        B_Print_Receipt.Visible = True
    End Sub

    Private Sub B_Hide_Row_Click(sender As Object, e As EventArgs) Handles B_Hide_Row.Click
        ' The button text set in DG_CellContentClick decides whether the row is hidden or shown
        ' again.
        If B_Hide_Row.Text = "HIDE TRANSACTION" Then
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to hide this transaction ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                ' Hide is set on the row's ID. Reloading through B_Search_Click applies the
                ' CB_EXCLUDE filter again.
                sql = " Update Client_Statement Set Hide=1 where id =  @id  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@id", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                B_Search_Click(Nothing, Nothing)
            End If
        Else
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Show this transaction ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                sql = "Update Client_Statement Set Hide=0 where id =  @id  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@id", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString.Trim)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                B_Search_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub DG_DoubleClick(sender As Object, e As EventArgs) Handles DG.DoubleClick
        ' With the button column at 0, column 2 is Reference and column 3 is REF#. The checks
        ' below compare the trimmed text exactly, with case.
        Dim module1 As String = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString.Trim
        Dim ref_id1 As String = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString.Trim

        If module1 = "INVOICE" Then
            Frm_lookUp_Invoice.receiver = "Report"
            Frm_lookUp_Invoice.Show()
            Frm_lookUp_Invoice.T_Invoice_Number.Text = ref_id1
            ' The other form's public handlers run in this order: the number is set before the
            ' search, and the first result is selected before its cell-click handler runs.
            Frm_lookUp_Invoice.B_Search_Click(Nothing, Nothing)
            Frm_lookUp_Invoice.DG.Rows(0).Selected = True
            Frm_lookUp_Invoice.DG_CellContentClick(Nothing, Nothing)
            ' Only the invoice branch closes this statement.
            Me.Close()
        ElseIf module1 = "INVOICE SERVICE" Then
            ' An open Services Report blocks the jump, and only a message is shown.
            If Application.OpenForms.OfType(Of Frm_Reports_Polish_Orders_Details).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Services Report first", MsgBoxStyle.Information, "")


            Else


                Frm_Reports_Polish_Orders_Details.Show()

                Frm_Reports_Polish_Orders_Details.T_Invoice_ID.Text = ref_id1
                ' This assigns this form's picker control itself, not its value.
                Frm_Reports_Polish_Orders_Details.DTP_From = DTP_From
                Frm_Reports_Polish_Orders_Details.B_Load_Sales_Click(Nothing, Nothing)
            End If
        ElseIf module1 = "Consignment" Then
            ' The check looks for an open consignment order form, while the form opened below is
            ' the consignment lookup.
            If Application.OpenForms.OfType(Of Frm_Operations_Consignment_Order).Any Then
                Cls_Other_Functions.LocalizedMsgBox("Please Close the Consignment Order first", MsgBoxStyle.Information, "")


            Else

                Frm_Lookup_Consignment.receiver = "Report"
                Frm_Lookup_Consignment.Show()
                Frm_Lookup_Consignment.T_Invoice_Number.Text = ref_id1
                Frm_Lookup_Consignment.B_Search_Click(Nothing, Nothing)
                Frm_Lookup_Consignment.DG.Rows(0).Selected = True

                Frm_Lookup_Consignment.DG_CellContentClick(Nothing, Nothing)

            End If

        Else
            ' Any other Reference gets this message, and nothing opens.
            Cls_Other_Functions.LocalizedMsgBox("Option currently available for Invoices Only")
        End If

    End Sub

End Class
