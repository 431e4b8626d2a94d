' Shows a grid of header cells and, below it, a menu grid of captions for the header cell that is
' chosen, and opens the details form for a double-clicked caption. On load it fills the header
' grid from RT_HEADER, selects the first header cell and fills the menu grid. The menu grid holds
' the DA_FAST_SALES rows whose type matches the chosen cell, joined to setup_description for
' captions and colours. Clicking a header cell updates Header and Header_Row and reloads the menu
' grid. Double-clicking a caption looks up the id stored under that row and column and passes it
' to Frm_Setup_Service_Details. Every query shares the single connection in con, which is opened
' and closed around each query.
Imports System.Configuration

Public Class Frm_Setup_Services
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Header and Header_Row hold the 1-based column and row of the chosen header cell as text.
    ''' Load_Grid and the double-click handler both turn them into the category number Header + 7 *
    ''' (Header_Row - 1).
    ''' </summary>
    Public Header_Row As String
    Public Header As String
    ''' <summary>
    ''' Holds the id found by the last double-click, or an empty string when the lookup failed. It
    ''' is copied onto the details form before that form is shown.
    ''' </summary>
    Public Service_ID As String
    Public Column As String
    Public Row As String
    ''' <summary>
    ''' Load_Grid sets each of these to "Text" before querying, so the colour styling branch is the
    ''' one taken for each column.
    ''' </summary>
    Dim Col1, Col2, Col3, Col4, Col5, Col6 As String

    Private Sub DG_Menu_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellContentClick
    End Sub

    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Down.Click
        ' Setting a first displayed row before 0 or past the last row throws. The empty Catch
        ' turns a click at either end into a no-op.
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex + 1
        Catch
        End Try
    End Sub
    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Up.Click
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex - 1
        Catch
        End Try
    End Sub

    Private Sub Frm_Setup_Services_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Language, layout and hover text are applied first. After that the form reads data.
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' The connection string is the first entry in appSettings. The connection has to exist
        ' before Load_Grid_H, which opens it.
        con.ConnectionString = (ConfigurationManager.AppSettings.[Get](0))
        Load_Grid_H()
        If Frm_Main.Screen_Resolution = "1024x768" Then
            DG_FAST_HEADER.Width = 750
        End If
        ' The defaults are set after the header grid is filled and before Load_Grid reads them.
        ' With 1 and 1 the first load shows category 1 + 7 * 0 = 1. VB converts the integers to
        ' the strings "1".
        Header = 1
        Header_Row = 1
        ' Gives the default header cell (0, 0) the same blue selection highlight as the chosen
        ' cell.
        DG_FAST_HEADER.Item(0, 0).Style.SelectionBackColor = Color.FromArgb(49, 109, 144)
        DG_FAST_HEADER.Item(0, 0).Style.SelectionForeColor = Color.White
        Load_Grid()
        Load_Grid()
    End Sub
    ''' <summary>
    ''' Fills the header grid from RT_HEADER in row order. The data needs at least eight columns,
    ''' because the eighth one is hidden below.
    ''' </summary>
    Sub Load_Grid_H()
        sql = " SELECT * FROM RT_HEADER RT order by row "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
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

        ' Styles the first three rows. If fewer rows came back, Rows(x) throws and the Catch
        ' simply ends the styling.
        Dim x As Int16 = 0
        Try
            Do
                DG_FAST_HEADER.Rows(x).DefaultCellStyle.BackColor = Color.White
                DG_FAST_HEADER.Rows(x).Height = 50
                DG_FAST_HEADER.Rows(x).DefaultCellStyle.ForeColor = Color.Black

                DG_FAST_HEADER.Rows(x).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                x = x + 1
            Loop Until x = 3
        Catch
        End Try

    End Sub
    Private Sub DG_FAST_HEADER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellContentClick

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Column and row indexes are 0-based, so the +1 gives the 1-based numbers the category formula
    ''' expects. For example, clicking column 2 on row 1 gives Header "3" and Header_Row "2", which
    ''' makes category 3 + 7 * 1 = 10.
    ''' </summary>
    Private Sub DG_FAST_HEADER_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellClick
        Header = DG_FAST_HEADER.CurrentCell.ColumnIndex + 1
        Header_Row = DG_FAST_HEADER.CurrentCell.RowIndex + 1

        ' Only the top-row cell of the clicked column changes its selection colours, whichever row
        ' was clicked.
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = Color.Yellow
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = Color.Black
        Load_Grid()
    End Sub
    ''' <summary>
    ''' Rebuilds the menu grid for the category held in Header and Header_Row. It is called on load
    ''' and after every header click.
    ''' </summary>
    Sub Load_Grid()
        ' Removing the old columns first means the grid is rebuilt from the new table's schema,
        ' not from the columns of the previous category.
        DG_Menu.Columns.Clear()
        'checking col type
        Col1 = "Text"
        Col2 = "Text"
        Col3 = "Text"
        Col4 = "Text"
        Col5 = "Text"
        Col6 = "Text"

        Dim SearchItem As Integer
        ' Header 1 and Header_Row 1 give 1, and Header 7 and Header_Row 3 give 7 + 14 = 21. Each
        ' header cell therefore maps to a distinct type value in steps of seven per header row.
        SearchItem = (CInt(Header) + 7 * (CInt(Header_Row) - 1))
        ' Columns 0-5 are the six button captions; columns 6-17 are fore/back colour pairs, column
        ' n using 6 + 2n and 7 + 2n. The joins drop any row whose six ids do not all match
        ' setup_description. The stored row number comes last, at column 18.
        sql = " SELECT SD1.Description,SD2.Description,SD3.Description,SD4.Description,
        SD5.Description,SD6.Description,
        sd1.fore_Color,Sd1.Back_color,sd2.fore_Color,Sd2.Back_color,sd3.fore_Color,Sd3.Back_color,
        sd4.fore_Color,
        Sd4.Back_color,sd5.fore_Color,Sd5.Back_color,sd6.fore_Color,Sd6.Back_color,DA.row
       
        FROM DA_FAST_SALES DA, setup_description SD1, setup_description SD2, setup_description SD3, 
        setup_description SD4, setup_description SD5, setup_description SD6
        where type='" & SearchItem & "' and sd1.id=c1 and sd2.id=c2 and sd3.id=c3 
        and sd4.id=c4 and sd5.id=c5 and sd6.id=c6  order by row asc "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        ' The Finally closes the connection even when the query fails. After a failure, the
        ' binding and styling below do not run.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Menu.DataSource = dt

        If Col1 = "Image" Then
            DG_Menu.Columns.RemoveAt(0)
            DG_Menu.Columns.Insert(0, New DataGridViewImageColumn)
        End If

        If Col2 = "Image" Then
            DG_Menu.Columns.RemoveAt(1)
            DG_Menu.Columns.Insert(1, New DataGridViewImageColumn)
        End If
        If Col3 = "Image" Then
            DG_Menu.Columns.RemoveAt(2)
            DG_Menu.Columns.Insert(2, New DataGridViewImageColumn)
        End If
        If Col4 = "Image" Then
            DG_Menu.Columns.RemoveAt(3)
            DG_Menu.Columns.Insert(3, New DataGridViewImageColumn)
        End If

        If Col5 = "Image" Then
            DG_Menu.Columns.RemoveAt(4)
            DG_Menu.Columns.Insert(4, New DataGridViewImageColumn)
        End If

        If Col6 = "Image" Then
            DG_Menu.Columns.RemoveAt(5)
            DG_Menu.Columns.Insert(5, New DataGridViewImageColumn)
        End If
        ' Only the six caption columns are shown, each 200 wide. Columns 6 to 18 carry colours and
        ' the row number, which are read later but stay hidden.
        DG_Menu.Columns(0).Width = "200"
        DG_Menu.Columns(1).Width = "200"
        DG_Menu.Columns(2).Width = "200"
        DG_Menu.Columns(4).Width = "200"
        DG_Menu.Columns(5).Width = "200"
        DG_Menu.Columns(3).Width = "200"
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

        ' Clears the selection the grid makes on binding, so no caption looks chosen when the grid
        ' first appears.
        If DG_Menu.SelectedCells.Count > 0 Then
            DG_Menu.SelectedCells(0).Selected = False
        End If
        Dim x As Int16 = 0
        ' Styles up to ten rows for the category, stopping early when fewer rows were returned.
        Do While x < 10 AndAlso x < dt.Rows.Count
            DG_Menu.Rows(x).Height = Frm_Main.Row_Template_Height
            If Col1 = "Text" Then
                ' The caption's fore and back colours come from its colour pair, read as text and
                ' passed to Get_Color.
                DG_Menu.Item(0, x).Style.ForeColor = Get_Color(DG_Menu.Item(6, x).Value.ToString())
                DG_Menu.Item(0, x).Style.BackColor = Get_Color(DG_Menu.Item(7, x).Value.ToString())
            Else 'image
                DG_Menu.Rows(x).Cells(0).Value = Image.FromFile(DG_Menu.Item(19, x).Value.ToString().Trim())
                CType(DG_Menu.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
            If Col2 = "Text" Then
                DG_Menu.Item(1, x).Style.ForeColor = Get_Color(DG_Menu.Item(8, x).Value.ToString())
                DG_Menu.Item(1, x).Style.BackColor = Get_Color(DG_Menu.Item(9, x).Value.ToString())
            Else
                DG_Menu.Rows(x).Cells(1).Value = Image.FromFile(DG_Menu.Item(21, x).Value.ToString().Trim())
                CType(DG_Menu.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
            If Col3 = "Text" Then

                DG_Menu.Item(2, x).Style.ForeColor = Get_Color(DG_Menu.Item(10, x).Value.ToString())
                DG_Menu.Item(2, x).Style.BackColor = Get_Color(DG_Menu.Item(11, x).Value.ToString())
            Else
                Dim Path_ As String

                Path_ = DG_Menu.Item(23, x).Value.ToString().Trim()
                DG_Menu.Rows(x).Cells(2).Value = Image.FromFile(DG_Menu.Item(23, x).Value.ToString().Trim())
                CType(DG_Menu.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
            If Col4 = "Text" Then
                DG_Menu.Item(3, x).Style.ForeColor = Get_Color(DG_Menu.Item(12, x).Value.ToString())
                DG_Menu.Item(3, x).Style.BackColor = Get_Color(DG_Menu.Item(13, x).Value.ToString())
            Else
                DG_Menu.Rows(x).Cells(3).Value = Image.FromFile(DG_Menu.Item(25, x).Value.ToString().Trim())
                CType(DG_Menu.Columns(3), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
            If Col5 = "Text" Then
                DG_Menu.Item(4, x).Style.ForeColor = Get_Color(DG_Menu.Item(14, x).Value.ToString())
                DG_Menu.Item(4, x).Style.BackColor = Get_Color(DG_Menu.Item(15, x).Value.ToString())
            Else
                DG_Menu.Rows(x).Cells(4).Value = Image.FromFile(DG_Menu.Item(27, x).Value.ToString().Trim())
                CType(DG_Menu.Columns(4), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
            If Col6 = "Text" Then
                DG_Menu.Item(5, x).Style.ForeColor = Get_Color(DG_Menu.Item(16, x).Value.ToString())
                DG_Menu.Item(5, x).Style.BackColor = Get_Color(DG_Menu.Item(17, x).Value.ToString())
            Else
                DG_Menu.Rows(x).Cells(5).Value = Image.FromFile(DG_Menu.Item(29, x).Value.ToString().Trim())
                CType(DG_Menu.Columns(5), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
            x = x + 1
        Loop
        ' The grid width follows the main form's screen resolution. 1024x768 gets 770 and any
        ' other resolution gets 1350, while the height is fixed at 240. The string values are
        ' converted to integers by VB.
        If Frm_Main.Screen_Resolution = "1024x768" Then
            DG_Menu.Width = "770"
        Else
            DG_Menu.Width = "1350"
        End If
        DG_Menu.Height = "240"
    End Sub

    Private Sub DG_Menu_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellDoubleClick
        ' A double-click on the eleventh row (index 10) is ignored. That row lies past the ten
        ' rows Load_Grid styles.
        If DG_Menu.CurrentCell.RowIndex + 1 = 11 Then Exit Sub
        ' Holds the 1-based column as text. Since only columns 0 to 5 are visible, the expected
        ' values are "1" to "6", which pick c1 to c6.
        Column = DG_Menu.CurrentCell.ColumnIndex + 1
        ' Takes the clicked row's number in DA_FAST_SALES from the hidden row column, so rows
        ' dropped by the joins do not shift it.
        Row = Convert.ToString(DG_Menu.Item(18, DG_Menu.CurrentCell.RowIndex).Value)
        Try
            If Column = "1" Then
                ' The type is worked out with the same formula Load_Grid uses, so the lookup
                ' searches the category currently on display.
                sql = " select c1 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "2" Then
                sql = " select c2 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "3" Then
                sql = " select c3 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "4" Then
                sql = " select c4 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "5" Then
                sql = " select c5 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            ElseIf Column = "6" Then
                sql = " select c6 from da_fast_sales where row ='" & Row & "' and type ='" & CInt(Header) + 7 * (CInt(Header_Row) - 1) & "'"
            End If
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim x As String
            x = dt.Rows.Count
            ' The first cell of the first result row is the stored id, trimmed of padding before
            ' it is shared with the details form.
            Service_ID = dt.Rows(0).ItemArray(0).ToString().Trim()
            ' The id is set before Show, so the details form already has it when it opens.
            Frm_Setup_Service_Details.Service_ID = Service_ID.Trim()
            Frm_Setup_Service_Details.Show()

        Catch
            ' If the query fails or returns no rows, dt.Rows(0) throws and control lands here. The
            ' connection is closed and the details form still opens, this time with an empty id.
            con.Close()
            Service_ID = ""
            Frm_Setup_Service_Details.Service_ID = ""
            Frm_Setup_Service_Details.Show()

        End Try
    End Sub
End Class
