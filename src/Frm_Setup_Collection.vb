' Maintains the list of collection names in the Setup_Collection table through a form. The Load
' handler builds the shared connection and fills grid DG. The add button inserts a new name after
' a count check, and clicking a grid row loads its name into T_Collection and shows Update and
' Delete. Update renames the row and, when the name changed, the same name in Inventory and
' Stones_Inventory, while Delete removes the selected row. All handlers reuse the form-level sql,
' con, cmd and adp fields, open and close con around each statement, and end with load_grid, which
' rebinds DG and clears the text box.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Collection

    Dim sql As String
    ''' <summary>
    ''' Created once in the Load handler, and every other method assumes it exists and is closed
    ''' between statements.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try

            If T_Collection.Text = "" Then
                LocalizedMsgBox("Collection can not be Empty", MsgBoxStyle.Information, "")
                Return
            End If

            ' Duplicate check before the insert: if T_Collection holds "Summer" and a row with
            ' that name exists, the count is 1 and the handler returns without inserting.
            sql = " select count(ID)FROM Setup_Collection where Collection=@Collection "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", T_Collection.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            DG1.DataSource = dt
            Dim code_value As String

            code_value = DG1.Item(0, 0).Value.ToString()

            ' The count lands in the first cell of the hidden DG1. A count above 0 means the name
            ' is already stored.
            If code_value <> "0" Then
                LocalizedMsgBox("Collection Already Exists!", MsgBoxStyle.Information, "")
                Return
            End If

            sql = "insert into Setup_Collection (Collection) values (@Collection)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", T_Collection.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")

            ' Rebinding also clears T_Collection, ready for the next entry.
            load_grid()

        Catch ex As Exception
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try

    End Sub


    Private Sub Frm_Setup_Collection_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry, whatever its key, as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        load_grid()

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        ' Set inside the Try so the inventory renames below run only after the user answers Yes
        ' and the collection update succeeds.
        Dim confirmed As Boolean = False

        Try
            If LocalizedMsgBox("Are you sure you want to Update the Collection Entry ?", vbYesNo + vbCritical + vbDefaultButton2,
            "Confirm Update !") = vbYes Then
                If T_Collection.Text = "" Then
                    LocalizedMsgBox("Collection can not be Empty", MsgBoxStyle.Information, "")
                    Return
                End If
                ' The old name is excluded, so saving an unchanged name counts 0 and is not
                ' reported as a duplicate.
                cmd = New SqlCommand(" select count(ID)FROM Setup_Collection where Collection=@NewCollection and Collection<>@OldCollection ", con)
                cmd.Parameters.AddWithValue("@NewCollection", T_Collection.Text)
                ' The old name comes from column index 1 of the selected row, so a row must be
                ' selected, and an exception here is caught and shown.
                cmd.Parameters.AddWithValue("@OldCollection", DG(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                Dim code_value As String = cmd.ExecuteScalar().ToString()
                con.Close()
                If code_value <> "0" Then
                    LocalizedMsgBox("Collection Already Exists!", MsgBoxStyle.Information, "")
                    Return
                End If

                sql = "Update Setup_Collection set Collection=@NewCollection where Collection= @OldCollection"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewCollection", T_Collection.Text)
                cmd.Parameters.AddWithValue("@OldCollection", DG(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                ' Set only after the update statement returns, so a failure leaves it False and
                ' the inventory tables are not touched.
                confirmed = True
                con.Close()
            End If
        Catch ex As Exception
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try


        ' Runs before load_grid on purpose: DG still shows the old name and T_Collection still
        ' holds the new one, so comparing them skips the inventory updates when the name is
        ' unchanged. These statements sit outside the Try, so an error here is not caught by it.
        If confirmed AndAlso T_Collection.Text <> DG("Collection", DG.SelectedRows(0).Index).Value.ToString() Then
            sql = "Update Inventory set Collection=@NewCollection
            where Collection= @OldCollection"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@NewCollection", T_Collection.Text)
            cmd.Parameters.AddWithValue("@OldCollection", DG("Collection", DG.SelectedRows(0).Index).Value.ToString())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Applies the same rename to Stones_Inventory with the same old and new values.
            sql = "Update Stones_Inventory set Collection=@NewCollection
                   where Collection= @OldCollection"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@NewCollection", T_Collection.Text)
            cmd.Parameters.AddWithValue("@OldCollection", DG("Collection", DG.SelectedRows(0).Index).Value.ToString())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If

        load_grid()

        ' Both buttons stay hidden until another row is clicked, because both depend on a selected
        ' row.
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Try

            If LocalizedMsgBox("Are you sure you want to Delete the Collection Entry ?", vbYesNo + vbCritical + vbDefaultButton2,
            "Confirm Delete !") = vbYes Then

                ' Removes only the Setup_Collection rows matching the selected name, and no other
                ' table is changed here.
                sql = " Delete Setup_Collection  where Collection= @Collection"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Collection", DG(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try

        load_grid()

        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Public Sub load_grid()

        ' The alias keeps the column name Collection, which the click handler and the Update
        ' handler look up by name.
        sql = " select Collection as [Collection] FROM Setup_Collection order by Collection ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt

        ' Callers rely on this to reset the input after each add, update or delete.
        T_Collection.Clear()

        T_Collection.Focus()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Collection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Collection.KeyPress

        ' Character code 39 is the apostrophe, and marking the key handled keeps it out of
        ' T_Collection.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' Clicks on the last grid row are ignored and leave the buttons as they were.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        Else

            B_Delete.Visible = True
            B_Update.Visible = True
            ' The copied name is the starting value for Update, which reads the old name from the
            ' selected row and takes the new one from this text box.
            T_Collection.Text = DG("Collection", DG.SelectedRows(0).Index).Value.ToString()
        End If


    End Sub
End Class
