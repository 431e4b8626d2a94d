' Maintains the category list stored in the SQL Server table Setup_Category. Loading fills grid DG
' with the rows not marked deleted, and clicking a row copies its values into the text boxes and
' check boxes and shows the Update and Delete buttons. Button1 inserts a new category, and
' B_Update rewrites the selected one; both first check that no other active row has the same name.
' B_Delete hides a row by setting its delete_Flag to '1' rather than removing it. Every handler
' shares one connection that is opened and closed around each command, and each save path ends by
' calling load_grid to refresh the grid and clear the inputs.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Category

    ''' <summary>
    ''' sql, cmd and adp are overwritten by each handler before use, so only con carries state from
    ''' one call to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in Load and opened and closed around every command; if a handler leaves it
    ''' open, the next Open call throws.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Other_Stock and Tax_On_Net_Profit hold "1" or "0", set from the check boxes just before an
    ''' insert or update.
    ''' </summary>
    Dim Other_Stock As String
    Dim Tax_On_Net_Profit As String

    Private Sub Frm_Setup_Category_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, so reordering the keys
        ' in the config file changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings(0)

        Call load_grid()
    End Sub

    ''' <summary>
    ''' The other handlers read the id from grid column 1, Category from 2, Prefix from 3, VAT from
    ''' 4 and Other_Stock from 5. Each is one above its position in this select list, so changing
    ''' the select list or the grid's columns shifts all of them.
    ''' </summary>
    Sub load_grid()
        sql = " select id,Category as [Category],Prefix,VAT,Other_Stock,
                Group_Name,Tax_On_Net_Profit 
            FROM Setup_Category where delete_Flag ='0' order by Category ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_1 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_1)
        con.Close()
        DG.DataSource = dt_1
        ' Clears the default first-row selection so that no category appears picked after a
        ' refresh.
        DG.Rows(0).Selected = False
        DG.Columns(1).Visible = False
        ' Paints rows yellow where column 5 (Other_Stock) is "1". r runs from 0 until it equals
        ' Rows.Count - 1, so with 4 rows it visits rows 0 to 2 and never the last one. Any
        ' exception in the loop is caught so that the input reset below still runs.
        Try
            Dim r As Integer = 0
            Do
                If DG(5, r).Value.ToString.Trim = "1" Then
                    DG.Rows(r).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(r).DefaultCellStyle.ForeColor = Color.Black
                End If
                r = r + 1
            Loop Until r = DG.Rows.Count - 1
        Catch ex As Exception
        End Try
        ' Empties the inputs and focuses the category box, ready for the next entry.
        T_VAT.Text = ""

        T_Pre_Fix.Clear()
        T_Category.Clear()
        T_Category.Focus()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' The checks run in the order Category, Prefix, VAT; the first empty field shows its
            ' message and nothing is saved.
            If T_Category.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Category is mandatory", 64, "")

            ElseIf T_Pre_Fix.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Prefix is mandatory", 64, "")

            ElseIf T_VAT.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("VAT is mandatory", 64, "")

            Else
                If CB_Other_Stock.Checked Then
                    Other_Stock = "1"
                Else
                    Other_Stock = "0"
                End If

                If CB_Tax_On_Net_Profit.Checked Then
                    Tax_On_Net_Profit = "1"
                Else
                    Tax_On_Net_Profit = "0"
                End If
                ' Counts only active rows, so a name held by a deleted row can be reused. The
                ' count travels through grid DG1 and is read from its cell (0,0) as a string; any
                ' value other than "0" blocks the insert.
                sql = " select count(ID)FROM Setup_Category where Category=@Category and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Category", T_Category.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt_1 As DataTable = New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_1)
                con.Close()
                DG1.DataSource = dt_1
                Dim count As String = DG1(0, 0).Value.ToString
                If count <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Category Already Exists!", 64, "")
                Else
                    ' Delete_Flag is written as '0' so the new row appears in load_grid. The
                    ' prefix is stored in upper case, so "ab" becomes "AB".
                    sql = "insert into Setup_Category (Tax_On_Net_Profit,Group_Name,Category,Prefix,Other_Stock,VAT,Delete_Flag) 
                    values (@Tax_On_Net_Profit,@Group_Name,@Category,@Prefix,@Other_Stock,@VAT,'0')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Tax_On_Net_Profit", Tax_On_Net_Profit)
                    cmd.Parameters.AddWithValue("@Group_Name", CB_GROUP.Text)
                    cmd.Parameters.AddWithValue("@Category", T_Category.Text.ToString)
                    cmd.Parameters.AddWithValue("@Prefix", T_Pre_Fix.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Other_Stock", Other_Stock)
                    cmd.Parameters.AddWithValue("@VAT", T_VAT.Text)
                    ' Finally closes the connection even when the insert fails; the exception then
                    ' reaches the outer Catch, which shows its message.
                    Try
                        con.Open()
                        cmd.ExecuteNonQuery()
                    Finally
                        con.Close()
                    End Try
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", 64, "")
                    Call load_grid()
                End If
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub

    Private Sub B_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Update.Click
        Try
            If T_Category.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Category can not be Empty", 64, "")
            ElseIf T_Pre_Fix.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Prefix is mandatory", 64, "")
            ElseIf T_VAT.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("VAT is mandatory", 64, "")
            Else
                ' Excludes the selected row's own id, so an update that keeps the same name
                ' passes, while taking another active row's name is refused. This needs a selected
                ' row; without one, SelectedRows(0) throws and the Catch shows the error.
                cmd = New SqlCommand(" select count(ID)FROM Setup_Category where Category=@Category and delete_Flag='0' and id<>@id ", con)
                cmd.Parameters.AddWithValue("@Category", T_Category.Text.ToString)
                cmd.Parameters.AddWithValue("@id", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim count As String = cmd.ExecuteScalar().ToString
                con.Close()
                If count <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Category Already Exists!", 64, "")
                    Exit Sub
                End If
                Dim y As Object = "Are you sure you want to Update the Category Entry ?"
                ' 4 + 32 + 256 combines the Yes/No buttons, the question icon and No as the
                ' default button, so pressing Enter cancels.
                Dim w As Object = 4 + 32 + 256
                Dim v As Object = "Confirm Update !"
                Dim Result As Object = Cls_Other_Functions.LocalizedMsgBox(y, w, v)


                If Result = vbYes Then
                    If CB_Other_Stock.Checked Then
                        Other_Stock = "1"
                    Else
                        Other_Stock = "0"
                    End If

                    If CB_Tax_On_Net_Profit.Checked Then
                        Tax_On_Net_Profit = "1"
                    Else
                        Tax_On_Net_Profit = "0"
                    End If

                    sql = "Update Setup_Category set Tax_On_Net_Profit=@Tax_On_Net_Profit,Group_Name =@Group_Name,VAT=@VAT,Other_Stock=@Other_Stock,Prefix=@Prefix, Category=@Category where id= @id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Tax_On_Net_Profit", Tax_On_Net_Profit)
                    cmd.Parameters.AddWithValue("@Group_Name", CB_GROUP.Text)
                    cmd.Parameters.AddWithValue("@VAT", T_VAT.Text)
                    cmd.Parameters.AddWithValue("@Other_Stock", Other_Stock)
                    cmd.Parameters.AddWithValue("@Prefix", T_Pre_Fix.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Category", T_Category.Text.ToString)
                    cmd.Parameters.AddWithValue("@id", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                ' The refresh and the hiding of the buttons happen whether or not the user
                ' confirmed, so a new row click is needed before the next update or delete.
                Call load_grid()
                B_Delete.Visible = False
                B_Update.Visible = False
            End If

        Catch ex As Exception
            ' Closing here covers an exception thrown between Open and Close; closing an already
            ' closed SqlConnection does not throw.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub

    Private Sub B_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Delete.Click
        Try

            Dim y As Object = "Are you sure you want to Delete the Category Entry ?"
            Dim w As Object = 4 + 32 + 256
            Dim v As Object = "Confirm Delete !"
            Dim Result As Object = Cls_Other_Functions.LocalizedMsgBox(y, w, v)

            If Result = vbYes Then
                ' Soft delete: the row stays in the table, but delete_Flag '1' removes it from
                ' load_grid and from the duplicate checks. The upper-cased login user name and the
                ' current time are stored, with the time as a string in the current culture's
                ' format.
                sql = " update Setup_Category set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                cmd.Parameters.AddWithValue("@id", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Sits outside the Try, so the grid refreshes and the buttons hide after a No answer or an
        ' error too.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Category.KeyPress
        ' Rejects only character code 39, the apostrophe, while typing; text that is pasted in
        ' does not pass through this check.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub T_Category_TextChanged(sender As Object, e As EventArgs) Handles T_Category.TextChanged

    End Sub

    Private Sub DG_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the row at index RowCount - 1 loads nothing and leaves the buttons as they
        ' are.
        If DG.SelectedRows(0).Index = Me.DG.RowCount - 1 Then
            Exit Sub
        Else

            B_Delete.Visible = True
            B_Update.Visible = True

            T_Category.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            T_Pre_Fix.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            T_VAT.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            ' Group_Name and Tax_On_Net_Profit are read by column name, the others by index.
            CB_GROUP.Text = DG.Item("Group_Name", DG.SelectedRows(0).Index).Value.ToString

            If DG.Item(5, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Other_Stock.Checked = True
            Else
                CB_Other_Stock.Checked = False
            End If

            If DG.Item("Tax_On_Net_Profit", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Tax_On_Net_Profit.Checked = True
            Else
                CB_Tax_On_Net_Profit.Checked = False
            End If

        End If
    End Sub
    Private Sub T_Pre_Fix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Pre_Fix.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Pre_Fix_TextChanged(sender As Object, e As EventArgs) Handles T_Pre_Fix.TextChanged

    End Sub

    ''' <summary>
    ''' Closes the form without saving anything still in the inputs.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    Private Sub T_VAT_TextChanged(sender As Object, e As EventArgs) Handles T_VAT.TextChanged

    End Sub
    Private Sub T_VAT_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_VAT.KeyPress
        ' Accepts digits, backspace (8), '.' (46) and '-' (45); every other key is rejected.
        ' Char.IsNumber also accepts non-ASCII numeric characters.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            ' A minus is accepted only while the box is empty, so "-5" can be typed but "5-"
            ' cannot; the test uses the text, not the caret position.
            If Asc(e.KeyChar) = 45 Then
                If T_VAT.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                ' A second point is refused once the text already contains one, so "12.5" followed
                ' by "." is blocked.
                If T_VAT.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
