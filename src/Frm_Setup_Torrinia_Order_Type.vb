' Maintains the list of order type names held in the Setup_Order_Type table through one form. Load
' builds a single SqlConnection from the application settings and fills the grid; every handler
' then reuses that connection and the shared command fields, opening it just around each command
' and closing it in its catch block too. Picking a grid row copies its name into the text box and
' reveals Update and Delete, which act on the row still selected. A grid refill, which also clears
' the box, ends a successful save and every update or delete not refused as a duplicate.
Imports System.Configuration.ConfigurationManager
Imports System.Data.SqlClient
Public Class Frm_Setup_Torrinia_Order_Type
    ''' <summary>
    ''' Shared by all handlers; each handler overwrites sql, cmd and adp before use, so none relies
    ''' on values left by another.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Torrinia_Order_Type_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' The one connection every handler uses; it stays closed between commands, and the
        ' handlers assume Load has set it up before any click.
        con = New SqlConnection
        con.ConnectionString = AppSettings.Get("Second Account Connectionstring")
        load_grid()
    End Sub
    ''' <summary>
    ''' Binds the names in ascending order to DG, then empties and focuses the text box, so every
    ''' caller loses whatever was typed.
    ''' </summary>
    Sub load_grid()
        sql = "Select  Type_Name  From Setup_Order_Type order by Type_Name ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Type.Clear()
        T_Type.Focus()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Only an exactly empty box is refused; a name made only of spaces passes.
            If T_Type.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = " select count(ID)FROM Setup_Order_Type where Type_Name=@Type_Name "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type_Name", T_Type.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The count comes back as a one-cell table shown in DG1, and its top-left cell is read
            ' as text; a count of 1 gives "1", which stops the save.
            DG1.DataSource = dt
            Dim rex As String = DG1.Item(0, 0).Value.ToString
            If rex <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Type Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = "insert into Setup_Order_Type (Type_Name) values (@Type_Name)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type_Name", T_Type.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            load_grid()
        Catch ex As Exception
            ' Closing here keeps the shared connection usable when the failure happened while it
            ' was open.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            If T_Type.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Excluding the old name lets a row keep its own name: with Retail selected and Retail
            ' typed, the two conditions exclude each other and the count is 0, while typing Bulk
            ' when another Bulk row exists gives 1 and refuses the change.
            cmd = New SqlCommand("select count(ID) FROM Setup_Order_Type where Type_Name=@Type_Name and Type_Name<>@Old_Type_Name", con)
            cmd.Parameters.AddWithValue("@Type_Name", T_Type.Text)
            ' The old name comes from column 1 of the row selected in DG, not from the box, so
            ' with no selected row this lookup throws into the catch.
            cmd.Parameters.AddWithValue("@Old_Type_Name", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
            con.Open()
            Dim taken As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If taken > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Type Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Dim messageBoxVB_c As Object = "Are you sure you want to Update the Type Entry ?"
            Dim messageBoxVB_6 As Object = 276
            Dim messageBoxVB_11 As Object = "Confirm Update !"
            Dim messageBoxVB_b As Object = Cls_Other_Functions.LocalizedMsgBox(messageBoxVB_c, messageBoxVB_6, messageBoxVB_11)
            If messageBoxVB_b = MsgBoxResult.Yes Then
                ' Every row holding the old name is renamed, because the match is on the name
                ' rather than the ID.
                sql = "Update Setup_Order_Type set Type_Name=@New_Type_Name where Type_Name= @Old_Type_Name"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@New_Type_Name", T_Type.Text)
                cmd.Parameters.AddWithValue("@Old_Type_Name", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        ' Unless the name was refused above, this runs even when the user answers No, clearing the
        ' box and hiding the buttons until a row is picked again.
        load_grid()
        B_Delete.Visible = False : B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim messageBoxVB_c As Object = "Are you sure you want to Delete the Type Entry ?"
            Dim messageBoxVB_6 As Object = 276
            Dim messageBoxVB_11 As Object = "Confirm Delete !"
            Dim messageBoxVB_b As Object = Cls_Other_Functions.LocalizedMsgBox(messageBoxVB_c, messageBoxVB_6, messageBoxVB_11)
            ' Only a Yes answer deletes, and it removes every row with the selected name; any
            ' other answer skips to the refill below.
            If messageBoxVB_b = MsgBoxResult.Yes Then
                sql = " Delete Setup_Order_Type  where Type_Name= @Type_Name"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type_Name", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Runs whatever the outcome, including a cancelled or failed delete, so the buttons stay
        ' hidden until a row is picked again.
        load_grid()
        B_Delete.Visible = False : B_Update.Visible = False
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Private Sub T_Type_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Type.KeyPress
        ' Code 39 is the ASCII apostrophe, so typed apostrophes are swallowed; text pasted into
        ' the box is not filtered here.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub DG_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks while the last grid row is selected are ignored; otherwise the edit buttons
        ' appear and the selected row's name, taken from column 1, is loaded into the box.
        If DG.SelectedRows.Item(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Type.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
        End If
    End Sub
    Private Sub T_Type_TextChanged(sender As Object, e As EventArgs) Handles T_Type.TextChanged
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
    End Sub
End Class
