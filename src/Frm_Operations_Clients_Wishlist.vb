' Keeps a wishlist of inventory barcodes for one client, identified by C_ID. On load it reads the
' connection string and fills the grid with that client's rows that are not deleted. Adding a
' barcode passes two checks before the insert: Inventory must hold an undeleted row with a
' quantity above zero, and the client must not have listed it already. Deleting sets Delete_Flag
' to '1' and records the date and user. Every method shares one connection and opens and closes it
' around each command.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Clients_Wishlist
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Every query filters on this value, so it must be set before Load runs; Nothing is sent as an
    ''' empty string.
    ''' </summary>
    Public C_ID As String

    Private Sub Frm_Operations_Clients_Wishlist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so reordering the config file
        ' changes the database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Must follow the connection setup, because load_grid opens con.
        load_grid()
    End Sub
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            If T_Barcode.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Barcode can not be Empty", MsgBoxStyle.Information, "")
            Else
                sql = " select count(ID) FROM Inventory where Barcode=@Barcode and delete_flag='0' and Qty>0 "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                ' ExecuteNonQuery runs the SELECT once and Fill runs it again; only the table that
                ' Fill produces is read.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' count(ID) always returns exactly one row, so Rows(0) exists; 0 means no stock
                ' row with Qty above 0 matched.
                If dt.Rows(0).ItemArray(0) = 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Item Doesn't Exist in Stock!", MsgBoxStyle.Information, "")
                    T_Barcode.Clear()
                    T_Barcode.Focus()
                    Exit Sub
                End If
                ' This checks only C_ID's wishlist, so a barcode listed by another client is not
                ' rejected.
                sql = " select count(ID) FROM Clients_Wishlist where Barcode=@Barcode and C_ID=@C_ID and delete_flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text.ToString)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                con.Close()
                ' Any existing undeleted entry for this client and barcode stops the insert.
                If dt2.Rows(0).ItemArray(0) >= 1 Then
                    Cls_Other_Functions.LocalizedMsgBox("Item Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                sql = "insert into Clients_Wishlist (Barcode,C_ID,Entry_Date,Delete_Flag) values (@Barcode,@C_ID,@Entry_Date,'0')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                ' The date is stored as the current culture's string form of Now, so its format
                ' follows the machine's settings.
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                load_grid()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' This closes again in case an exception came between Open and Close; closing an
            ' already closed connection does nothing.
            con.Close()
        End Try
    End Sub
    Sub load_grid()
        sql = " select ID, Barcode,Entry_Date FROM Clients_Wishlist where delete_Flag ='0' and C_ID = @C_ID order by ID ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' ID stays in the table so the delete handler can read it, but it is hidden from the user.
        DG.Columns("ID").Visible = False
        T_Barcode.Clear()
        T_Barcode.Focus()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Only clicks in a button column go on; clicks on the row header give a ColumnIndex of -1.
        If e.ColumnIndex < 0 OrElse Not TypeOf DG.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
            Exit Sub
        End If
        ' This skips the grid's last row, the placeholder for new rows when the grid allows
        ' adding. It acts on the selected row, not on e.RowIndex.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If

        Try
            ' 276 is YesNo (4) + Critical (16) + DefaultButton2 (256), so No is the default
            ' button.
            Dim answer = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Entry ?", 276, "Confirm Delete !")
            If answer = MsgBoxResult.Yes Then
                '-------------------------------------------------------delete
                sql = " Update Clients_Wishlist set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User=@Delete_User
                    where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' Records the user name typed on the login form, in upper case.
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
        ' The grid reloads whether the user answered No, the update succeeded or it failed.
        load_grid()
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        ' Character 39 is the apostrophe; marking it handled keeps it out of the text box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Keys.Enter equals 13, the carriage-return code, so pressing Enter runs the same add path
        ' as the button.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Add_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub
End Class
