' Configures a fast-sales layout. A header grid picks a page, and three grids DG1 to DG3 show the
' items stored in slot columns C1, C2 and C3 of DA_FAST_SALES for that page. A search grid
' supplies items from Setup_Description to place in a slot. Clicking a header cell sets T_Header
' and T_Header_Row and calls LOAD_GRID, which folds them into one type number and writes it back
' to T_Header. Clicking a slot records its column, row key and current item id, and Save, Update
' and Delete write that slot and then rerun the header click to reload everything.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Fast_Sales
    ''' <summary>
    ''' Query text, connection, command and adapter are shared by every handler; each query builds a
    ''' new command and adapter and opens and closes con around its own call.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' One-based row of the slot last clicked in DG1, DG2 or DG3; Save, Update and Delete rebuild
    ''' the row key from it, so a slot must be clicked before them.
    ''' </summary>
    Dim MYRow As Integer
    Private Sub Frm_Setup_Fast_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        ' The connection must exist before load_Grid_H runs; its string is the first appSettings
        ' entry.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        T_Header.Text = "1"
        load_Grid_H()
        ' Passing Nothing works because the handler reads only DG_FAST_HEADER.CurrentCell, so it
        ' loads the slot grids for whichever header cell is current after binding.
        DG_FAST_HEADER_CellClick(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Binds every RT_HEADER row, in row order, to the header grid; the table needs at least eight
    ''' columns, with the first seven shown as page cells and the eighth hidden.
    ''' </summary>
    Sub load_Grid_H()
        sql = " SELECT * FROM RT_HEADER RT order by row "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_add As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_add)
        con.Close()
        DG_FAST_HEADER.DataSource = dt_add
        DG_FAST_HEADER.Columns.Item(0).Width = 120
        DG_FAST_HEADER.Columns.Item(1).Width = 120
        DG_FAST_HEADER.Columns.Item(2).Width = 120
        DG_FAST_HEADER.Columns.Item(3).Width = 120
        DG_FAST_HEADER.Columns.Item(4).Width = 120
        DG_FAST_HEADER.Columns.Item(5).Width = 120
        DG_FAST_HEADER.Columns.Item(6).Width = 120
        DG_FAST_HEADER.Columns.Item(7).Visible = False


        ' Styles only the first three rows; with fewer rows the index error ends the loop and is
        ' ignored.
        Try
            Dim i As Integer
            For i = 0 To 3 - 1
                DG_FAST_HEADER.Rows(i).DefaultCellStyle.BackColor() = Color.White
                DG_FAST_HEADER.Rows(i).Height = 55
                DG_FAST_HEADER.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                DG_FAST_HEADER.Rows(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next i
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Loads the three slot grids for the chosen page. Each block joins DA_FAST_SALES to
    ''' setup_description on one slot column, so a row appears only when that slot's id matches a
    ''' description row.
    ''' </summary>
    Sub LOAD_GRID()
        Try
            Dim myNum2 As Integer
            ' Type = T_Header + 7 × (T_Header_Row − 1); e.g. column 3 of header row 2 gives 3 + 7
            ' = 10. The result overwrites T_Header, so LOAD_GRID must be reached through
            ' DG_FAST_HEADER_CellClick, which resets T_Header first; a second direct call would
            ' add the offset again.
            myNum2 = CInt(T_Header.Text) + (7 * (CInt(T_Header_Row.Text) - 1))
            T_Header.Text = myNum2

            sql = " SELECT ROW,Item_Description as [DESCRIPTION],Directory FROM DA_FAST_SALES DA, setup_description SD where type=@type and sd.id=c1 order by row asc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@type", T_Header.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_add As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_add)
            con.Close()
            ' Called on column 0 while the previous binding is still in place, before DataSource
            ' is replaced.
            Cls_Grid_Picture_Column.Dispose_Images(DG1, 0)
            DG1.DataSource = dt_add
            ' Column 0 is an image column ahead of the query columns, so ROW is 1, DESCRIPTION 2
            ' and Directory 3; if the cast below fails, the outer Catch skips the rest of this
            ' block.
            DG1.Columns.Item(0).Width = 200
            DG1.Columns.Item(1).Visible = False
            DG1.Columns.Item(2).Width = 180
            DG1.Columns.Item(3).Visible = False

            Try
                Dim i As Integer
                ' Loads pictures for the first six rows only, from Polish_Image_Directory plus the
                ' Directory value; a missing file or fewer than six rows throws and leaves the
                ' remaining rows without pictures.
                For i = 0 To 6 - 1
                    DG1.Rows(i).DefaultCellStyle.BackColor() = Color.White
                    DG1.Rows(i).Height = 79
                    DG1.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    DG1.Rows(i).Cells(0).Value = Image.FromFile(Frm_Main.Polish_Image_Directory & DG1.Item(3, i).Value.ToString())
                Next i
            Catch
            End Try

            CType(DG1.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch

        End Try

        Try
            ' Same as the DG1 block but for slot column c2; each block has its own Try, so a
            ' failure in one grid does not stop the others.
            sql = " SELECT ROW,Item_Description as [DESCRIPTION],Directory FROM DA_FAST_SALES DA, setup_description SD where type=@type and sd.id=c2 order by row asc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@type", T_Header.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_add As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_add)
            con.Close()
            Cls_Grid_Picture_Column.Dispose_Images(DG2, 0)
            DG2.DataSource = dt_add
            DG2.Columns.Item(0).Width = 200
            DG2.Columns.Item(1).Visible = False
            DG2.Columns.Item(2).Width = 180
            DG2.Columns.Item(3).Visible = False

            Try
                Dim i As Integer
                For i = 0 To 6 - 1
                    DG2.Rows(i).DefaultCellStyle.BackColor() = Color.White
                    DG2.Rows(i).Height = 79
                    DG2.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    DG2.Rows(i).Cells(0).Value = Image.FromFile(Frm_Main.Polish_Image_Directory & DG2.Item(3, i).Value.ToString())
                Next i
            Catch
            End Try

            CType(DG2.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch

        End Try

        Try
            ' Third block, slot column c3 bound to DG3.
            sql = " SELECT ROW,Item_Description as [DESCRIPTION],Directory FROM DA_FAST_SALES DA, setup_description SD where type=@type and sd.id=c3 order by row asc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@type", T_Header.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_add As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_add)
            con.Close()
            Cls_Grid_Picture_Column.Dispose_Images(DG3, 0)
            DG3.DataSource = dt_add
            DG3.Columns.Item(0).Width = 200
            DG3.Columns.Item(1).Visible = False
            DG3.Columns.Item(2).Width = 180
            DG3.Columns.Item(3).Visible = False

            Try
                Dim i As Integer
                For i = 0 To 6 - 1
                    DG3.Rows(i).DefaultCellStyle.BackColor() = Color.White
                    DG3.Rows(i).Height = 79
                    DG3.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    DG3.Rows(i).Cells(0).Value = Image.FromFile(Frm_Main.Polish_Image_Directory & DG3.Item(3, i).Value.ToString())
                Next i
            Catch
            End Try

            CType(DG3.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Lists undeleted items whose description contains the search text, adding a picture column on
    ''' each search.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        Try
            ' Drops the picture column added by the previous search; on the first search there is
            ' none and the error is ignored.
            Cls_Grid_Picture_Column.Dispose_Images(DG, 5)
            DG.Columns.RemoveAt(5)
        Catch

        End Try

        ' The text is wrapped in % inside the SQL, so it matches anywhere in the description; id 0
        ' is excluded, which is the value Delete writes into an emptied slot.
        sql = " select Item_Description as [DESCRIPTION],PRICE,ID,Directory FROM Setup_Description where delete_flag='0' and Item_Description like N'%' + @desc + N'%' and id<>0 order by Item_Description ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@desc", CB_Description.Text.ToString.ToUpper)
        adp = New SqlDataAdapter(cmd)
        Dim dt_add As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_add)
        con.Close()
        DG.DataSource = dt_add
        ' Inserted at 5, after the designer column at 0 and the four query columns (DESCRIPTION 1,
        ' PRICE 2, ID 3, Directory 4); the indexes below and in DG_Main_CellContentClick depend on
        ' this order.
        Dim Col1 As New DataGridViewImageColumn()
        DG.Columns.Insert(5, Col1)

        DG.Columns.Item(5).Width = 120

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG"
        End With

        DG.Columns.Item(0).Width = 80
        DG.Columns.Item(1).Width = 250
        DG.Columns.Item(2).Width = 100
        DG.Columns.Item(3).Visible = False
        DG.Columns.Item(4).Visible = False

        ' Loads a picture for every row from the Directory in column 4; the first failure, such as
        ' a missing file, ends the loop for all later rows.
        Try
            Dim i As Integer
            For i = 0 To DG.Rows.Count - 1 Step +1

                DG.Rows(i).DefaultCellStyle.BackColor() = Color.White
                ' A row whose picture fails to load keeps this height of 30; only rows that get a
                ' picture reach 80 below.
                DG.Rows(i).Height = 30

                DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black

                DG.Rows(i).Cells(5).Value = Image.FromFile(Frm_Main.Polish_Image_Directory & DG.Item(4, i).Value.ToString())

                DG.Rows(i).Height = 80
            Next i
        Catch
        End Try

        CType(DG.Columns(5), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

    End Sub
    ''' <summary>
    ''' Selects a slot in DG1 (column C1) and offers Save for an empty slot or Update/Delete for a
    ''' filled one.
    ''' </summary>
    Private Sub DG_FAST_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG1.CellClick


        T_ROW.Text = DG1.CurrentCell.RowIndex - 1
        T_Column.Text = 1
        T_Description.Text = DG1.Item(2, DG1.CurrentCell.RowIndex).Value.ToString().Trim()

        MYRow = DG1.CurrentCell.RowIndex + 1

        ' Row key = (type − 1) × 10 + position; e.g. type 10, third row (MYRow 3) gives 100 + 3 −
        ' 10 = 93. This replaces the value written to T_ROW above.
        T_ROW.Text = CInt(T_Header.Text) * 10 + MYRow - 10

        ' An empty description means the slot has no item text, so only Save is offered and the
        ' previous id is cleared.
        If T_Description.Text.Trim = "" Then
            B_Save.Visible = True
            B_Update.Visible = False
            B_Delete.Visible = False
            T_D_ID.Clear()
        Else
            B_Save.Visible = False
            B_Update.Visible = True
            B_Delete.Visible = True


            ' Reads the slot's current C1 id into T_D_ID through the hidden DG_TEMP grid; if no
            ' row matches, the index error is ignored and T_D_ID keeps its old value.
            sql = " select c1 from da_fast_sales where row =@row and type =@type"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@row", T_ROW.Text)
            cmd.Parameters.AddWithValue("@type", T_Header.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_add As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_add)
            con.Close()
            DG_TEMP.DataSource = dt_add
            Try
                T_D_ID.Text = DG_TEMP.Item(0, 0).Value.ToString()
            Catch
            End Try
        End If

    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        ' Blocks typing, so T_Description is filled only by grid clicks.
        e.Handled = True
    End Sub
    Private Sub DG_Main_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' The last row is skipped because it can be the empty new-row placeholder; otherwise the
        ' selected item's ID (column 3) and description (column 1) are copied for saving.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then

        Else
            T_D_ID.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString()
            T_Description.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        End If

    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' Needs an item picked from the search grid or taken from a filled slot.
        If T_Description.Text = "" Then
            LocalizedMsgBox(" You Need to select an Item first", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' The first assignment is replaced at once by the second, which rebuilds the row key from
        ' T_Header and MYRow exactly as the slot click did.
        T_ROW.Text = CInt(T_ROW.Text) + (5 * (CInt(T_Header.Text) - 1))
        T_ROW.Text = CInt(T_Header.Text) * 10 + MYRow - 10

        ' T_Column, set by the slot grid clicked last, picks which of C1 to C3 receives the item
        ' id.
        If T_Column.Text = "1" Then

            sql = "update da_fast_sales set C1 = @id where row =@row and type =@type"

        ElseIf T_Column.Text = "2" Then

            sql = "update da_fast_sales set C2 = @id where row =@row and type =@type"

        ElseIf T_Column.Text = "3" Then

            sql = "update da_fast_sales set C3 = @id where row =@row and type =@type"

        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@id", T_D_ID.Text.ToString())
        cmd.Parameters.AddWithValue("@row", T_ROW.Text)
        cmd.Parameters.AddWithValue("@type", T_Header.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        T_Description.Clear()
        ' Reloads header and slot grids so the slot shows its new item; T_Header is reset from the
        ' header grid's current cell.
        DG_FAST_HEADER_CellClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same write as Save but without the empty-description check; it replaces the item in a filled
    ''' slot.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        T_ROW.Text = CInt(T_ROW.Text) + (5 * (CInt(T_Header.Text) - 1))
        T_ROW.Text = CInt(T_Header.Text) * 10 + MYRow - 10
        If T_Column.Text = "1" Then

            sql = "update da_fast_sales set C1 = @id where row =@row and type =@type"

        ElseIf T_Column.Text = "2" Then

            sql = "update da_fast_sales set C2 = @id where row =@row and type =@type"

        ElseIf T_Column.Text = "3" Then

            sql = "update da_fast_sales set C3 = @id where row =@row and type =@type"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@id", T_D_ID.Text.ToString.ToUpper)
        cmd.Parameters.AddWithValue("@row", T_ROW.Text)
        cmd.Parameters.AddWithValue("@type", T_Header.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        T_Description.Clear()
        DG_FAST_HEADER_CellClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clears the slot by writing 0 instead of deleting the DA_FAST_SALES row, so the row stays and
    ''' Save can fill it again.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        T_ROW.Text = CInt(T_ROW.Text) + (5 * (CInt(T_Header.Text) - 1))
        T_ROW.Text = CInt(T_Header.Text) * 10 + MYRow - 10

        If T_Column.Text = "1" Then

            sql = "update da_fast_sales set C1 = 0 where row =@row and type =@type"

        ElseIf T_Column.Text = "2" Then

            sql = "update da_fast_sales set C2 = 0 where row =@row and type =@type"

        ElseIf T_Column.Text = "3" Then

            sql = "update da_fast_sales set C3 = 0 where row =@row and type =@type"

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@row", T_ROW.Text)
        cmd.Parameters.AddWithValue("@type", T_Header.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        T_Description.Clear()
        DG_FAST_HEADER_CellClick(Nothing, Nothing)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    Private Sub CB_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Description.KeyPress
        ' Swallows apostrophes typed into the search box and runs the search when Enter is
        ' pressed.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub



    ''' <summary>
    ''' Same as the DG1 handler but for slot column C2, with T_Column set to 2.
    ''' </summary>
    Private Sub DG2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG2.CellClick

        T_ROW.Text = DG2.CurrentCell.RowIndex - 1
        T_Column.Text = 2
        T_Description.Text = DG2.Item(2, DG2.CurrentCell.RowIndex).Value.ToString().Trim()

        MYRow = DG2.CurrentCell.RowIndex + 1

        T_ROW.Text = CInt(T_Header.Text) * 10 + MYRow - 10

        If T_Description.Text.Trim = "" Then
            B_Save.Visible = True
            B_Update.Visible = False
            B_Delete.Visible = False
            T_D_ID.Clear()
        Else
            B_Save.Visible = False
            B_Update.Visible = True
            B_Delete.Visible = True


            sql = " select c2 from da_fast_sales where row =@row and type =@type"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@row", T_ROW.Text)
            cmd.Parameters.AddWithValue("@type", T_Header.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_add As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_add)
            con.Close()
            DG_TEMP.DataSource = dt_add
            Try
                T_D_ID.Text = DG_TEMP.Item(0, 0).Value.ToString()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as the DG1 handler but for slot column C3, with T_Column set to 3.
    ''' </summary>
    Private Sub DG3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG3.CellClick

        T_ROW.Text = DG3.CurrentCell.RowIndex - 1
        T_Column.Text = 3
        T_Description.Text = DG3.Item(2, DG3.CurrentCell.RowIndex).Value.ToString().Trim()

        MYRow = DG3.CurrentCell.RowIndex + 1

        T_ROW.Text = CInt(T_Header.Text) * 10 + MYRow - 10

        If T_Description.Text.Trim = "" Then
            B_Save.Visible = True
            B_Update.Visible = False
            B_Delete.Visible = False
            T_D_ID.Clear()
        Else
            B_Save.Visible = False
            B_Update.Visible = True
            B_Delete.Visible = True


            sql = " select c3 from da_fast_sales where row =@row and type =@type"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@row", T_ROW.Text)
            cmd.Parameters.AddWithValue("@type", T_Header.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_add As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_add)
            con.Close()
            DG_TEMP.DataSource = dt_add
            Try
                T_D_ID.Text = DG_TEMP.Item(0, 0).Value.ToString()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Column index + 1 and row index + 1 of the clicked header cell become T_Header and
    ''' T_Header_Row, which LOAD_GRID combines into the type; row 0 of the clicked column gets the
    ''' selection colours.
    ''' </summary>
    Private Sub DG_FAST_HEADER_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellClick
        T_Header.Text = DG_FAST_HEADER.CurrentCell.ColumnIndex + 1
        T_Header_Row.Text = DG_FAST_HEADER.CurrentCell.RowIndex + 1
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionBackColor = Color.FromArgb(49, 109, 144)
        DG_FAST_HEADER.Item(DG_FAST_HEADER.CurrentCell.ColumnIndex, 0).Style.SelectionForeColor = Color.White

        LOAD_GRID()
    End Sub

    ''' <summary>
    ''' No action; slot selection is handled in the CellClick handlers.
    ''' </summary>
    Private Sub DG2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG2.CellContentClick

    End Sub

    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG1.CellContentClick

    End Sub

    Private Sub DG3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG3.CellContentClick

    End Sub

    Private Sub DG_FAST_HEADER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellContentClick

    End Sub
End Class
