' Lets the user pick a bank account and hands it to the adjustments form. Load applies language
' and layout and builds the connection from the first app setting. Button2 must run after Load,
' since it uses that connection to list accounts not flagged deleted. Clicking a cell when
' Receiver is "Adjustment" copies the row's values and closes the form.
Partial Public Class Frm_Lookup_Bank_Account

    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Public Receiver As String
    Private Sub Frm_Lookup_Bank_Account_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection
        ' Uses the first appSettings entry by position, so the config file's entry order matters.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If Receiver = "Adjustment" Then
            ' Cells are read by position 1 to 3 from the first selected row, so the grid must keep
            ' that column layout and have a row selected.
            Frm_Operations_Adjustments_New.Ref_ID = Me.DG.Item(1, Me.DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Adjustments_New.T_Name.Text = Me.DG.Item(2, Me.DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Adjustments_New.Balance_Before = Me.DG.Item(3, Me.DG.SelectedRows(0).Index).Value.ToString

            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' delete_flag is compared as the text '0', and rows come back in ascending ID order.
        sql = " select  ID, Account, Balance FROM Setup_Accounts where delete_flag ='0' order by ID ASC "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Closing after Fill matters, because Fill leaves open a connection it did not open
        ' itself.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()

        adp.Fill(dt)
        con.Close()
        ' Each click replaces the grid's source with a freshly filled table.
        Me.DG.DataSource = dt
    End Sub
End Class
