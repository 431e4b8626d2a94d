' Manages the quotes stored in the Display_Quote table: add, rename and delete, with the list
' shown in DG. Every handler shares one connection, opened just before a command and closed right
' after. The Load handler must run first, because it creates that connection and the other methods
' use it. load_grid reloads the sorted list and clears the text box. Clicking a grid row copies
' its quote into the text box and shows Update and Delete, which the update and delete handlers
' hide again.
Imports System.Data.SqlClient
Public Class Frm_Setup_Quote_Management
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            ' A blank box stops here, so no empty quote is ever saved.
            If T_Quote.Text = "" Then

                Cls_Other_Functions.LocalizedMsgBox("Quote can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub

            End If
            'SAVE
            sql = " select count(*) FROM Display_Quote where Quote=@Quote "

            ' Counts rows that already hold the typed quote, to check for a duplicate before
            ' inserting.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Quote", T_Quote.Text.ToString())
            adp = New SqlDataAdapter(cmd)

            Dim tabledisplay As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tabledisplay)

            con.Close()
            ' The count is bound to DG1 and read back from its first cell, so b holds the count as
            ' text, e.g. "0" when the quote is new.
            DG1.DataSource = tabledisplay
            Dim b = DG1(0, 0).Value.ToString

            ' Any count other than zero is treated as a duplicate.
            If b <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Quote Already Exists!", MsgBoxStyle.Information, "")
            Else
                sql = "insert into Display_Quote (Quote) values (@Quote)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Quote", T_Quote.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                ' Refreshes the list and empties the text box for the next entry.
                load_grid()
            End If

        Catch ex As Exception
            ' Closing here lets the next Open succeed, because SqlConnection.Open throws if the
            ' connection was left open by a failed command.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub Frm_Setup_Quote_Management_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The first appSettings entry is taken as the connection string, so the order of entries
        ' in the config file matters.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)

        Call load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim messageBoxVB As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Quote Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If messageBoxVB = MsgBoxResult.Yes Then
                If T_Quote.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Quote can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Excluding the old value lets an unchanged quote pass. For example, with "A"
                ' selected and "A" still typed, the count is 0 and the update goes ahead.
                cmd = New SqlCommand(" select count(*) FROM Display_Quote where Quote=@NewQuote and Quote<>@OldQuote ", con)
                cmd.Parameters.AddWithValue("@NewQuote", T_Quote.Text)
                ' Column index 1 of the selected row holds the original quote. With no row
                ' selected, SelectedRows(0) throws and the catch shows the message.
                cmd.Parameters.AddWithValue("@OldQuote", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim existing As String = cmd.ExecuteScalar().ToString
                con.Close()
                If existing <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Quote Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Every row matching the old text is renamed, not just the selected one.
                sql = "Update Display_Quote set Quote=@NewQuote where Quote=@OldQuote"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewQuote", T_Quote.Text)
                cmd.Parameters.AddWithValue("@OldQuote", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else

            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        ' Runs even after No or a failure (not when a quote check stops the update), which clears
        ' the text box and hides Update and Delete until a row is picked again.
        load_grid()

        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim messageBoxVB As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Quote Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If messageBoxVB = MsgBoxResult.Yes Then
                ' Deletes every row whose quote equals the selected one, after a Yes to the
                ' confirmation.
                sql = " Delete Display_Quote  where Quote=@Quote"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Quote", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else

            End If

        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        load_grid()

        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Public Sub load_grid()
        ' Sorting ascending keeps the grid in alphabetical order after each add, rename or delete.
        sql = " select Quote as [Quote] FROM Display_Quote order by Quote ASC "


        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim tabledisplay As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tabledisplay)

        con.Close()
        DG.DataSource = tabledisplay
        T_Quote.Clear()
        T_Quote.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Quote_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Quote.KeyPress
        ' Swallows the single quote character (code 39) so it never reaches the text box. Every
        ' other key passes through.
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False

        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the last grid row do nothing. Any other row loads its quote into the text box
        ' and shows Update and Delete.
        If (DG.SelectedRows(0).Index = DG.RowCount - 1) Then

        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Quote.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        End If

    End Sub


End Class
