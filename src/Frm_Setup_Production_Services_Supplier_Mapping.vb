' Maintains a table that maps each production service type to one supplier, with soft deletion.
' Load fills the supplier and service-type combo boxes through the hidden DG_TEMP grid, then
' load_grid shows the active mappings in DG. Clicking a row copies it into the combo boxes and
' shows the update and delete buttons. Saving, updating or deleting reloads the grid, which also
' clears the inputs. All methods share one SqlConnection and the sql, cmd and adp fields, and S_ID
' carries the chosen supplier's ID from the combo-box handlers to save and update.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Setup_Production_Services_Supplier_Mapping
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public Frm As String
    Public S_ID As String
    Private Sub Frm_Setup_Production_Services_Supplier_Mapping_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The first appSettings entry is used as the connection string, so the order of settings
        ' in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Supplier.Items.Clear()

        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_TEMP is a staging grid: the loop below reads supplier names from its first column,
        ' not from dt.
        DG_TEMP.DataSource = dt
        Try
            ' The loop stops when k reaches Rows.Count - 1, which leaves out the grid's last row.
            ' With four grid rows it adds rows 0, 1 and 2 and stops at k = 3. Any exception while
            ' reading ends the filling and is ignored.
            Dim k As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, k).Value.ToString)
                k = k + 1
            Loop Until k = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try


        CB_Type_Of_Service.Items.Clear()

        ' Service types come from the distinct values already in Production_Details, so the list
        ' offers only types used there.
        sql = " select Distinct Type FROM Production_Details  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt23 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt23)
        con.Close()
        DG_TEMP.DataSource = dt23
        Try
            Dim k As Integer = 0
            Do
                CB_Type_Of_Service.Items.Add(DG_TEMP.Item(0, k).Value.ToString)
                k = k + 1
            Loop Until k = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try
        ' load_grid also clears S_ID and both combo boxes, so the form opens with empty inputs.
        load_grid()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The supplier check uses S_ID, not the supplier text, because S_ID is set only when the
        ' shown name matches an active supplier.
        If CB_Type_Of_Service.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Service Type is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' The duplicate check looks only at the service type among active rows. Each service type
        ' can therefore have at most one active mapping, whatever the supplier. Soft-deleted rows
        ' don't block a new one.
        sql = " select count(ID)FROM Setup_Production_Services_Mapping where Service_Type=@Service_Type
                   and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Service_Type", CB_Type_Of_Service.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        ' COUNT always returns exactly one row, so Rows(0) exists.
        If CInt(dt2.Rows(0).ItemArray(0)) > 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Combination Already Exists!", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        sql = "insert into Setup_Production_Services_Mapping (Service_Type,S_ID,Delete_Flag)
                values (@Service_Type,@S_ID,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Service_Type", CB_Type_Of_Service.Text)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
            Exit Sub
        End Try
        Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
        ' Reloading shows the new row and resets the inputs.
        load_grid()
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            ' DefaultButton2 makes No the default, so pressing Enter does not update.
            Dim u = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If u = MsgBoxResult.Yes Then
                If CB_Type_Of_Service.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Service Type is mandatory", MsgBoxStyle.Information, "")
                ElseIf S_ID = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
                Else
                    sql = "Update Setup_Production_Services_Mapping set Service_Type=@Service_Type
                ,S_ID=@S_ID where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Service_Type", CB_Type_Of_Service.Text)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    ' Column 1 of DG holds the mapping ID, the first column of load_grid's query.
                    ' If no row is selected, SelectedRows(0) throws and the Catch shows the
                    ' message.
                    cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This runs whether or not the user confirmed. The inputs are cleared and both buttons
        ' stay hidden until another row is clicked.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim u = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If u = MsgBoxResult.Yes Then
                ' Deletion is soft: the row stays, but load_grid and the duplicate check filter it
                ' out by Delete_Flag.
                sql = " Update Setup_Production_Services_Mapping Set Delete_Flag='1',Delete_Date=@Delete_Date
                ,Delete_User =@Delete_User where ID=@ID"
                cmd = New SqlCommand(sql, con)
                ' The date is sent as text in the current culture's format.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' Records the name from the login form's user box, upper-cased.
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Sub load_grid()
        sql = " select sp.ID,Service_Type,S.Name,S.ID from Setup_Production_Services_Mapping SP, Suppliers S
            where S.ID = SP.S_ID and SP.Delete_Flag='0' order by Service_Type ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The query's four columns sit at indices 1 to 4 of DG. Hiding 1 and 4 hides the mapping
        ' ID and supplier ID but keeps them readable for the click handler and the update and
        ' delete actions.
        DG.Columns(1).Visible = False
        DG.Columns(4).Visible = False
        S_ID = ""
        CB_Supplier.Text = ""
        CB_Type_Of_Service.Text = ""
        CB_Type_Of_Service.Focus()
    End Sub
    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the grid's last row are ignored, matching the row the combo-box loops leave
        ' out.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            CB_Type_Of_Service.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            ' Setting the supplier text fires CB_Supplier_TextChanged, which looks up S_ID by
            ' name. The next line then sets S_ID directly from the row's supplier ID.
            CB_Supplier.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            S_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged

        Try

            ' Looks up the ID by exact name among active suppliers. If none matches, Item(0, 0)
            ' fails and the Catch clears both the text and S_ID, so save and update report the
            ' supplier as missing.
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every keystroke and whenever code sets the text, including the reset in load_grid,
    ''' so S_ID follows whatever name is shown. Unlike the selection handler, a name with no match
    ''' keeps the typed text and only clears S_ID.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged

        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            S_ID = ""
        End Try
    End Sub

End Class
