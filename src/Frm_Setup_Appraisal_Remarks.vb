' A form that keeps a table of appraisal remarks, where the user adds, renames and deletes remark
' texts. It blocks empty or duplicate names. Every handler shares one connection and reuses the
' same command and adapter fields, so the Load handler must create the connection before any
' button works. Update and Delete act on the remark text in column 1 of the grid's selected row. A
' cell click copies that text into T_Remarks, and load_grid rebinds the grid and clears the box
' after each change.
Imports System.Data.SqlClient
Public Class Frm_Setup_Appraisal_Remarks
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    ''' <summary>
    ''' Saves T_Remarks as a new remark only when a count query finds no stored row with the same
    ''' text. For example, typing "Good" when "Good" exists returns a count of 1, and nothing is
    ''' inserted.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try


            If T_Remarks.Text = "" Then

                Cls_Other_Functions.LocalizedMsgBox("Appraisal_Remarks can not be Empty", vbInformation, "")

            Else
                sql = " select count(ID)
                FROM Setup_Appraisal_Remarks
                where Appraisal_Remarks=@Remarks "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()

                DG1.DataSource = DT
                ' The hidden DG1 only serves to read the single count cell. A count above "0" means
                ' the remark is already stored.
                Dim EXIST As String = DG1.Item(0, 0).Value.ToString
                If EXIST <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Appraisal_Remarks Already Exists!", vbInformation, "")
                Else


                    sql = "insert into Setup_Appraisal_Remarks (Appraisal_Remarks) values (@Remarks)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")

                    ' Shows the new row in sorted order and empties the box for the next entry.
                    load_grid()

                End If
            End If
        Catch ex As Exception
            ' The Finally block below closes the connection even when an error came between an
            ' Open and its Close.
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub Frm_Setup_Appraisal_Remarks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' Takes the connection string from the first appSettings entry. Every other handler relies
        ' on con existing, so this must run first.
        con = New SqlConnection()
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            ' 276 combines Yes/No buttons, a critical icon and No as the default button.
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Appraisal_Remarks Entry ?", 276, "Confirm Update !") = MsgBoxResult.Yes Then
                If T_Remarks.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Appraisal_Remarks can not be Empty", vbInformation, "")
                    Exit Sub
                End If
                ' Excluding the old text lets an unchanged name pass. Old "Good" with new "Good"
                ' counts 0 and the update rewrites the same value. New "Fair" when "Fair" already
                ' exists counts 1 and is refused.
                cmd = New SqlCommand(" select count(ID) FROM Setup_Appraisal_Remarks where Appraisal_Remarks=@NewRemarks and Appraisal_Remarks<>@OldRemarks ", con)
                cmd.Parameters.AddWithValue("@NewRemarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@OldRemarks", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim EXIST As String = cmd.ExecuteScalar().ToString
                con.Close()
                If EXIST <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Appraisal_Remarks Already Exists!", vbInformation, "")
                    Exit Sub
                End If
                ' Matches rows by their current text rather than ID, so every row holding the old
                ' text is renamed.
                sql = "Update Setup_Appraisal_Remarks set Appraisal_Remarks=@NewRemarks where Appraisal_Remarks= @OldRemarks"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewRemarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@OldRemarks", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try
        ' Runs even when the user answers No or the command fails (not when a name check stops the
        ' update), so the grid reloads and the box clears either way.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Appraisal_Remarks Entry ?", 276, "Confirm Delete !") = MsgBoxResult.Yes Then
                ' Deletes every row whose text equals the selected remark. The duplicate checks
                ' keep this to one row.
                sql = " Delete Setup_Appraisal_Remarks  where Appraisal_Remarks= @Remarks"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Remarks", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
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

    ''' <summary>
    ''' Reloads all remarks in alphabetical order. If the query fails, the message is shown and DT
    ''' stays empty, so the grid is cleared.
    ''' </summary>
    Sub load_grid()
        sql = " select Appraisal_Remarks as [Appraisal_Remarks] FROM Setup_Appraisal_Remarks order by Appraisal_Remarks ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try

        DG.DataSource = DT

        ' Clearing here means every caller leaves the box empty and focused after a refresh.
        T_Remarks.Clear()
        T_Remarks.Focus()
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Appraisal_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        ' Character code 39 is the apostrophe. Marking the key handled stops it from being typed
        ' into the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False

        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the grid's last row are ignored, so the buttons stay hidden and the box keeps
        ' its text.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            ' The copied text becomes the @OldRemarks value that B_Update and B_Delete read again
            ' from the same selected row.
            T_Remarks.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
End Class
