' Lets the user pick a repairs category from a header grid and then a service from a menu grid,
' and opens the service details form for that choice. On load, the header grid is filled from
' RT_HEADER_Repairs and the menu grid from DA_FAST_SALES_Repairs for the first header cell. Each
' header click turns the clicked cell into a type number and reloads the menu. Double-clicking a
' menu cell looks up that cell's stored service id and hands it to
' Frm_Setup_Service_Details_Repairs. Every query reuses the shared connection, command and adapter
' fields, and the connection must be created in Load before either grid loads.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Services_Repairs
    ''' <summary>
    ''' Shared by every query method: each call overwrites sql, cmd and adp, while con is built once
    ''' in the Load handler and reused.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Header is the 1-based column and Header_Row the 1-based row of the chosen header cell. Both
    ''' are kept as strings and turned back into integers with CInt when the type number is built.
    ''' </summary>
    Public Header_Row As String
    Public Header As String
    ''' <summary>
    ''' Service_ID receives the id read on a double-click. Column and Row hold the 1-based clicked
    ''' column and the stored row number used in that lookup.
    ''' </summary>
    Public Service_ID As String
    Public Column As String
    Public Row As String
    ''' <summary>
    ''' Load_Grid resets all six to "Text" before use, so each column takes the colour-styling
    ''' branch in its row loop.
    ''' </summary>
    Private Col1 As String
    Private Col2 As String
    Private Col3 As String
    Private Col4 As String
    Private Col5 As String
    Private Col6 As String

    Private Sub DG_Menu_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellContentClick

    End Sub

    ''' <summary>
    ''' Setting FirstDisplayedScrollingRowIndex past the last row throws, and the empty Catch
    ''' swallows it, so the click does nothing once the bottom is reached.
    ''' </summary>
    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles B_Scroll_Down.Click
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex + 1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' At the top the index would become -1, which throws, so the empty Catch makes the click do
    ''' nothing there.
    ''' </summary>
    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles B_Scroll_Up.Click
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex - 1
        Catch
        End Try
    End Sub

    Private Sub Frm_Setup_Services_Repairs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        ' The connection must exist before Load_Grid_H opens it; its string is the first entry in
        ' appSettings.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Load_Grid_H()
        ' On a 1024x768 screen both grids are narrowed to fit.
        If Frm_Main.Screen_Resolution = "1024x768" Then
            DG_FAST_HEADER.Width = 750
            DG_Menu.Width = 770
        End If
        ' Starts on the top-left header cell, so Load_Grid computes type 1 + 7*(1-1) = 1. Cell
        ' (0,0) gets the selection colours that mark it as chosen.
        Header = 1
        Header_Row = 1
        DG_FAST_HEADER.Item(0, 0).Style.SelectionBackColor = Color.FromArgb(49, 109, 144)
        DG_FAST_HEADER.Item(0, 0).Style.SelectionForeColor = Color.White
        Load_Grid()
        Load_Grid()
    End Sub
    ''' <summary>
    ''' Binds the header grid to RT_HEADER_Repairs in row order and styles its first rows. The
    ''' eighth column is hidden, leaving seven visible header cells per row.
    ''' </summary>
    Sub Load_Grid_H()


        sql = " SELECT * FROM RT_HEADER_Repairs RT order by row "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill uses the connection already opened above and leaves it open, so the Close after it
        ' is still needed.
        adp.Fill(dt)
        con.Close()
        DG_FAST_HEADER.DataSource = dt

        DG_FAST_HEADER.Columns(0).Width = 120
        DG_FAST_HEADER.Columns(1).Width = 120
        DG_FAST_HEADER.Columns(2).Width = 120
        DG_FAST_HEADER.Columns(3).Width = 120
        DG_FAST_HEADER.Columns(4).Width = 120
        DG_FAST_HEADER.Columns(5).Width = 120
        DG_FAST_HEADER.Columns(6).Width = 120
        DG_FAST_HEADER.Columns(7).Visible = False


        ' An empty "Grid Cell Font" leaves the default font. The font goes on the row template,
        ' which affects rows created afterwards rather than rows already bound.
        If ConfigurationManager.AppSettings.Get("Grid Cell Font") <> "" Then
            If ConfigurationManager.AppSettings.Get("Grid Cell Bold") = "True" Then 'Bold
                DG_FAST_HEADER.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", CInt(ConfigurationManager.AppSettings.Get("Grid Cell Font")), System.Drawing.FontStyle.Bold)
            Else 'Not Bold
                DG_FAST_HEADER.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", CSng(ConfigurationManager.AppSettings.Get("Grid Cell Font")))
            End If
        End If

        Dim X As Int16
        ' Styles at most three rows; with fewer rows the missing index throws and the Catch ends
        ' the loop, leaving the earlier rows styled.
        Try
            For X = 0 To 2 Step 1
                DG_FAST_HEADER.Rows(X).DefaultCellStyle.BackColor = Color.White
                DG_FAST_HEADER.Rows(X).Height = 50
                DG_FAST_HEADER.Rows(X).DefaultCellStyle.ForeColor = Color.Black
                DG_FAST_HEADER.Rows(X).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next X
        Catch
        End Try
    End Sub

    Private Sub DG_FAST_HEADER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellContentClick

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub DG_FAST_HEADER_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellClick
        ' The 1-based position of the clicked cell feeds Load_Grid's type number. For example,
        ' column index 2 on row index 1 gives Header 3, Header_Row 2 and type 3 + 7*1 = 10.
        Header = DG_FAST_HEADER.CurrentCell.ColumnIndex + 1
        Header_Row = DG_FAST_HEADER.CurrentCell.RowIndex + 1
        ' The yellow selection colours go on the clicked column's cell in the first row, whichever
        ' row was clicked.
        DG_FAST_HEADER(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = Color.Yellow
        DG_FAST_HEADER(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = Color.Black
        Load_Grid()
    End Sub

    ''' <summary>
    ''' Reloads the menu grid for the current header cell, binding the six descriptions with their
    ''' colours and styling up to ten rows.
    ''' </summary>
    Sub Load_Grid()
        DG_Menu.Columns.Clear()
        Col1 = "Text"
        Col2 = "Text"
        Col3 = "Text"
        Col4 = "Text"
        Col5 = "Text"
        Col6 = "Text"

        Dim T As Integer

        ' Each header row covers seven types, matching the seven visible header columns. Row r,
        ' column c maps to c + 7*(r-1), giving types 1-7 for the first row and 8-14 for the
        ' second.
        T = CInt(Header) + (7 * (CInt(Header_Row) - 1))

        ' The result has six description columns (0-5) followed by fore/back colour pairs. Column
        ' k's colours sit at 6+2k and 7+2k. The joins are inner joins, so a row whose c1..c6 id
        ' has no match in setup_description_Repairs is dropped. The stored row number comes last,
        ' at column 18.
        sql = " SELECT SD1.Description,SD2.Description,SD3.Description,SD4.Description,
        SD5.Description,SD6.Description,
        sd1.fore_Color,Sd1.Back_color,sd2.fore_Color,Sd2.Back_color,sd3.fore_Color,Sd3.Back_color,
        sd4.fore_Color,
        Sd4.Back_color,sd5.fore_Color,Sd5.Back_color,sd6.fore_Color,Sd6.Back_color,DA.row
       
        FROM DA_FAST_SALES_Repairs DA, setup_description_Repairs SD1, setup_description_Repairs SD2,
        setup_description_Repairs SD3, 
        setup_description_Repairs SD4, setup_description_Repairs SD5, setup_description_Repairs SD6
        where type=@type and sd1.id=c1 and sd2.id=c2 and sd3.id=c3 
        and sd4.id=c4 and sd5.id=c5 and sd6.id=c6  order by row asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@type", CStr(T))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Finally closes the connection even when the query fails, but the exception still leaves
        ' this method.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Menu.DataSource = dt

        If ConfigurationManager.AppSettings.Get("Grid Cell Font") <> "" Then
            If ConfigurationManager.AppSettings.Get("Grid Cell Bold") = "True" Then 'Bold
                DG_Menu.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", CInt(ConfigurationManager.AppSettings.Get("Grid Cell Font")), System.Drawing.FontStyle.Bold)
            Else 'Not Bold
                DG_Menu.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", CSng(ConfigurationManager.AppSettings.Get("Grid Cell Font")))
            End If
        End If

        If Col1 = "Image" Then
            DG_Menu.Columns.RemoveAt(0)
            DG_Menu.Columns.Insert(0, New DataGridViewImageColumn())
        End If
        If Col2 = "Image" Then
            DG_Menu.Columns.RemoveAt(1)
            DG_Menu.Columns.Insert(1, New DataGridViewImageColumn())
        End If
        If Col3 = "Image" Then
            DG_Menu.Columns.RemoveAt(2)
            DG_Menu.Columns.Insert(2, New DataGridViewImageColumn())
        End If
        If Col4 = "Image" Then
            DG_Menu.Columns.RemoveAt(3)
            DG_Menu.Columns.Insert(3, New DataGridViewImageColumn())
        End If
        If Col5 = "Image" Then
            DG_Menu.Columns.RemoveAt(4)
            DG_Menu.Columns.Insert(4, New DataGridViewImageColumn())
        End If
        If Col6 = "Image" Then
            DG_Menu.Columns.RemoveAt(5)
            DG_Menu.Columns.Insert(5, New DataGridViewImageColumn())
        End If

        ' Widths are assigned as strings and converted implicitly. Columns 3 and 5 take "Grid Cell
        ' Width" from configuration instead of 200.
        DG_Menu.Columns(0).Width = "200"
        DG_Menu.Columns(1).Width = "200"
        DG_Menu.Columns(2).Width = "200"
        DG_Menu.Columns(4).Width = "200"
        DG_Menu.Columns(5).Width = ConfigurationManager.AppSettings.Get("Grid Cell Width")
        DG_Menu.Columns(3).Width = ConfigurationManager.AppSettings.Get("Grid Cell Width")
        ' Both scroll buttons are placed 5 pixels right of the configured grid width, at fixed
        ' heights 177 and 255.
        B_Scroll_Up.Location = New Point(CInt(ConfigurationManager.AppSettings.Get("Grid Width")) + 5, 177)
        B_Scroll_Down.Location = New Point(CInt(ConfigurationManager.AppSettings.Get("Grid Width")) + 5, 255)
        DG_Menu.Columns(6).Visible = False
        DG_Menu.Columns(7).Visible = False
        DG_Menu.Columns(8).Visible = False
        DG_Menu.Columns(9).Visible = False
        DG_Menu.Columns(10).Visible = False
        DG_Menu.Columns(11).Visible = False
        DG_Menu.Columns(12).Visible = False
        DG_Menu.Columns(13).Visible = False
        DG_Menu.Columns(14).Visible = False
        DG_Menu.Columns(15).Visible = False
        DG_Menu.Columns(16).Visible = False
        DG_Menu.Columns(17).Visible = False
        DG_Menu.Columns(18).Visible = False
        ' An empty result leaves no selected cell, so there is then nothing to deselect.
        If DG_Menu.SelectedCells.Count > 0 Then DG_Menu.SelectedCells(0).Selected = False
        Dim X As Int16
        Try
            ' Styles at most the first ten rows. A shorter result throws on the first missing row
            ' index, and the empty Catch stops the loop with the earlier rows already styled.
            For X = 0 To 9 Step 1
                DG_Menu.Rows(X).Height = ConfigurationManager.AppSettings.Get("Grid Cell Height")
                If Col1 = "Text" Then
                    ' Get_Color turns the stored text of the hidden colour columns into this
                    ' cell's fore and back colours.
                    DG_Menu.Item(0, X).Style.ForeColor = Get_Color(DG_Menu.Item(6, X).Value.ToString)
                    DG_Menu.Item(0, X).Style.BackColor = Get_Color(DG_Menu.Item(7, X).Value.ToString)
                Else
                    DG_Menu.Rows(X).Cells(0).Value = Image.FromFile(DG_Menu.Item(19, X).Value.ToString.Trim)
                    CType(DG_Menu.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                If Col2 = "Text" Then
                    DG_Menu.Item(1, X).Style.ForeColor = Get_Color(DG_Menu.Item(8, X).Value.ToString)
                    DG_Menu.Item(1, X).Style.BackColor = Get_Color(DG_Menu.Item(9, X).Value.ToString)
                Else
                    DG_Menu.Rows(X).Cells(1).Value = Image.FromFile(DG_Menu.Item(21, X).Value.ToString.Trim)
                    CType(DG_Menu.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                If Col3 = "Text" Then
                    DG_Menu.Item(2, X).Style.ForeColor = Get_Color(DG_Menu.Item(10, X).Value.ToString)
                    DG_Menu.Item(2, X).Style.BackColor = Get_Color(DG_Menu.Item(11, X).Value.ToString)
                Else
                    DG_Menu.Rows(X).Cells(2).Value = Image.FromFile(DG_Menu.Item(23, X).Value.ToString.Trim)
                    CType(DG_Menu.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                If Col4 = "Text" Then
                    DG_Menu.Item(3, X).Style.ForeColor = Get_Color(DG_Menu.Item(12, X).Value.ToString)
                    DG_Menu.Item(3, X).Style.BackColor = Get_Color(DG_Menu.Item(13, X).Value.ToString)
                Else
                    DG_Menu.Rows(X).Cells(3).Value = Image.FromFile(DG_Menu.Item(25, X).Value.ToString.Trim)
                    CType(DG_Menu.Columns(3), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                If Col5 = "Text" Then
                    DG_Menu.Item(4, X).Style.ForeColor = Get_Color(DG_Menu.Item(14, X).Value.ToString)
                    DG_Menu.Item(4, X).Style.BackColor = Get_Color(DG_Menu.Item(15, X).Value.ToString)
                Else
                    DG_Menu.Rows(X).Cells(4).Value = Image.FromFile(DG_Menu.Item(27, X).Value.ToString.Trim)
                    CType(DG_Menu.Columns(4), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
                If Col6 = "Text" Then
                    DG_Menu.Item(5, X).Style.ForeColor = Get_Color(DG_Menu.Item(16, X).Value.ToString)
                    DG_Menu.Item(5, X).Style.BackColor = Get_Color(DG_Menu.Item(17, X).Value.ToString)
                Else
                    DG_Menu.Rows(X).Cells(5).Value = Image.FromFile(DG_Menu.Item(29, X).Value.ToString.Trim)
                    CType(DG_Menu.Columns(5), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
                End If
            Next X
        Catch
        End Try
        ' "Grid Width" also positions the scroll buttons above, so the grid and the buttons stay
        ' aligned.
        DG_Menu.Width = ConfigurationManager.AppSettings.Get("Grid Width")
        DG_Menu.Height = ConfigurationManager.AppSettings.Get("Grid Height")
    End Sub

    ''' <summary>
    ''' Looks up the service id under the double-clicked cell and opens the details form with it, or
    ''' with an empty id if the lookup fails.
    ''' </summary>
    Private Sub DG_Menu_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellDoubleClick
        ' Double-clicks on the eleventh row, row index 10, are ignored.
        If DG_Menu.CurrentCell.RowIndex + 1 = 11 Then Exit Sub

        Column = DG_Menu.CurrentCell.ColumnIndex + 1

        ' Takes the clicked cell's row number in da_fast_sales_Repairs from the hidden row column,
        ' so rows dropped by the joins do not shift it.
        Row = Convert.ToString(DG_Menu.Item(18, DG_Menu.CurrentCell.RowIndex).Value)

        Try
            ' Column chooses which of c1..c6 to read for the stored row.
            If Column = "1" Then
                sql = " select c1 from da_fast_sales_Repairs where row =@row and type =@type"
            ElseIf Column = "2" Then
                sql = " select c2 from da_fast_sales_Repairs where row =@row and type =@type"
            ElseIf Column = "3" Then
                sql = " select c3 from da_fast_sales_Repairs where row =@row and type =@type"
            ElseIf Column = "4" Then
                sql = " select c4 from da_fast_sales_Repairs where row =@row and type =@type"
            ElseIf Column = "5" Then
                sql = " select c5 from da_fast_sales_Repairs where row =@row and type =@type"
            ElseIf Column = "6" Then
                sql = " select c6 from da_fast_sales_Repairs where row =@row and type =@type"
            Else
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@row", Row)
            ' The type is rebuilt with the same formula as Load_Grid, so the lookup searches the
            ' same type as the rows shown.
            cmd.Parameters.AddWithValue("@type", CStr(CInt(Header) + (7 * (CInt(Header_Row) - 1))))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Dim x As String
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            x = dt.Rows.Count
            ' With no matching row, Rows(0) throws and control passes to the Catch below.
            Service_ID = dt.Rows(0).ItemArray(0).ToString.Trim
            ' The id is set on the details form's default instance before Show, so the form has it
            ' when it opens.
            Frm_Setup_Service_Details_Repairs.Service_ID = Service_ID.Trim
            Frm_Setup_Service_Details_Repairs.Show()
        Catch
            ' Any failure closes the connection and still opens the details form, but with an
            ' empty Service_ID.
            con.Close()
            Service_ID = ""
            Frm_Setup_Service_Details_Repairs.Service_ID = ""
            Frm_Setup_Service_Details_Repairs.Show()
        End Try

    End Sub
End Class
