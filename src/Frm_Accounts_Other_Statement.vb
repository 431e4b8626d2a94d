' Lists one account's ledger rows from Other_Account_Statement for a date range and prints them.
' Button2 fills the grid DG from a parameterised query on the ID in T_S_ID and the two date
' pickers. Both print buttons then call Write_Statement, which copies the header text boxes and
' the grid rows into the staging tables Z_Statement and Z_Statement_DETAILS for a report to read,
' so the grid must be loaded before printing. One connection, built on load, is opened and closed
' around each command.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_Accounts_Other_Statement
    ''' <summary>
    ''' Each query step overwrites these shared fields.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blocking every keystroke stops the keyboard from changing the totals, which Write_Statement
    ''' prints as they stand.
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

    Private Sub Frm_Accounts_Other_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) picks the first appSettings entry by position, so reordering that section changes
        ' the database this form uses.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

        Me.Close()
    End Sub

    Private Sub T_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Client_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)

        Me.Close()
    End Sub

    Dim sender As Int32
    Public receiver As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' The select list fixes the column indexes 0 to 7 that the width settings and
        ' Write_Statement read by position, so adding or moving a column shifts them all.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,Remarks  from Other_Account_Statement where  S_id =@S_id and Entry_DATE between @date_from and @date_to ORDER BY ID ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_id", T_S_ID.Text)
        ' Each picker's date gets a time set, so the inclusive range runs from midnight on From to
        ' the last second of To.
        cmd.Parameters.AddWithValue("@date_from", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@date_to", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)

        Dim db As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(db)
        Finally
            con.Close()
        End Try
        DG.DataSource = db
        With DG

            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"
            ' Only columns 0 to 6 are sized, so Remarks at index 7 keeps its default width.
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
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Print_Receipt.Click
        ' Hiding the button stops a second press from rewriting the staging tables; only Refresh
        ' or a caught print error shows it again.
        B_Print_Receipt.Visible = False
        Write_Statement()
        Try
            ' The exact, case-sensitive text "Gold" picks the 995 layout; both layouts read the
            ' same staging-table query.
            If receiver = "Gold" Then
                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Statement_Details,Z_Statement,Display,logo ", "Client_MS_DT", "CR_Client_Statement_995_DS.rpt", Frm_Main.Printer_Cashier)
            Else
                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Statement_Details,Z_Statement,Display,logo ", "Client_MS_DT", "CR_Client_Statement_Mini_New.rpt", Frm_Main.Printer_Cashier)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            B_Print_Receipt.Visible = True
        End Try
    End Sub
    Sub Write_Statement()
        Dim i As Int16
        ' TRUNCATE clears every row of both tables, not only this account's, so the report sees
        ' only the statement written below.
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
        ' Header values are stored as displayed text; the dates use the pickers' Text in their
        ' display format, not their Date values.
        sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Balance,date_from,date_to) values (@Client_ID,@NAME,@Account_Balance,@Balance,@date_from,@date_to)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_ID", T_S_ID.Text.ToString)
        cmd.Parameters.AddWithValue("@NAME", T_NAME.Text.ToString.ToUpper)
        cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text.ToUpper)
        cmd.Parameters.AddWithValue("@date_from", DTP_From.Text.ToUpper)
        cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        Dim i1 As String
        Dim i2 As String

        i = 0

        ' The loop stops one short of Rows.Count, so with a count of 4 it writes rows 0 to 2,
        ' skipping the blank new-row entry when the grid allows adding rows.
        While i < DG.Rows.Count - 1

            i1 = DG(3, i).Value.ToString
            i2 = DG(4, i).Value.ToString
            ' Only the exact text "0" is blanked, so a zero amount prints empty.
            If i1 = "0" Then i1 = ""
            If i2 = "0" Then i2 = ""


            i1 = Format(i1, "Standard")
            i2 = Format(i2, "Standard")

            sql = "insert into Z_Statement_DETAILS (Notes,Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after) values (@Notes,@Entry_Date,@INV_REC,@Debit,@Credit,@balance_before,@balance_after)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Notes", DG(7, i).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", DG(0, i).Value.ToString.ToUpper)
            ' A Reference of "inv" and a REF# of 12 combine into "INV / 12".
            cmd.Parameters.AddWithValue("@INV_REC", DG(1, i).Value.ToString.ToUpper + " / " + DG(2, i).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Debit", i1)
            cmd.Parameters.AddWithValue("@Credit", i2)
            cmd.Parameters.AddWithValue("@balance_before", DG(5, i).Value.ToString.ToUpper)
            ' Only the closing balance is passed through Format; balance_before is stored as the
            ' grid shows it.
            cmd.Parameters.AddWithValue("@balance_after", Format(DG(6, i).Value.ToString, "Standard"))
            ' Each row is inserted and committed on its own, so a failure partway leaves the
            ' earlier rows in place.
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            i = i + 1


        End While
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles B_Print_A4.Click
        ' The A4 form is shown only after the staging tables are filled.
        B_Print_A4.Visible = False
        Write_Statement()
        Frm_Print_Account_Statement.Show()

    End Sub

    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        ' Refresh only shows the print buttons again; it does not rerun the query or the staging
        ' writes.
        B_Print_A4.Visible = True
        B_Print_Receipt.Visible = True
    End Sub
End Class
