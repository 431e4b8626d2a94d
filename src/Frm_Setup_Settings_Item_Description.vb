' Maintains the Setup_Setting_Description table of unique description texts through a form holding
' a grid and one text box. On load the form applies language and layout, builds its shared
' connection from the first app setting, then fills the grid. Add, update and delete each open and
' close that one connection around their commands, then call load_grid, which refreshes the grid
' and clears the text box. Clicking a grid row copies its text into the box and shows the update
' and delete buttons, and update and delete hide them again afterwards, so the form falls back to
' add mode.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Imports Microsoft.VisualBasic

Public Class Frm_Setup_Settings_Item_Description
    ''' <summary>
    ''' These fields are shared by every handler. Each handler sets sql, cmd and adp again before
    ''' using them, so only con carries over between calls.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Description_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' con has to exist before load_grid runs below, and the other handlers rely on it staying
        ' set for the life of the form.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Description.Text = "" Then
                LocalizedMsgBox("Description can not be Empty", vbInformation, "")
                Exit Sub
            End If
            ' This counts the rows whose text equals the box as the database compares it. A count
            ' of 0 lets the insert go ahead.
            sql = " select count(ID)FROM Setup_Setting_Description where Description=@Description "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt
            ' The count comes back as a single cell in the hidden grid; a value other than 0 means the
            ' text is already stored.
            Dim psw As String = DG1(0, 0).Value.ToString
            If psw <> "0" Then
                LocalizedMsgBox("Description Already Exists!", vbInformation, "")
                Exit Sub
            End If
            sql = "insert into Setup_Setting_Description (Description) values (@Description)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            load_grid()
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg = "Are you sure you want to Update the Description Entry ?"
            Dim des = 276
            Dim ttl = "Confirm Update !"
            Dim MyVar = LocalizedMsgBox(msg, des, ttl)
            If MyVar = vbYes Then
                If T_Description.Text = "" Then
                    LocalizedMsgBox("Description can not be Empty", vbInformation, "")
                    Exit Sub
                End If
                ' Excluding the old text lets the user save the selected entry unchanged. Renaming
                ' "A" to "A" counts 0 rows and goes on, while renaming "A" to an existing "B"
                ' counts 1 and stops.
                cmd = New SqlCommand("select count(ID) FROM Setup_Setting_Description where Description=@Description and Description<>@OldDescription", con)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                ' This reads column 1 of the first selected row, so a row must be selected. With
                ' none, SelectedRows(0) throws and the Catch shows the message.
                cmd.Parameters.AddWithValue("@OldDescription", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim found As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If found > 0 Then
                    LocalizedMsgBox("Description Already Exists!", vbInformation, "")
                    Exit Sub
                End If
                ' The update matches on the text rather than on ID, so it changes every row
                ' holding the old text. The duplicate checks keep that to one row.
                sql = "Update Setup_Setting_Description set Description=@Description where Description=@OldDescription"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@OldDescription", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        ' The grid reloads and the buttons hide whether the user confirmed, declined or the
        ' command failed (not when the empty or duplicate check stops the update), returning
        ' the form to add mode.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg = "Are you sure you want to Delete the Description Entry ?"
            Dim des = 276
            Dim ttl = "Confirm Delete !"
            Dim MyVar = LocalizedMsgBox(msg, des, ttl)
            If MyVar = vbYes Then
                ' The delete matches on text, so every row with the selected description is
                ' removed.
                sql = " Delete Setup_Setting_Description  where Description=@Description"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Description", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    ''' <summary>
    ''' Reloads all descriptions into DG sorted A to Z, then empties the text box and gives it
    ''' focus. Every add, update and delete ends here, which is how the box gets reset.
    ''' </summary>
    Sub load_grid()
        sql = " select Description as [Description] FROM Setup_Setting_Description order by Description ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        T_Description.Clear()
        T_Description.Focus()

    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking a cell while the grid's last row is selected returns without showing the
        ' buttons or changing the box.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        T_Description.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
    End Sub


    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        ' Code 39 is the apostrophe. Marking it Handled keeps it out of the text box, so a
        ' description can't be typed with one.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False

        End If
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything still in the text box.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
