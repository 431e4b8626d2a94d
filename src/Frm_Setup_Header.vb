' Provides a form for editing a two-row header table: the table's seven stored columns are shown
' in fourteen text boxes, and each box has its own button that writes that one value back. On
' load, the form builds a connection from the first application setting and calls load_grid.
' load_grid reads both rows into the hidden grid DG_Temp and copies each cell into its text box.
' Every update handler asks for confirmation, runs a parameterised UPDATE against one column of
' row 1 or row 2, and then calls load_grid again so the boxes show what is stored. The KeyPress
' handlers stop the apostrophe being typed into any box.
Imports System.Data.SqlClient
Public Class Frm_Setup_Header
    ''' <summary>
    ''' The sql, cmd and adp fields are scratch slots that each handler overwrites. Only con lasts
    ''' for the life of the form; it is created once in the Load handler and shared by every query.
    ''' </summary>
    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button11.Click
        Close()
    End Sub

    ''' <summary>
    ''' Language switching, layout and hover translations run before the connection is built and the
    ''' grid is loaded. So the boxes are filled only after the form's look has been set.
    ''' </summary>
    Private Sub Frm_Setup_Header_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        Call Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is whatever value sits at index 0 of appSettings, so the order of
        ' entries in the config file matters here.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' load_grid throws if the table has fewer than two rows, because it indexes grid row 1
        ' directly. Nothing in this handler catches that.
        load_grid()
    End Sub

    ''' <summary>
    ''' Reloads both header rows and puts them back into the fourteen boxes. This overwrites any
    ''' edits that have not been saved, in every box and not only the one whose button was pressed.
    ''' </summary>
    Public Sub load_grid()
        ' Rows come back sorted by the row column. The update handlers target row=1 and row=2, so
        ' grid row 0 lines up with row=1 only when those are the two lowest row values in the
        ' table.
        sql = "Select col1,col2,col3,col4,col5, Col6, Col7 from RT_HEADER order by row"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' An update handler can throw between Open and Close, which leaves con open. Closing first
        ' lets the following Open succeed instead of failing on an already-open connection.
        con.Close()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill finds the connection already open, so it leaves it open. The explicit Close on the
        ' next line is what releases it.
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' DataGridView.Item takes the column index first and the row index second. So (0, 0) is
        ' col1 of the first row, and a DBNull cell becomes an empty string through ToString.
        T_Col1.Text = DG_Temp.Item(0, 0).Value.ToString().Trim
        T_Col2.Text = DG_Temp.Item(1, 0).Value.ToString().Trim
        T_Col3.Text = DG_Temp.Item(2, 0).Value.ToString().Trim
        T_Col4.Text = DG_Temp.Item(3, 0).Value.ToString().Trim
        T_Col5.Text = DG_Temp.Item(4, 0).Value.ToString().Trim
        ' Boxes 11 and 12 take columns 6 and 7 of the first row. They are not numbered in sequence
        ' with boxes 1 to 5.
        T_Col11.Text = DG_Temp.Item(5, 0).Value.ToString().Trim
        T_Col12.Text = DG_Temp.Item(6, 0).Value.ToString().Trim
        ' The second row fills boxes 6 to 10 from col1 to col5, and then boxes 13 and 14 from Col6
        ' and Col7. For example, the stored Col6 of row 2 appears in T_Col13.
        T_Col6.Text = DG_Temp.Item(0, 1).Value.ToString().Trim
        T_Col7.Text = DG_Temp.Item(1, 1).Value.ToString().Trim
        T_Col8.Text = DG_Temp.Item(2, 1).Value.ToString().Trim
        T_Col9.Text = DG_Temp.Item(3, 1).Value.ToString().Trim
        T_Col10.Text = DG_Temp.Item(4, 1).Value.ToString().Trim
        T_Col13.Text = DG_Temp.Item(5, 1).Value.ToString().Trim
        T_Col14.Text = DG_Temp.Item(6, 1).Value.ToString().Trim
    End Sub
    ''' <summary>
    ''' This is the pattern that every update button repeats. It confirms, writes one upper-cased
    ''' value into one column of one row, and always reloads afterwards. "No" is the default button,
    ''' so pressing Enter cancels the update.
    ''' </summary>
    Private Sub B_Col1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Col1.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 1 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL1=@val where row=1"
                cmd = New SqlCommand(sql, con)
                ' The value goes in as a parameter, so quotes inside it cannot change the SQL.
                ' ToUpper means that typing "abc" stores and then shows "ABC".
                cmd.Parameters.AddWithValue("@val", T_Col1.Text.ToString().ToUpper)
                ' Open is not preceded by Close here. If con were still open, Open would throw,
                ' the empty Catch would swallow the error, and no update would happen.
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        ' This runs whether the user chose Yes or No. Cancelling therefore also throws away edits
        ' in every box.
        load_grid()
    End Sub

    Private Sub B_Col2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Col2.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 2 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL2=@val where row=1"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col2.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    Private Sub B_Col3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Col3.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 3 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL3=@val where row=1"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col3.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    Private Sub B_Col4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Col4.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 4 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL4=@val where row=1"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col4.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    Private Sub B_Col5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Col5.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 5 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL5=@val where row=1"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col5.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    ''' <summary>
    ''' Asc code 39 is the apostrophe. Marking it Handled stops the character reaching the box,
    ''' while every other key passes through. Only typed keys raise KeyPress, so pasted text is not
    ''' filtered.
    ''' </summary>
    Private Sub T_Col1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col1.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col2_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col2.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col3_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col3.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col4_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col4.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col5_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col5.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col6_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col6.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col7_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col7.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col8_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col8.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col9_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col9.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col10_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col10.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' The prompt calls this "Column 6", but the update targets COL1 of row 2. The prompt numbers
    ''' follow the text box numbers, not the table's columns.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 6 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                ' Row 2 mirrors the row 1 handlers. Boxes 6 to 10 map to COL1 to COL5 here, just
                ' as boxes 1 to 5 do for row 1.
                sql = "Update RT_HEADER set COL1=@val where row=2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col6.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 7 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL2=@val where row=2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col7.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 8 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL3=@val where row=2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col8.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 9 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL4=@val where row=2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col9.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    ''' <summary>
    ''' T_Col10 maps to COL5 of row 2. After reload, that value is read back from grid cell (4, 1)
    ''' into the same box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 10 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL5=@val where row=2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col10.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    ''' <summary>
    ''' Boxes 11 to 14 get the same apostrophe filter as boxes 1 to 10, so all fourteen inputs
    ''' behave the same way.
    ''' </summary>
    Private Sub T_Col11_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col11.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col12_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col12.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col13_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col13.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Col14_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Col14.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' "Column 11" writes COL6 of row 1. It is shown again from grid cell (5, 0), which keeps the
    ''' box and the column paired after the reload.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button9.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 11 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL6=@val where row=1"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col11.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    ''' <summary>
    ''' "Column 12" writes COL7 of row 1. After reload, that value comes back from grid cell (6, 0)
    ''' into T_Col12.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button8.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 12 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL7=@val where row=1"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col12.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    ''' <summary>
    ''' "Column 13" writes COL6 of row 2. After reload, that value comes back from grid cell (5, 1)
    ''' into T_Col13.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 13 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL6=@val where row=2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col13.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        load_grid()
    End Sub

    ''' <summary>
    ''' "Column 14" writes COL7 of row 2, which is the last of the fourteen box-to-cell pairings.
    ''' Its value comes back from grid cell (6, 1).
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update Column 14 Entry ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
                sql = "Update RT_HEADER set COL7=@val where row=2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@val", T_Col14.Text.ToString().ToUpper)
                Call con.Open()
                cmd.ExecuteNonQuery()
                Call con.Close()
            End If
        Catch ex As Exception
        End Try
        ' Reloading after every update keeps each box equal to the stored value, including the
        ' effect of ToUpper.
        load_grid()
    End Sub

End Class
