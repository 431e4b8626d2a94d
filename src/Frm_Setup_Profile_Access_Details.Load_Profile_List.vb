' Fills the profile combo box from the Profiles table when the form is first shown, leaving
' nothing selected, and loads a profile's features only once the combo shows a name.
Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Profile_Access_Details
    Inherits System.Windows.Forms.Form

    Sub loadprofilecombo()

        ' Clearing first keeps a reload from appending duplicate profile rows.
        ds_Profiles.Clear()
        Dim conn As New SqlClient.SqlConnection
        ' The connection string is read by position from the first appSettings entry, so
        ' reordering the config changes the database.
        conn.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        sql = "Select Profile_Name,ID FROM Profiles "
        Dim cmd As New SqlClient.SqlCommand(sql, conn)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Try
            conn.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds_Profiles)
        Finally
            conn.Close()
        End Try
        CB_Profile_Name.DataSource = ds_Profiles
        CB_Profile_Name.DisplayMember = ds_Profiles.Columns("Profile_Name").ToString
        CB_Profile_Name.ValueMember = ds_Profiles.Columns("ID").ToString
        ' Index -1 leaves no profile selected after binding.
        CB_Profile_Name.SelectedIndex = -1
        ' Mono's combo keeps showing the dropped item's text (Windows blanks it): blank it, as the Save guard reads the text.
        CB_Profile_Name.Text = ""
        cmd.Dispose()
        Me.Refresh()

    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        loadprofilecombo()
    End Sub

    Sub Load_Profile()
        ' Blank text means no profile is chosen, as right after loadprofilecombo, so nothing is
        ' reset or loaded.
        If String.IsNullOrWhiteSpace(CB_Profile_Name.Text) Then
            Exit Sub

        End If

        Reset_Toggles()
        load_features()
    End Sub
End Class
