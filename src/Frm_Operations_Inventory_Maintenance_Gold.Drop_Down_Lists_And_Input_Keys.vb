' Fills the gold inventory form's pick lists from database setup tables and limits what the user
' can type into several combo boxes and into the weight, price and margin text boxes.
' load_drop_down_lists runs one query per list through the form-level sql, cmd, adp and con. It
' loads each result into the DG_Temp grid and then copies column 0, cell by cell, into one or two
' combo boxes. The KeyPress handlers work apart from the loader: each sets e.Handled to True to
' drop a keystroke before the control receives it.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every pick list from its Setup_ table. con must already hold a connection before this
    ''' is called, and each block opens and closes it. An error from Open or Fill is not caught
    ''' here, so it reaches the caller and the later lists stay unfilled.
    ''' </summary>
    Public Sub load_drop_down_lists()
        CB_Category.Items.Clear()
        CB_S_Category.Items.Clear()
        ' Category is the only list filtered by group: rows with an empty Group_Name or GOLD, and
        ' delete_Flag '0'. The ORDER BY sets the order the items appear in, since Items.Add keeps
        ' insertion order.
        sql = " select Category FROM Setup_Category where delete_Flag='0'  " &
               " and (Group_Name ='' or Group_Name ='GOLD') " &
                " Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The table is read back through the grid, not the DataTable, so the lists take what
        ' DG_Temp holds in column 0. Each later block rebinds the same grid, so when the method
        ' ends DG_Temp shows the Other2 table.
        DG_Temp.DataSource = dt
        Try

            Dim i As Integer = 0
            ' The body runs before the test, so row 0 is read even when the grid has no rows. That
            ' throws, the empty Catch swallows it, and both lists stay cleared. The loop stops
            ' once i equals Rows.Count - 1: with Rows.Count 4 it adds rows 0, 1 and 2. With
            ' Rows.Count 1 it adds row 0, the read at i = 1 throws, and the Catch ends the loop.
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                CB_S_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Collection.Items.Clear()
        CB_S_Collection.Items.Clear()
        ' Unlike Category, Collection has no delete_Flag filter, so every row in Setup_Collection
        ' is offered.
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
        Finally
            con.Close()
        End Try
        ' Both collection combo boxes get the same values in the same order from this one grid
        ' pass.
        DG_Temp.DataSource = dt2
        Try

            Dim i As Integer = 0
            Do
                CB_S_Collection.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                CB_Collection.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_COLOR.Items.Clear()
        ' Colour and size, like collection, have no delete_Flag filter.
        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt4
        Try
            Dim i As Integer = 0
            Do
                CB_COLOR.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_SIZE.Items.Clear()
        sql = " select Item_Size FROM Setup_Size  Order by Item_Size asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt3
        Try
            Dim i As Integer = 0
            Do
                CB_SIZE.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Origin.Items.Clear()
        ' Origin, Location, Other1 and Other2 each list only rows whose delete_Flag is '0', with
        ' no group filter.
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt5 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt5)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt5
        Try
            Dim i As Integer = 0
            Do
                CB_Origin.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_LOCATION.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt6 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt6)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt6
        Try
            Dim i As Integer = 0
            Do
                CB_LOCATION.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Other1.Items.Clear()
        sql = " select Other1 FROM Setup_Other1 where delete_Flag='0' Order by Other1 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt7 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt7)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt7
        Try
            Dim i As Integer = 0
            Do
                CB_Other1.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

        CB_Other2.Items.Clear()
        sql = " select Other2 FROM Setup_Other2 where delete_Flag='0' Order by Other2 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt8 As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt8)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt8
        Try
            Dim i As Integer = 0
            Do
                CB_Other2.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

    End Sub
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        ' ASCII 39 is the single quote. Only that typed character is blocked; any other key passes
        ' through. The size and colour handlers below apply the same rule.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        ' Every typed character except backspace (ASCII 8) is dropped. The only thing typing can
        ' do is delete, so a value is meant to come from the drop-down.
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_SIZE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_SIZE.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Weight_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold.KeyPress
        ' Accepts digits (Char.IsNumber, which also counts non-ASCII numerals), backspace and a
        ' period (ASCII 46). A period is refused once the text already contains one. For example,
        ' typing "1.5." leaves "1.5".
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_S_Description_TextChanged(sender As Object, e As EventArgs) Handles T_S_Description.TextChanged

    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so nothing in this class wires it to a control event.
    ''' </summary>
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub CB_COLOR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_COLOR.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Cost_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Usd.KeyPress
        ' Runs for T_Labor_Cost_Price_Usd, per the Handles clause, despite the method name. It
        ' allows the weight box's characters plus the minus sign (ASCII 45). Only the period is
        ' limited to one, so a minus is accepted at any position and any number of times.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If T_Labor_Cost_Price_Usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                Else
                End If
            Else
            End If

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged

    End Sub

    ''' <summary>
    ''' Same rule as the labour cost box, applied to T_Labor_Selling_Price_USD: digits, backspace,
    ''' minus signs, and at most one period.
    ''' </summary>
    Private Sub T_Selling_Price_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling_Price_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_QTY_TextChanged(sender As Object, e As EventArgs) Handles T_QTY.TextChanged

    End Sub

    Private Sub T_Qty_Print_TextChanged(sender As Object, e As EventArgs) Handles T_Qty_Print.TextChanged

    End Sub

    ''' <summary>
    ''' Handles T_Margin_Profit_Percentage. It uses the weight box's rule with no minus sign, so
    ''' only a non-negative decimal can be typed. For example, "12.5" is accepted, while "-3" loses
    ''' its minus.
    ''' </summary>
    Private Sub T_Percentage_Inc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Margin_Profit_Percentage.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Margin_Profit_Percentage.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
