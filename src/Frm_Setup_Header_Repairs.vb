' Edits a two-row header table through fourteen text boxes. On load, and again after every update
' attempt, the table is read into DG_Temp and each cell is copied into its box. Each update button
' asks for confirmation and then writes one box's uppercased text into one column of row 1 or row
' 2. The fields con, cmd, adp and sql are shared by every query, so the connection must be created
' in the Load handler before load_grid or any update can run. The KeyPress handlers keep the
' apostrophe from being typed into the boxes.
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.BufferedGraphicsManager
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Configuration

Public Class Frm_Setup_Header_Repairs

    ''' <summary>
    ''' Overwritten by each query, so it only ever holds the statement most recently built.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in the Load handler and then opened and closed around each command, so it is
    ''' closed between user actions.
    ''' </summary>
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    ''' <summary>
    ''' Closes the form without saving; text typed but not confirmed with an update button is
    ''' dropped.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The language, layout and hover text are applied first, and the connection is created before
    ''' load_grid, which needs con to exist.
    ''' </summary>
    Private Sub Frm_Setup_Header_Repairs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' Reads the first appSettings entry by position, not by key, so the order of entries in
        ' the config file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings(0)
        load_grid()

    End Sub

    ''' <summary>
    ''' Copies the two stored rows into the boxes by grid position, where Item(column, row) takes
    ''' the column index first. For example, Item(5, 0) is Col6 of the first row and lands in
    ''' T_Col11. The code expects at least two rows; a DBNull cell becomes an empty string through
    ''' ToString.
    ''' </summary>
    Sub load_grid()


        ' Sorting by row makes grid row 0 the record with row=1 and grid row 1 the record with
        ' row=2, which are the rows the update handlers target. This holds only while those are
        ' the two lowest row values.
        sql = "Select col1,col2,col3,col4,col5, Col6, Col7 from RT_HEADER_REPAIRS order by row "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)


        Dim dt As New DataTable()
        ' SqlConnection.Open throws if the connection is already open. A failed update can leave
        ' it open, because its Close is skipped, so it is closed here first.
        If con.State <> System.Data.ConnectionState.Closed Then con.Close()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()

        ' Fill leaves an already-open connection open, so the explicit Close on the next line is
        ' needed.
        adp.Fill(dt)
        con.Close()

        ' The boxes below read their values from the grid cells rather than from dt, so this
        ' binding must happen first.
        DG_Temp.DataSource = dt

        ' Grid row 0 (row=1) fills T_Col1 to T_Col5 and then T_Col11 and T_Col12 from Col6 and
        ' Col7.
        T_Col1.Text = DG_Temp.Item(0, 0).Value.ToString().Trim
        T_Col2.Text = DG_Temp.Item(1, 0).Value.ToString().Trim
        T_Col3.Text = DG_Temp.Item(2, 0).Value.ToString().Trim
        T_Col4.Text = DG_Temp.Item(3, 0).Value.ToString().Trim
        T_Col5.Text = DG_Temp.Item(4, 0).Value.ToString().Trim
        T_Col11.Text = DG_Temp.Item(5, 0).Value.ToString().Trim
        T_Col12.Text = DG_Temp.Item(6, 0).Value.ToString().Trim

        ' Grid row 1 (row=2) fills T_Col6 to T_Col10 and then T_Col13 and T_Col14 from Col6 and
        ' Col7.
        T_Col6.Text = DG_Temp.Item(0, 1).Value.ToString().Trim
        T_Col7.Text = DG_Temp.Item(1, 1).Value.ToString().Trim
        T_Col8.Text = DG_Temp.Item(2, 1).Value.ToString().Trim
        T_Col9.Text = DG_Temp.Item(3, 1).Value.ToString().Trim
        T_Col10.Text = DG_Temp.Item(4, 1).Value.ToString().Trim
        T_Col13.Text = DG_Temp.Item(5, 1).Value.ToString().Trim
        T_Col14.Text = DG_Temp.Item(6, 1).Value.ToString().Trim


    End Sub


    ''' <summary>
    ''' Writes T_Col1 into COL1 of row 1 after a Yes answer. Any exception, from the dialog or the
    ''' database, is swallowed by the empty Catch. load_grid runs afterward in every case, so after
    ''' a No or a failure the box reverts to the stored value.
    ''' </summary>
    Private Sub B_Col1_Click(sender As Object, e As EventArgs) Handles B_Col1.Click

        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 1 Entry ?"   ' Define message
            ' The flags add up to 4 + 32 + 256 = 292: Yes/No buttons, a question icon, and No as
            ' the default button.
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            ' Any answer other than Yes skips the write, and the form is only reloaded.
            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL1=@value where row=1"

                cmd = New SqlCommand(sql, con)
                ' The value goes in as a parameter and is uppercased first, so "engine" is stored
                ' and reloaded as "ENGINE".
                cmd.Parameters.AddWithValue("@value", T_Col1.Text.ToString.ToUpper)
                con.Open()
                ' If this throws, Close is skipped and the connection stays open until load_grid
                ' closes it before reopening.
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Same flow as B_Col1_Click, writing T_Col2 into COL2 of row 1.
    ''' </summary>
    Private Sub B_Col2_Click(sender As Object, e As EventArgs) Handles B_Col2.Click
        Try

            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 2 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL2=@value where row=1"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col2.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Same flow, writing T_Col3 into COL3 of row 1.
    ''' </summary>
    Private Sub B_Col3_Click(sender As Object, e As EventArgs) Handles B_Col3.Click
        Try

            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 3 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL3=@value where row=1"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col3.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Same flow, writing T_Col4 into COL4 of row 1.
    ''' </summary>
    Private Sub B_Col4_Click(sender As Object, e As EventArgs) Handles B_Col4.Click
        Try

            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 4 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL4=@value where row=1"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col4.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Same flow, writing T_Col5 into COL5 of row 1.
    ''' </summary>
    Private Sub B_Col5_Click(sender As Object, e As EventArgs) Handles B_Col5.Click
        Try

            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 5 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL5=@value where row=1"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col5.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub


    ''' <summary>
    ''' Character code 39 is the apostrophe. Setting Handled to True drops that keystroke, and every
    ''' other key passes through unchanged.
    ''' </summary>
    Private Sub T_Col1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col1.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    ''' <summary>
    ''' The same apostrophe filter is applied to T_Col2. Each of the fourteen boxes has its own
    ''' identical handler.
    ''' </summary>
    Private Sub T_Col2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col2.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col3.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col4.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col5.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    ''' <summary>
    ''' From T_Col6 onward, the boxes hold values for row 2.
    ''' </summary>
    Private Sub T_Col6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col6.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col7.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col8.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col9.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col10.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' The number in the message follows the box, not the column: "Column 6" is T_Col6, which is
    ''' written to COL1 of row 2.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 6 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                ' Row 2 reuses COL1 to COL5, so T_Col6 to T_Col10 line up with T_Col1 to T_Col5
                ' one row down.
                sql = "Update RT_HEADER_REPAIRS set COL1=@value where row=2"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col6.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Writes T_Col7 into COL2 of row 2, with the same confirm, swallow and reload behaviour.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 7 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL2=@value where row=2"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col7.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Writes T_Col8 into COL3 of row 2.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 8 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL3=@value where row=2"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col8.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Writes T_Col9 into COL4 of row 2.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 9 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL4=@value where row=2"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col9.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Writes T_Col10 into COL5 of row 2.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 10 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL5=@value where row=2"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col10.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()

    End Sub
    ''' <summary>
    ''' The same apostrophe filter for the boxes bound to Col6 and Col7.
    ''' </summary>
    Private Sub T_Col11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col11.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col12.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col13.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    Private Sub T_Col14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Col14.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Writes T_Col11 into COL6 of row 1, which matches where load_grid reads it from (grid cell 5,
    ''' 0).
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 11 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL6=@value where row=1"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col11.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Writes T_Col12 into COL7 of row 1, the grid cell at column 6, row 0.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 12 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL7=@value where row=1"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col12.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()
    End Sub

    ''' <summary>
    ''' Writes T_Col13 into COL6 of row 2, the grid cell at column 5, row 1.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 13 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL6=@value where row=2"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col13.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        load_grid()

    End Sub

    ''' <summary>
    ''' Writes T_Col14 into COL7 of row 2, the grid cell at column 6, row 1.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try


            Dim msg20, style20, title20, response20 ' Set up message and title
            msg20 = "Are you sure you want to Update Column 14 Entry ?"   ' Define message
            style20 = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            title20 = "Confirm Update !"
            response20 = Cls_Other_Functions.LocalizedMsgBox(msg20, style20, title20)

            If response20 = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER_REPAIRS set COL7=@value where row=2"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@value", T_Col14.Text.ToString.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch
        End Try

        ' Like every update handler, it reloads both rows, so all fourteen boxes are refreshed
        ' from the table and any unsaved edits in other boxes are replaced.
        load_grid()
    End Sub
End Class
