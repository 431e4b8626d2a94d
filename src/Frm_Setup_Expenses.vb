' Maintains the Setup_Expense table of expense names and categories. The grid lists the rows, the
' text boxes edit a name and category, and the buttons insert, update or delete. One connection,
' built in the Load handler from the first appSettings entry, is shared by every handler through
' the form-level fields, so Load must run before any button. Picking a grid row fills the text
' boxes and shows the Update and Delete buttons. Each write reloads the grid, and update and
' delete hide those buttons again, while a count query before insert and update keeps names
' unique.
Imports System.Data.SqlClient

Imports System.Configuration

Public Class Frm_Setup_Expenses
    ''' <summary>
    ''' Form-level query objects that each handler overwrites; only con is meant to last across
    ''' calls.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads every row sorted by name and binds it to DG, then empties and focuses the entry boxes
    ''' so the form is ready for a new expense.
    ''' </summary>
    Sub load_grid()
        sql = " select Expense, Category FROM Setup_EXPENSE order by EXPENSE ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt


        T_Expense.Clear()
        T_Category.Clear()
        T_Expense.Focus()
    End Sub
    Private Sub Frm_Setup_Expenses_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so the order of entries in the config
        ' file decides which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        load_grid()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Try
            '''''''''''''''''''''''''''''''''''Save Expense to Table'''''''''''''''
            If T_Expense.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Expense type is mandatory", vbInformation, "")
                Exit Sub

            End If

            '''''''''''''''''''''''''''Check If EXpense Name Already Exists ?''''''''''''
            sql = " select count(ID)FROM Setup_Expense where Expense=@Expense "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Expense", T_Expense.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            DG1.DataSource = dt3
            ' The count is bound to DG1 and read back from its first cell as text; any value other
            ' than "0" means the name already exists, and nothing is inserted.
            Dim Check1 As String = DG1.Item(0, 0).Value.ToString()
            If Check1 <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Expense Already Exists!", vbInformation, "")
                Exit Sub
            End If

            sql = "insert into Setup_Expense (Expense,Category) values 
                (@Expense,@Category)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Expense", T_Expense.Text)
            cmd.Parameters.AddWithValue("@Category", T_Category.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            load_grid()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            ' Closing in Finally leaves the shared connection closed when a query throws between
            ' Open and Close, so the next handler can open it again.
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As System.Object, e As System.EventArgs) Handles B_Update.Click
        Try

            '''''''''''''''''''''''''''''''''''''''''''Update Button''''''''''''''''''''''''''''''
            Dim Res As Object
            ' 276 is 256 + 16 + 4 in MsgBoxStyle terms: Yes/No buttons, a critical icon, and the
            ' second button (No) as the default.
            Res = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Expense Entry ?", 276, "Confirm Update !")
            If Res = MsgBoxResult.Yes Then
                If T_Expense.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Expense type is mandatory", vbInformation, "")
                    Exit Sub
                End If
                ' Rows whose name equals the old name are left out of the count, so saving a row
                ' under its unchanged name, say Fuel to Fuel, counts 0 and only the category
                ' changes.
                cmd = New SqlCommand(" select count(ID)FROM Setup_Expense where Expense=@Expense and Expense<>@OldExpense ", con)
                cmd.Parameters.AddWithValue("@Expense", T_Expense.Text)
                ' The old name comes from column 1 of the selected grid row, the same cell the
                ' click handler copied into T_Expense.
                cmd.Parameters.AddWithValue("@OldExpense", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim Check1 As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If Check1 <> 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Expense Already Exists!", vbInformation, "")
                    Exit Sub
                End If

                sql = "Update Setup_Expense set Expense=@Expense, 
                Category=@Category 
                where Expense= @OldExpense"
                ' The update matches on the old name rather than an ID, so every row holding that
                ' name gets the new name and category.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Expense", T_Expense.Text)
                cmd.Parameters.AddWithValue("@Category", T_Category.Text)
                cmd.Parameters.AddWithValue("@OldExpense", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
            End If

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try
        ' Unless a check above refused the name, this runs even when the update is cancelled or
        ' fails, and it clears both text boxes. The buttons stay hidden until a row is picked again.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False


    End Sub

    Private Sub B_Delete_Click(sender As System.Object, e As System.EventArgs) Handles B_Delete.Click
        Try


            Dim Res As Object
            Res = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Expense Entry ?", 276, "Confirm Delete !")
            If Res = MsgBoxResult.Yes Then
                ' Also matches by name, so every row holding it is removed; choosing No skips the
                ' delete, but the grid still reloads below.
                sql = " Delete Setup_Expense  where Expense= @Expense"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Expense", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If


        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub T_Expense_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Expense.KeyPress
        ' Character code 39 is the apostrophe; setting Handled drops the keystroke so it never
        ' reaches the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' A click on the grid's last row is ignored, so the buttons stay hidden and the boxes keep
        ' their text.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True

            T_Expense.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_Category.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        End If

    End Sub

    ''' <summary>
    ''' Applies the same apostrophe filter as the expense box.
    ''' </summary>
    Private Sub T_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
            Exit Sub
        Else
            e.Handled = False
        End If

    End Sub
End Class
