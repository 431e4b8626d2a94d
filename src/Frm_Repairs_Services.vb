' Presents repair services as a two-level picker and copies the chosen service's description,
' prices and supplier into Frm_Operations_Repair_Order. A header grid of categories loads first.
' Clicking a header cell turns its column and row into a type number and loads that type's service
' tiles, six to a row. Clicking a tile turns its grid position into a stored row number, reads the
' service id from the matching column and looks up the details. The methods share the hidden text
' boxes T_Header, T_Header_Row, T_Column and T_ROW. They also share the sql, cmd, adp and con
' fields, opening and closing the one connection around each query.
Imports System.Data
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Configuration

Public Class Frm_Repairs_Services
    ''' <summary>
    ''' Every method reuses these fields. Each query replaces cmd and adp and opens and closes con
    ''' itself, so two queries never hold the connection at the same time.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' Holds the service id read by the last tile click. An empty string means the lookup failed or
    ''' found no row.
    ''' </summary>
    Dim Service_ID As String
    Private Sub Frm_Repairs_Services_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so the connection string must be
        ' the first key in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Load_Grid_H()
        ' T_Header is set only after the header grid is bound, so the first header column is the
        ' default category. T_Header_Row keeps whatever text the designer gave it.
        T_Header.Text = "1"

    End Sub
    ''' <summary>
    ''' Needs at least one row in DG, since a count of zero gives an index of -1.
    ''' </summary>
    Sub Scroll_Down()
        Me.DG.FirstDisplayedScrollingRowIndex = Me.DG.RowCount - 1
    End Sub
    Sub Load_Grid_H()

        sql = " SELECT * FROM RT_HEADER_Repairs RT order by row "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()

        ' Fill leaves an already open connection open, so the Close after it is what releases con.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG_Menu.DataSource = dt
        DG_Menu.Columns.Item(0).Width = 120
        DG_Menu.Columns.Item(1).Width = 120
        DG_Menu.Columns.Item(2).Width = 120
        DG_Menu.Columns.Item(3).Width = 120
        DG_Menu.Columns.Item(4).Width = 120
        DG_Menu.Columns.Item(5).Width = 120
        DG_Menu.Columns.Item(6).Width = 120

        ' The eighth header column is kept in the table but hidden from the user.
        DG_Menu.Columns.Item(7).Visible = False

        ' The try ends styling quietly when the table has fewer than three rows, because Rows(i)
        ' throws out of range.
        Try

            For i As Int16 = 0 To 2

                DG_Menu.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG_Menu.Rows(i).Height = 55
                DG_Menu.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                DG_Menu.Rows(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Next
        Catch
        End Try


    End Sub
    ''' <summary>
    ''' Fills DG with the service tiles of the type chosen in the header grid. Each tile gets the
    ''' colours stored with its service.
    ''' </summary>
    Sub Load_Grid()

        ' Seven header columns per header row make a single type number. For example, column 3 of
        ' header row 2 gives 3 + 7 * (2 - 1) = 10.
        Dim Selected_Type As Integer = CInt(T_Header.Text) + 7 * (CInt(T_Header_Row.Text) - 1)
        ' Columns 0 to 5 are the six tile captions. Columns 6 to 17 hold fore and back colour
        ' pairs, so tile n uses columns 2n + 6 and 2n + 7. Left joins keep a row whose id has no
        ' description (an empty tile), so the rows stay in line with the stored row numbers.
        sql = " SELECT SD1.Description,SD2.Description,SD3.Description,
                SD4.Description,SD5.Description,SD6.Description,
                sd1.fore_Color,Sd1.Back_color,sd2.fore_Color,Sd2.Back_color,
sd3.fore_Color,Sd3.Back_color,sd4.fore_Color,Sd4.Back_color,sd5.fore_Color,Sd5.Back_color,
sd6.fore_Color,Sd6.Back_color  
FROM DA_FAST_SALES_Repairs DA LEFT JOIN setup_description_Repairs SD1 ON sd1.id=c1 LEFT JOIN setup_description_Repairs SD2 ON sd2.id=c2
LEFT JOIN setup_description_Repairs SD3 ON sd3.id=c3 LEFT JOIN setup_description_Repairs SD4 ON sd4.id=c4
LEFT JOIN setup_description_Repairs SD5 ON sd5.id=c5 LEFT JOIN setup_description_Repairs SD6 ON sd6.id=c6
where type=@Type " &
" order by row asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Type", CStr(Selected_Type))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt
        DG.Columns.Item(0).Width = 150
        DG.Columns.Item(1).Width = 150
        DG.Columns.Item(2).Width = 150
        DG.Columns.Item(4).Width = 150
        DG.Columns.Item(5).Width = 150
        DG.Columns.Item(3).Width = 150
        ' Columns 6 to 17 only feed the tile colours below, so they are hidden.
        DG.Columns.Item(6).Visible = False
        DG.Columns.Item(7).Visible = False
        DG.Columns.Item(8).Visible = False
        DG.Columns.Item(9).Visible = False
        DG.Columns.Item(10).Visible = False
        DG.Columns.Item(11).Visible = False
        DG.Columns.Item(12).Visible = False
        DG.Columns.Item(13).Visible = False
        DG.Columns.Item(14).Visible = False
        DG.Columns.Item(15).Visible = False
        DG.Columns.Item(16).Visible = False
        DG.Columns.Item(17).Visible = False
        ' Clears the automatic selection of the first cell, so no tile looks picked before the
        ' user clicks one.
        If DG.SelectedCells.Count > 0 Then DG.SelectedCells(0).Selected = False

        Try

            For i As Int16 = 0 To 10

                ' A missing or unreadable colour value throws inside the inner try, and that tile
                ' falls back to black on white. For a row index past the last row, the catch
                ' itself throws out of range and the error escapes to the outer catch. That stops
                ' the loop at the first missing row.
                Try
                    DG.Item(0, i).Style.ForeColor = fn_Get_Color.Get_Color(DG.Item(6, i).Value.ToString)
                    DG.Item(0, i).Style.BackColor = fn_Get_Color.Get_Color(DG.Item(7, i).Value.ToString)
                Catch
                    DG.Item(0, i).Style.ForeColor = Color.Black
                    DG.Item(0, i).Style.BackColor = Color.White
                End Try
                Try


                    DG.Item(1, i).Style.ForeColor = fn_Get_Color.Get_Color(DG.Item(8, i).Value.ToString)
                    DG.Item(1, i).Style.BackColor = fn_Get_Color.Get_Color(DG.Item(9, i).Value.ToString)
                Catch
                    DG.Item(1, i).Style.ForeColor = Color.Black
                    DG.Item(1, i).Style.BackColor = Color.White
                End Try
                Try
                    DG.Item(2, i).Style.ForeColor = fn_Get_Color.Get_Color(DG.Item(10, i).Value.ToString)
                    DG.Item(2, i).Style.BackColor = fn_Get_Color.Get_Color(DG.Item(11, i).Value.ToString)
                Catch
                    DG.Item(2, i).Style.ForeColor = Color.Black
                    DG.Item(2, i).Style.BackColor = Color.White
                End Try
                Try
                    DG.Item(3, i).Style.ForeColor = fn_Get_Color.Get_Color(DG.Item(12, i).Value.ToString)
                    DG.Item(3, i).Style.BackColor = fn_Get_Color.Get_Color(DG.Item(13, i).Value.ToString)
                Catch
                    DG.Item(3, i).Style.ForeColor = Color.Black
                    DG.Item(3, i).Style.BackColor = Color.White
                End Try
                Try
                    DG.Item(4, i).Style.ForeColor = fn_Get_Color.Get_Color(DG.Item(14, i).Value.ToString)
                    DG.Item(4, i).Style.BackColor = fn_Get_Color.Get_Color(DG.Item(15, i).Value.ToString)
                Catch
                    DG.Item(4, i).Style.ForeColor = Color.Black
                    DG.Item(4, i).Style.BackColor = Color.White
                End Try
                Try
                    DG.Item(5, i).Style.ForeColor = fn_Get_Color.Get_Color(DG.Item(16, i).Value.ToString)
                    DG.Item(5, i).Style.BackColor = fn_Get_Color.Get_Color(DG.Item(17, i).Value.ToString)
                Catch
                    DG.Item(5, i).Style.ForeColor = Color.Black
                    DG.Item(5, i).Style.BackColor = Color.White
                End Try

                DG.Rows(i).Height = 48


            Next
        Catch
            ' Closing an already closed SqlConnection does nothing, so this is harmless when the
            ' error came from styling rather than from a query.
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Maps the clicked tile to its service, fills the repair order form from it and closes this
    ''' picker once the service is found.
    ''' </summary>
    Private Sub DG1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellClick
        ' The eleventh grid row, index 10, is never treated as a tile.
        If Me.DG.CurrentCell.RowIndex + 1 = 11 Then
            Exit Sub
        End If
        T_Column.Text = Me.DG.CurrentCell.ColumnIndex + 1
        ' Each type owns ten consecutive stored row numbers, (type - 1) * 10 + 1 to type * 10. For
        ' example, the third grid row of type 10 gives 3 + (10 * 10 - 10) = 93.
        T_ROW.Text = (Me.DG.CurrentCell.RowIndex + 1) + ((CInt(Me.T_Header.Text) + 7 * (CInt(T_Header_Row.Text) - 1)) * 10 - 10)

        Try
            If T_Column.Text = "1" Then
                sql = " select c1 from da_fast_sales_Repairs  where Row =@Row" &
            " and type =@Type"
            ElseIf T_Column.Text = "2" Then
                sql = " select c2 from da_fast_sales_Repairs  where Row =@Row" &
            " and type =@Type"
            ElseIf T_Column.Text = "3" Then
                sql = " select c3 from da_fast_sales_Repairs  where Row =@Row" &
            " and type =@Type"
            ElseIf T_Column.Text = "4" Then
                sql = " select c4 from da_fast_sales_Repairs  where Row =@Row" &
            " and type =@Type"

            ElseIf T_Column.Text = "5" Then
                sql = " select c5 from da_fast_sales_Repairs  where Row =@Row" &
            " and type =@Type"
            ElseIf T_Column.Text = "6" Then
                sql = " select c6 from da_fast_sales_Repairs  where Row =@Row" &
            " and type =@Type"
            End If
            ' Only columns 1 to 6 set sql above. Hidden columns 7 to 18 cannot be clicked, so one
            ' of those branches always ran.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Row", T_ROW.Text)
            ' The type is computed again with the same formula as in Load_Grid, so the lookup
            ' matches the tiles on screen.
            cmd.Parameters.AddWithValue("@Type", CStr(CInt(Me.T_Header.Text) + 7 * (CInt(T_Header_Row.Text) - 1)))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim Number As String
            Number = dt.Rows.Count
            ' Reading row 0 of an empty table throws. The catch turns that, and any query failure,
            ' into an empty Service_ID.
            Service_ID = dt.Rows.Item(0).ItemArray(0).ToString.Trim
        Catch
            Service_ID = ""
        End Try
        ' Both an empty id and "0" mean the tile has no service attached, so the click does
        ' nothing.
        If Service_ID <> "" And Service_ID <> "0" Then
            Dim S_ID As String
            sql = " Select Description,Cost_Price,Selling_Price,S_ID 
                        From Setup_Description_Repairs Where id =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Service_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            ' If the id has no description row, the form stays open and nothing is copied.
            If dt3.Rows.Count > 0 Then
                Frm_Operations_Repair_Order.CB_Type_Of_Service.Text = CStr(dt3.Rows.Item(0)("Description"))
                Frm_Operations_Repair_Order.T_Item_Selling_Price_USD.Text = CStr(dt3.Rows.Item(0)("Selling_Price"))
                Frm_Operations_Repair_Order.T_Item_Cost_Price.Text = CStr(dt3.Rows.Item(0)("Cost_Price"))
                S_ID = CStr(dt3.Rows.Item(0)("S_ID"))
                ' An S_ID of "0" means the service has no supplier, so the supplier fields on the
                ' order form are left as they were.
                If S_ID <> "0" Then
                    sql = "Select Name,Manufacturer from Suppliers where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt2 As New DataTable
                    con.Open()

                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt2)
                    con.Close()
                    Frm_Operations_Repair_Order.T_Supplier_Name.Text = dt2.Rows(0)("Name").ToString
                    Frm_Operations_Repair_Order.S_ID = S_ID
                    ' Sets the order form's Override_Supplier_Mapping field to "1" whenever a
                    ' supplier is taken from the service. The supplier name and S_ID are passed
                    ' over with it.
                    Frm_Operations_Repair_Order.Override_Supplier_Mapping = "1"

                    ' A Manufacturer value other than "1" copies the service's cost price to the
                    ' supplier amount. A manufacturer gets 0 instead.
                    If dt2.Rows(0)("Manufacturer").ToString.Trim <> "1" Then
                        Frm_Operations_Repair_Order.T_Supplier_USD.Text() = CStr(dt3.Rows.Item(0)("Cost_Price"))
                    Else
                        Frm_Operations_Repair_Order.T_Supplier_USD.Text = "0"
                    End If
                End If

                ' Closes only after a service was found and copied, so an empty or unknown tile
                ' leaves the picker open.
                Me.Close()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Stores the clicked header cell's column and row, 1-based, as the category that Load_Grid and
    ''' the tile click turn into a type number.
    ''' </summary>
    Private Sub DG_FAST_HEADER_CellClick1(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellClick
        T_Header.Text = Me.DG_Menu.CurrentCell.ColumnIndex + 1
        T_Header_Row.Text = Me.DG_Menu.CurrentCell.RowIndex + 1
        ' The highlight is set on row 0 of the clicked column whatever header row was clicked, and
        ' it shows only while that cell is selected.
        DG_Menu.Item(Me.DG_Menu.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = Color.Yellow
        DG_Menu.Item(Me.DG_Menu.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = Color.Black
        ' Reloads the tiles straight away, so DG always matches the header values just stored.
        Load_Grid()
    End Sub
    Private Sub DG_Menu_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellContentClick

    End Sub
    Private Sub B_Cancel_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub
End Class
