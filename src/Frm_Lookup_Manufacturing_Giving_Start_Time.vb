''' <summary>
''' Lists start times recorded for one manufacturing order and lets the user copy one into the
''' receiving form. On load it applies language and layout settings, then queries the order's giving
''' details with worker names into the grid. MO_ID must be set before the form is shown, since the
''' query runs once at load.
''' </summary>
Public Class Frm_Lookup_Manufacturing_Giving_Start_Time
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter

    Public MO_ID As String
    Public Worker_ID As String

    ''' <summary>
    ''' Closes without writing any start time back.
    ''' </summary>
    Private Sub B_Load_Start_Time_Click(sender As Object, e As EventArgs) Handles B_Load_Start_Time.Click
        Me.Close()
    End Sub

    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick

        ' Clicking the final grid row does nothing and leaves the form open; any other row copies
        ' its column-3 value as text, then closes.
        If DG_Details.SelectedRows(0).Index <> DG_Details.RowCount - 1 Then
            Frm_Operations_Manufacturing_Receiving.T_Start_Time_Derived.Text = DG_Details.Item(3, DG_Details.SelectedRows(0).Index).Value.ToString()
            Me.Close()
        Else

        End If

    End Sub

    Private Sub Frm_Lookup_Manufacturing_Giving_Start_Time_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Translatable
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        'Customisable
        ControlCustomizer.LayoutConfigFromMain(Me)

        'Info Boxes
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection()
        ' The connection string is the first appSettings entry.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Rows whose Start_Time is 01-Jan-2900 are excluded, and rows are listed in ascending
        ' detail id.
        sql = " Select W.Worker, Description, Start_Time 
            From Manufacturing_Giving_Details M, Setup_Workers W 
            Where M.Worker_ID=W.ID
                and M.MO_ID = @MO_ID 
                 and Start_Time <> '01-Jan-2900'
                order by M.id asc
        "
        cmd = New SqlClient.SqlCommand(sql, con)
        ' A Nothing MO_ID is sent as an empty string rather than DBNull.
        cmd.Parameters.AddWithValue("@MO_ID", If(MO_ID, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Details.DataSource = dt
    End Sub

End Class
