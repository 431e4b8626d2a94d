' Keeps the Setup_Diamond_Cut table of cut names and prefixes, listed in grid DG and edited
' through two text boxes. The load handler builds the shared connection from the first app setting
' and fills the grid. Each handler then reuses that connection, opening and closing it around each
' command, with a Finally close as backstop. Clicking a grid row copies its values into the boxes
' and shows Update and Delete, which both key on the cut in column 1 of the selected row. After
' each change, load_grid refreshes the grid and clears the inputs.
Imports System.Data.SqlClient
Public Class Frm_Setup_Diamond_Cut
    ''' <summary>
    ''' These four fields are shared by every handler, and con is only assigned in the load handler,
    ''' so load_grid and the buttons rely on Load having run first.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Adds a new cut once it is non-empty and not already in the table.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            ' Only an exactly empty string is refused; a name made of spaces goes on to the
            ' duplicate check.
            If T_Cut.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Cut can not be Empty", vbInformation, "")
                Return
            End If
            sql = " select count(ID)FROM Setup_Diamond_Cut where Cut=@Cut "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Cut", T_Cut.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG1.DataSource = DT1
            ' The count comes back through the hidden grid DG1 and is read from its first cell.
            ' Any count other than "0" stops the insert.
            Dim Bank As String = DG1.Item(0, 0).Value.ToString

            If Bank <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Cut Already Exists!", vbInformation, "")
                Return
            End If
            ' New rows always get Delete_Flag '0', and Prefix may be empty.
            sql = "insert into Setup_Diamond_Cut (Cut,Prefix,Delete_Flag) 
                values (@Cut,@Prefix,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Cut", T_Cut.Text)
            cmd.Parameters.AddWithValue("@Prefix", T_PREFIX.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")

            ' A successful save ends with the grid reloaded and both boxes cleared, ready for the
            ' next entry.
            load_grid()

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try

    End Sub

    Private Sub Frm_Setup_Diamond_Cut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg As Object = "Are you sure you want to Update the Cut Entry ?"
            ' 276 is the sum of the MsgBoxStyle flags YesNo (4), Critical (16) and DefaultButton2
            ' (256), so No is the default answer.
            Dim style As Object = 276
            Dim title As Object = "Confirm Update !"
            Dim response As Object = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)

            If response = MsgBoxResult.Yes Then
                If T_Cut.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Cut can not be Empty", vbInformation, "")
                    Return
                End If
                ' The old name is excluded, so keeping a row's own name passes: saving "Round"
                ' over "Round" finds only that row, which Cut<>@OldCut drops, giving a count of 0.
                cmd = New SqlCommand(" select count(ID)FROM Setup_Diamond_Cut where Cut=@Cut and Cut<>@OldCut ", con)
                cmd.Parameters.AddWithValue("@Cut", T_Cut.Text)
                ' With no selected row, SelectedRows(0) throws and the Catch shows its message.
                cmd.Parameters.AddWithValue("@OldCut", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim Existing As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If Existing <> 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Cut Already Exists!", vbInformation, "")
                    Return
                End If
                ' The row is found by its old name, not by ID, so every row with that name is
                ' changed.
                sql = "Update Setup_Diamond_Cut set Cut=@Cut,Prefix=@Prefix 
                where Cut= @OldCut"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Cut", T_Cut.Text)
                cmd.Parameters.AddWithValue("@Prefix", T_PREFIX.Text)
                cmd.Parameters.AddWithValue("@OldCut", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try
        ' Unless a check above refused the name, this runs whether the user confirmed or not. It
        ' reloads the grid, clears both fields and hides the edit buttons.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg As Object = "Are you sure you want to Delete the Color Entry ?"
            Dim style As Object = 276
            Dim title As Object = "Confirm Delete !"
            Dim response As Object = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)

            If response = MsgBoxResult.Yes Then
                ' Removes every row whose Cut equals the cut in the selected grid row.
                sql = " Delete Setup_Diamond_Cut  where Cut= @Cut"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Cut", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try
        ' As in Update, this reload and button hiding also happen when the user answers No.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    ''' <summary>
    ''' The handlers read Cut from grid column 1 and Prefix from column 2, so this query's columns
    ''' must stay matched to the grid's layout.
    ''' </summary>
    Sub load_grid()
        sql = " select Cut,Prefix FROM Setup_Diamond_Cut order by Cut ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        DG.DataSource = DT1
        T_Cut.Clear()
        T_PREFIX.Clear()
        T_Cut.Focus()


    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Color_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cut.KeyPress
        ' 39 is the apostrophe character code, so typing an apostrophe into the Cut box is
        ' swallowed; text that is pasted in is not filtered here.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The grid's last row is ignored, so clicking it neither fills the boxes nor shows the
        ' edit buttons.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Cut.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_PREFIX.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
End Class
