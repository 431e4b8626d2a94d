' On load the form fills the profile and warehouse lists and a grid of users not flagged as
' deleted, and the grid is queried again on every change to the search text. Picking a row copies
' its code, profile and warehouse into the editors. Save writes those three values back to the
' row's hidden ID and then reloads the grid. Every query goes through the shared con, cmd and adp
' fields, and con gets its connection string in Load.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Lists the users / employees. Code, profile and warehouse of the picked user are saved here;
''' User Details opens Frm_New_User on that user for everything else.
''' </summary>
Public Class Frm_User_Maintenance
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_User_Maintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' The list holds names only, so Save stores the profile's name rather than its ID.
        CB_Profile.DataSource = Get_Table(" select Profile_Name FROM Profiles order by ID asc ")
        CB_Profile.DisplayMember = "Profile_Name"
        CB_Warehouse.DataSource = Get_Table(" select Warehouse FROM Setup_Warehouses where Delete_Flag='0' order by ID asc ")
        CB_Warehouse.DisplayMember = "Warehouse"
        Load_Grid()
    End Sub

    Function Get_Table(ByVal query As String) As DataTable
        cmd = New SqlCommand(query, con)
        ' Every query gets this parameter, even one that never uses it. An empty search becomes
        ' "%%" and matches every user.
        cmd.Parameters.AddWithValue("@Search", "%" & T_Search.Text & "%")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Fill opens the closed connection itself and closes it again, so no Open is needed here.
        adp.Fill(dt)
        Return dt
    End Function

    Sub Load_Grid()
        DG.DataSource = Get_Table(" select ID, User_Name, Code, Profile, Warehouse, Mobile, Email FROM Users
                where Delete_Flag='0' and User_Name like @Search order by User_Name asc ")
        DG.Columns("ID").Visible = False
    End Sub

    Private Sub T_Search_TextChanged(sender As Object, e As EventArgs) Handles T_Search.TextChanged
        Load_Grid()
    End Sub

    Private Sub DG_SelectionChanged(sender As Object, e As EventArgs) Handles DG.SelectionChanged
        ' Rebinding the grid can leave no row selected, and then SelectedRows(0) would not exist.
        If DG.SelectedRows.Count = 0 Then Exit Sub
        T_Code.Text = DG.SelectedRows(0).Cells("Code").Value.ToString
        CB_Profile.Text = DG.SelectedRows(0).Cells("Profile").Value.ToString
        CB_Warehouse.Text = DG.SelectedRows(0).Cells("Warehouse").Value.ToString
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' Only the profile is required, so an empty code or warehouse is saved as an empty string.
        If DG.SelectedRows.Count = 0 Then Exit Sub
        If CB_Profile.Text = "" Then
            LocalizedMsgBox("Access Right is mandatory")
            Exit Sub
        End If
        sql = "Update Users set Code=@Code, Profile=@Profile, Warehouse=@Warehouse where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Code", T_Code.Text)
        cmd.Parameters.AddWithValue("@Profile", CB_Profile.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@ID", DG.SelectedRows(0).Cells("ID").Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
        Load_Grid()
    End Sub

    Private Sub B_Details_Click(sender As Object, e As EventArgs) Handles B_Details.Click
        If DG.SelectedRows.Count = 0 Then Exit Sub
        ' These fields are set before Show so that the details form opens on this user.
        Frm_New_User.Receiver = "Update"
        Frm_New_User.ID = DG.SelectedRows(0).Cells("ID").Value.ToString
        Frm_New_User.U_ID = Frm_New_User.ID
        Frm_New_User.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
