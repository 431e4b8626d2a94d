' Keeps one appraisal-details text template per category. On load, the category combo is filled
' from non-deleted Setup_Category rows and every template is listed in DG. Picking or typing a
' category looks up its ID into CT_ID, which save and update both need. Clicking a grid row loads
' that template and shows Update and Delete, which act on the row's hidden ID and then reload the
' grid. All handlers share one SqlConnection, opened and closed around each query; load_grid also
' clears the inputs and CT_ID.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Appraisal_Details
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' The current category's ID as text. Empty means no category was found, and save and update
    ''' then refuse to run.
    ''' </summary>
    Dim CT_ID As String
    Private Sub Frm_Setup_Appraisal_Details_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        'Translate new controls if any
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        '///Connect database
        con = New SqlConnection
        ' The connection string is taken by position: it is the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_Flag='0' 
                      Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        ' ExecuteNonQuery runs the select once, then Fill runs it again; only Fill supplies the
        ' rows.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Category names are loaded into DG1 and read back from it cell by cell.
        DG1.DataSource = dt
        Try

            ' The loop stops when i reaches Rows.Count - 1, so the last grid row is left out; with
            ' 4 grid rows it adds rows 0, 1 and 2. Any exception ends the fill silently, including
            ' running past the last row when the grid has a single row.
            Dim i As Integer = 0
            Do
                CB_Category.Items.Add(DG1.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG1.Rows.Count - 1
        Catch ex As Exception

        End Try
        ' Besides loading the grid, this clears the category text and CT_ID.
        load_grid()

    End Sub

    ''' <summary>
    ''' Runs the same lookup as TextChanged, so choosing an item can query twice. When the text is
    ''' empty, CT_ID keeps its old value.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged

        If CB_Category.Text <> "" Then
            sql = " Select ID,Prefix,Other_Stock FROM Setup_Category 
            where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows.Count > 0 Then
                ' Only the ID column is used; Prefix and Other_Stock are fetched but not read.
                CT_ID = dt.Rows(0).ItemArray(0).ToString
            Else
                CT_ID = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Typed text is matched by exact name against non-deleted categories; no match sets CT_ID to
    ''' empty.
    ''' </summary>
    Private Sub CB_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_Category.TextChanged
        If CB_Category.Text <> "" Then
            sql = " Select ID,Prefix,Other_Stock FROM Setup_Category 
            where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows.Count > 0 Then
                CT_ID = dt.Rows(0).ItemArray(0).ToString
            Else
                CT_ID = ""
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try

            ' An empty CT_ID means the category text matched no non-deleted category.
            If CB_Category.Text = "" OrElse CT_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Category is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' Enforces one template per category by counting the templates already stored for
            ' CT_ID.
            sql = " select count(ID) FROM Setup_Appraisal_Details_Templates
                where CT_ID=@CT_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
            adp = New SqlDataAdapter(cmd)

            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' The count goes through DG1, which replaces the category list held there; cell (0,0)
            ' holds the single count value.
            DG1.DataSource = DT
            Dim row_count As String = DG1.Item(0, 0).Value.ToString
            If CInt(row_count) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Template for this category already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = "insert into Setup_Appraisal_Details_Templates (CT_ID,Appraisal_Details)
                    values (@CT_ID,@Appraisal_Details)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
            cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")

            ' Reloads the grid and clears the inputs, ready for the next entry.
            load_grid()


        Catch ex As Exception
            ' The connection is closed only if it is open, because the failure may happen before
            ' or after Open.
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub

    Public Sub load_grid()

        sql = " select ID,CT_ID,Appraisal_Details
            FROM Setup_Appraisal_Details_Templates order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        DG.Columns("ID").Visible = False
        DG.Columns("CT_ID").Visible = False

        CB_Category.Text = ""
        CT_ID = ""
        T_Appraisal_Details.Text = ""

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Uses the first selected row, not e.RowIndex, and ignores the grid's last row.
        If Not DG.SelectedRows(0).Index = DG.RowCount - 1 Then

            B_Delete.Visible = True
            B_Update.Visible = True
            T_Appraisal_Details.Text = DG.Item("Appraisal_Details", DG.SelectedRows(0).Index).Value.ToString
            CT_ID = DG.Item("CT_ID", DG.SelectedRows(0).Index).Value.ToString

            ' This lookup does not filter on delete_flag, so a template's category name still
            ' shows after the category is flagged deleted.
            sql = " Select Category FROM Setup_Category 
            where ID =@ID    "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = CT_ID
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' Setting CB_Category.Text fires TextChanged, which overwrites CT_ID with a lookup by
            ' name among non-deleted categories. Saving and restoring it keeps the row's own ID
            ' even when that lookup would give empty.
            Dim row_CT_ID As String = CT_ID
            CB_Category.Text = dt.Rows(0).Item("Category")
            CT_ID = row_CT_ID

        End If

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try

            ' DefaultButton2 makes No the default answer. Confirmation is asked before the
            ' category is checked.
            Dim dialog = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If dialog = MsgBoxResult.Yes Then
                If CB_Category.Text = "" OrElse CT_ID = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Category is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Excludes the row being edited, so keeping that row's own category passes the
                ' duplicate check.
                sql = " select count(ID) FROM Setup_Appraisal_Details_Templates where CT_ID=@CT_ID and ID<>@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString()
                con.Open()
                ' ExecuteScalar returns the count directly, without using DG1.
                Dim row_count As String = cmd.ExecuteScalar().ToString
                con.Close()
                If CInt(row_count) > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Template for this category already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                sql = "Update Setup_Appraisal_Details_Templates set 
                Appraisal_Details =@Appraisal_Details,CT_ID=@CT_ID               
                where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Appraisal_Details", SqlDbType.NVarChar).Value = T_Appraisal_Details.Text
                cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
                ' The ID comes from the grid's current selection at click time, so the row must
                ' still be selected.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString()
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Runs even after No or a failed update (not when a check above stops it), clearing the
        ' inputs. The buttons stay hidden until another row is picked.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Try

            Dim dialog = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If dialog = MsgBoxResult.Yes Then

                ' Removes the row outright, unlike categories, which use a delete_flag.
                sql = " Delete Setup_Appraisal_Details_Templates  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString()
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Reloads whether the delete ran, was declined or failed, and hides the buttons until
        ' another row is clicked.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Closes the form without saving the inputs.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

End Class
