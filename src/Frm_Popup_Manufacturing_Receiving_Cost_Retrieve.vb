' Loads the rows of Manufacturing_Giving_Details that match MO_ID and Description into a grid when
' the form opens. Clicking a cell in any row except the last copies two of that row's values into
' the manufacturing receiving form's derived cost and weight boxes, then closes this popup. The
' public MO_ID and Description fields must be set before the form is shown, because Load reads
' them.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Popup_Manufacturing_Receiving_Cost_Retrieve
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public MO_ID As String
    Public Worker_ID As String
    Public Description As String
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        ' The grid's last row is excluded; when the grid allows adding rows, that row is the empty
        ' new-row placeholder.
        If Not DG_Details.SelectedRows(0).Index = DG_Details.RowCount - 1 Then
            Frm_Operations_Manufacturing_Receiving.T_Derived_Cost_PC.Text = DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Manufacturing_Receiving.T_Derived_Weight.Text = DG_Details.Item(2, DG_Details.SelectedRows(0).Index).Value.ToString
            Close()
        End If
    End Sub
    Private Sub B_Load_Start_Time_Click(sender As Object, e As EventArgs) Handles B_Load_Start_Time.Click
        Close()
    End Sub
    Private Sub Frm_Popup_Manufacturing_Receiving_Cost_Retrieve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings, read by position.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        sql = "Select Cost_Price_Piece,Weight/Qty as [Weight/PC],Item_Type,QTY from Manufacturing_Giving_Details where MO_ID=@MO_ID 
                and Description =@Description
            "
        cmd = New SqlCommand(sql, con)
        ' A Nothing field is sent as an empty string, so the parameter always carries a value.
        cmd.Parameters.AddWithValue("@MO_ID", If(MO_ID, String.Empty))
        cmd.Parameters.AddWithValue("@Description", If(Description, String.Empty))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG_Details.DataSource = dt
        DG_Details.Columns(2).DefaultCellStyle.Format = "N2"
    End Sub

End Class
