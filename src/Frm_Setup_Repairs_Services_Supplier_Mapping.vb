' Maintains links between a repair service type and a supplier, held in
' Setup_Repair_Services_Mapping with a soft-delete flag. On load it fills the supplier and
' service-type combo boxes through the hidden helper grid DG_TEMP, then lists active links in DG.
' Choosing or typing a supplier resolves its ID into S_ID, and save, update and delete all read
' S_ID and the selected DG row. One shared connection, created in the load handler, is opened and
' closed around each query, so no other handler can run before Load. Each path that finishes a
' write ends in load_grid, which reloads the list and clears the inputs.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Repairs_Services_Supplier_Mapping
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Receiver As String
    Public Frm As String
    ''' <summary>
    ''' Supplier ID for the current entry; empty means no active supplier matched. The supplier
    ''' combo handlers and the grid click set it, load_grid clears it, and save and update refuse to
    ''' run while it is empty.
    ''' </summary>
    Public S_ID As String
    Private Sub Frm_Setup_Repairs_Services_Supplier_Mapping_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim table_Temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table_Temp)
        con.Close()
        ' The names go through DG_TEMP so the loop below can read them by grid cell.
        DG_TEMP.DataSource = table_Temp

        Dim i As Integer
        ' The loop copies grid rows 0 to Rows.Count - 2 and leaves out the last grid row. With 3
        ' rows it adds rows 0 and 1, then stops when i reaches 2. With 0 or 1 rows the index runs
        ' past the end, the Catch swallows the error, and the combo keeps whatever was added
        ' before it.
        Try
            i = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Type_Of_Service.Items.Clear()
        ' Unlike the supplier query, this one has no delete_flag filter, so every service type row
        ' is offered.
        sql = " select Type_Service Type FROM Setup_Type_Service  "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim table_Temp1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table_Temp1)
        con.Close()
        DG_TEMP.DataSource = table_Temp1

        ' Same loop as above, so the last grid row is again left out.
        Try
            i = 0
            Do
                CB_Type_Of_Service.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try


        load_grid()
    End Sub

    ''' <summary>
    ''' Saves a new link. S_ID is empty whenever the supplier text does not exactly match an active
    ''' supplier, so a free-typed name is refused by the second check.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If CB_Type_Of_Service.Text = "" Then
            LocalizedMsgBox("Service Type is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If S_ID = "" Then
            LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' The count matches on service type alone, so a type can have only one active link,
        ' whichever supplier it points to.
        sql = " select count(ID)FROM Setup_Repair_Services_Mapping where Service_Type=@Service_Type
                   and delete_flag='0'"

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Service_Type", CB_Type_Of_Service.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim table_Temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table_Temp)
        con.Close()

        ' A count above 0 means this service type already has an active link. Soft-deleted links are
        ' not counted, so a removed link does not block re-adding it.
        If CInt(table_Temp.Rows(0).ItemArray(0)) > 0 Then
            LocalizedMsgBox("Combination Already Exists!", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        sql = "insert into Setup_Repair_Services_Mapping (Service_Type,S_ID,Delete_Flag)
                values (@Service_Type,@S_ID,'0')"

        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Service_Type", CB_Type_Of_Service.Text)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        ' On a failed insert the connection is closed and the handler returns before load_grid, so
        ' the entered values stay on screen.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
            Exit Sub
        End Try
        LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
        load_grid()
    End Sub

    ''' <summary>
    ''' A failed check exits before load_grid and keeps the selection and buttons. Answering No, a
    ''' finished update or an error all fall through to load_grid and hide the edit buttons.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try
            Dim msg As Object = "Are you sure you want to Update the Selected Entry ?"
            ' Yes/No with a critical icon, and the second button, No, as the default.
            Dim buttons As Object = vbYesNo + vbCritical + vbDefaultButton2
            Dim title As Object = "Confirm Update !"
            Dim result As Object = LocalizedMsgBox(CStr(msg), CType(CInt(buttons), MsgBoxStyle), CStr(title))
            If result = MsgBoxResult.Yes Then

                If CB_Type_Of_Service.Text = "" Then
                    LocalizedMsgBox("Service Type is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                If S_ID = "" Then
                    LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                sql = "Update Setup_Repair_Services_Mapping set Service_Type=@Service_Type
                ,S_ID=@S_ID where ID= @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Service_Type", CB_Type_Of_Service.Text)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                ' Grid column 1 holds the mapping ID; the grid's column indexes run one above the
                ' query's column order.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays with Delete_Flag '1', which drops it from load_grid and from the
    ''' duplicate count in the save handler.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg As Object = "Are you sure you want to Delete the Selected Entry ?"
            Dim buttons As Object = vbYesNo + vbCritical + vbDefaultButton2
            Dim title As Object = "Confirm Delete !"
            Dim result As Object = LocalizedMsgBox(CStr(msg), CType(CInt(buttons), MsgBoxStyle), CStr(title))
            If result = MsgBoxResult.Yes Then
                sql = " Update Setup_Repair_Services_Mapping Set Delete_Flag='1',Delete_Date=@Delete_Date
                ,Delete_User =@Delete_User where ID= @ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                ' The date is stored as the text form of the local time, formatted by the current
                ' culture.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' The deleting user is taken from the login form's user box, uppercased.
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Reloads active links joined to their suppliers, so a link whose supplier row is missing is
    ''' not listed. It also resets S_ID and both combos, returning the form to an empty new-entry
    ''' state.
    ''' </summary>
    Sub load_grid()

        sql = " select sp.ID,Service_Type,S.Name,S.ID from Setup_Repair_Services_Mapping SP, Suppliers S
            where S.ID = SP.S_ID and SP.Delete_Flag='0' order by Service_Type ASC "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim table_Temp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table_Temp)
        con.Close()
        DG.DataSource = table_Temp
        ' Columns 1 and 4 hold the mapping ID and supplier ID; they stay hidden but are read by
        ' the click and update handlers.
        DG.Columns(1).Visible = False
        DG.Columns(4).Visible = False
        S_ID = ""
        ' Clearing the supplier text fires the TextChanged handler, which finds no match for an
        ' empty name and leaves S_ID empty.
        CB_Supplier.Text = ""
        CB_Type_Of_Service.Text = ""
        CB_Type_Of_Service.Focus()


    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' The last grid row is excluded, as in the combo fill loops.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            CB_Type_Of_Service.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            ' Setting the supplier text fires TextChanged, which looks S_ID up by name; the next
            ' line then sets S_ID from the hidden column, so the grid's supplier ID is the one
            ' kept.
            CB_Supplier.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            S_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
        End If


    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Closes the form; nothing entered but not saved is kept.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resolves the picked name to its supplier ID. With duplicate active names the first returned
    ''' row wins.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim table_Temp2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(table_Temp2)
            con.Close()
            DG_TEMP.DataSource = table_Temp2
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every text change, so any text that is not an exact active supplier name clears
    ''' S_ID and leaves the typed text as it is.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        ' This query runs on each keystroke, and the first matching row gives the ID.
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim table_Temp2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(table_Temp2)
            con.Close()
            DG_TEMP.DataSource = table_Temp2
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            S_ID = ""
        End Try
    End Sub

End Class
