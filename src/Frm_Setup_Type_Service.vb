' Keeps the list of service types and their prices, letting the user add, rename or reprice, and
' delete entries shown in the DG grid. The shared sql, con, cmd and adp fields are reused by every
' handler, and con is only created in the Load handler, so it must run before any button works.
' Update and delete find their row by the name in column 1 of the grid's selected row, which a
' cell click also copies into the text boxes. load_grid runs after each change to re-read the
' table, clear both boxes and return focus to the name box.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Type_Service

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Frm_Setup_Type_Service_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, so
        ' reordering the config entries changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        load_grid()

    End Sub

    ''' <summary>
    ''' Adds a new entry: both boxes must be filled, and the insert only runs when no row already
    ''' has the same name.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try


            If T_Type_Of_Service.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type Of Service is mandatory", vbInformation)
                Exit Sub
            End If

            If T_Price_LBP.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", vbInformation)
                Exit Sub
            End If


            sql = " select count(ID)FROM Setup_Type_Service where Type_Service=@Type_Service "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type_Service", T_Type_Of_Service.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            ' The select runs once here and again inside Fill; dt2 ends up holding the single
            ' count row.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG1.DataSource = dt2
            Dim variable1 As String
            ' The count is read back through the hidden DG1 grid's first cell. The insert runs
            ' only when that text is "0".
            variable1 = DG1.Item(0, 0).Value.ToString()
            If variable1 <> "0" Then

                Cls_Other_Functions.LocalizedMsgBox("Type of Service Already Exists!", vbInformation)

            Else
                sql = "insert into Setup_Type_Service (Type_Service,Price) values (@Type_Service,@Price)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type_Service", T_Type_Of_Service.Text)
                ' Price is sent as the raw text of the box, which the key filter at the end of the
                ' form limits to digits and a leading minus.
                cmd.Parameters.AddWithValue("@Price", T_Price_LBP.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation)

                load_grid()

            End If

        Catch ex As Exception
            ' Closing here lets the next Open succeed after a failed query; Close on an already
            ' closed connection does nothing.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical)
        End Try

    End Sub


    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try


            ' No is the default button, so pressing Enter cancels; only an explicit Yes goes on to
            ' the checks and the update.
            Dim Answer As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Type Entry ?", vbYesNo + vbDefaultButton2 + vbCritical, "Confirm Update !")
            If Answer = MsgBoxResult.Yes Then

                If T_Type_Of_Service.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Type Of Service is mandatory", vbInformation)
                    Exit Sub
                End If

                If T_Price_LBP.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", vbInformation)
                    Exit Sub
                End If

                ' Excluding the old name lets an unchanged name pass: keeping "Wash" as "Wash"
                ' counts 0 rows, while renaming "Wash" to an existing "Dry" counts 1 and stops.
                sql = " select count(ID)FROM Setup_Type_Service where Type_Service=@Type_Service and Type_Service<>@Old_Type_Service "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type_Service", T_Type_Of_Service.Text)
                cmd.Parameters.AddWithValue("@Old_Type_Service", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim Existing As String = cmd.ExecuteScalar().ToString
                con.Close()
                If Existing <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Type of Service Already Exists!", vbInformation)
                    Exit Sub
                End If

                ' Rows are matched by the old name, so every row carrying that name gets the new
                ' name and price.
                sql = "Update Setup_Type_Service set Price=@Price,Type_Service=@Type_Service where Type_Service=@Old_Type_Service"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Price", T_Price_LBP.Text)
                cmd.Parameters.AddWithValue("@Type_Service", T_Type_Of_Service.Text)
                cmd.Parameters.AddWithValue("@Old_Type_Service", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical)
        End Try

        ' This runs after a No answer or an exception as well (not when the rename check stops the
        ' update), so the boxes are cleared and the edit buttons hidden.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click


        Try

            Dim Answer As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Type Entry ?", vbYesNo + vbDefaultButton2 + vbCritical, "Confirm Delete !")
            If Answer = MsgBoxResult.Yes Then
                ' Removes every row whose name equals the one in column 1 of the selected grid
                ' row.
                sql = " Delete Setup_Type_Service  where Type_Service=@Type_Service"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type_Service", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical)
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Shared by Load, add, update and delete; it relies on con already being created and leaves it
    ''' closed.
    ''' </summary>
    Public Sub load_grid()

        sql = " select Type_Service,Price FROM Setup_Type_Service order by Type_Service ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        T_Price_LBP.Clear()
        T_Type_Of_Service.Clear()
        T_Type_Of_Service.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the grid's last row does nothing; with 5 rows, index 4 is ignored and the
        ' buttons stay as they were.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else
            B_Delete.Visible = True
            B_Update.Visible = True

            ' Columns 1 and 2 of the selected row fill the name and price boxes that update and
            ' delete then rely on.
            T_Type_Of_Service.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_Price_LBP.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Type_Of_Service.KeyPress
        ' Character code 39 is the apostrophe, which is blocked from the service name.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub T_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Price_LBP.KeyPress

        ' Only digits, backspace (8) and minus (45) get through, and minus only while the box is
        ' empty, so "-12" can be typed but a minus after "12" is rejected.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Price_LBP.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True 'disable key
        End If
    End Sub

End Class
