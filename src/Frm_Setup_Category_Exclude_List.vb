' Lets the user choose categories to put on an exclusion list and remove them again. On load, the
' form fills a combo box with active categories and then shows the current exclusion list in a
' grid. Adding inserts the chosen category's ID. Deleting asks for confirmation and then removes
' the selected grid row by its ID. Both actions reload the grid afterwards, and every handler
' reuses the same connection created on load.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Category_Exclude_List
    ''' <summary>
    ''' These fields are shared by all handlers; con is only created in Load, so load_grid and the
    ''' click handlers depend on Load having run first.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Category_Exclude_List_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The connection string is taken by position, from the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Only categories whose delete_Flag is '0' are offered, in alphabetical order.
        sql = "Select Category,ID
        FROM Setup_Category where delete_Flag='0'  
            Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Category As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Category)
        con.Close()
        CB_Category_Filter.DataSource = dt_Category
        CB_Category_Filter.DisplayMember = dt_Category.Columns("Category").ToString()
        CB_Category_Filter.ValueMember = dt_Category.Columns("ID").ToString()
        ' An index of -1 leaves the box blank, so the user must pick a category.
        CB_Category_Filter.SelectedIndex = -1

        load_grid()

    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' Text typed into the box that matches no list item leaves SelectedItem as Nothing, so
        ' that case is rejected as well.
        If CB_Category_Filter.Text = "" OrElse CB_Category_Filter.SelectedItem Is Nothing Then
            LocalizedMsgBox("Category can not be Empty", vbInformation, "")
        Else
            sql = "insert into Setup_Category_Exclude_List (CT_ID) values (@CT_ID)"
            cmd = New SqlCommand(sql, con)
            ' SelectedItem is a row of the bound category table, so its "ID" column gives the key
            ' stored as CT_ID.
            cmd.Parameters.AddWithValue("@CT_ID", CB_Category_Filter.SelectedItem("ID").ToString())
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            load_grid()
        End If
    End Sub


    Sub load_grid()
        ' The WHERE clause acts as an inner join, so exclusion rows whose CT_ID matches no
        ' category do not appear.
        sql = " select sce.ID, SC.Category
            FROM Setup_Category_Exclude_List SCE, Setup_Category SC
            Where SC.ID = SCE.CT_ID order by SCE.ID asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dt_Setup_Category_Exclude_List As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Setup_Category_Exclude_List)
        con.Close()

        DG_Setup_Category_Exclude_List.DataSource = dt_Setup_Category_Exclude_List
        ' ID stays in the bound table because deletion reads it, but the column is hidden.
        DG_Setup_Category_Exclude_List.Columns("ID").Visible = False
        CB_Category_Filter.Focus()

    End Sub

    Private Sub DG_Setup_Category_Exclude_List_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Setup_Category_Exclude_List.CellContentClick

        ' Header clicks (RowIndex -1) and clicks outside Column1 are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> Column1.Index Then
            Return
        End If

        Try


            Dim vbmsg As Object
            vbmsg = LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Delete !")

            If vbmsg = vbYes Then

                sql = " Delete Setup_Category_Exclude_List  
                where ID= @ID"
                cmd = New SqlCommand(sql, con)
                ' The ID is read from the first selected row of the grid.
                cmd.Parameters.AddWithValue("@ID", DG_Setup_Category_Exclude_List.Item("ID", DG_Setup_Category_Exclude_List.SelectedRows(0).Index).Value.ToString())
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
            End If

        Catch ex As Exception
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try

        ' The grid reloads whether the delete was confirmed, cancelled or failed.
        load_grid()

    End Sub

End Class
