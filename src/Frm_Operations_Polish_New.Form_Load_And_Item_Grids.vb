' Sets up the polish order screen and its touch grids of items. On load, the form fills the
' employee combo through a hidden grid, copies the automatic SMS, label and invoice settings from
' Frm_Main into checkboxes, and finds the VAT rate. In PRINT mode it also shows a saved order's
' lines and image as read-only. It then builds the header grid and three item grids (DG1 to DG3),
' whose item type comes from T_Header and T_Header_Row. Every query reuses the shared con, sql,
' cmd and adp fields, and opens and closes the connection around each fill. T_Header and
' T_Header_Row must be set before Load_Grid_Main runs, because it replaces T_Header with the
' computed type.
Imports Microsoft.Reporting.WinForms
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Threading.Thread
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing


Partial Public Class Frm_Operations_Polish_New
    Inherits System.Windows.Forms.Form


    Private Sub Frm_Operations_New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        'Layout Configs
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, so its order
        ' in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        'Combo_Employee
        sql = " select Employee FROM Setup_Employee where delete_Flag='0' order by employee asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_DROP.DataSource = DT
        Try

            ' Stops at Count - 2, so the grid's final row is never added to the combo.
            For i = 0 To DG_DROP.Rows.Count - 2
                ' A null cell throws on ToString; the empty Catch then ends the loop and keeps the
                ' names added so far.
                CB_D_Employee.Items.Add(DG_DROP.Item(0, i).Value.ToString)
            Next
        Catch
        End Try

        ' Only the exact value "1" checks a box; any other value, empty included, leaves it
        ' unchecked.
        If Frm_Main.Repair_SMS_Automatic = "1" Then
            CB_Send_SMS.Checked = True
        Else
            CB_Send_SMS.Checked = False
        End If

        If Frm_Main.Repair_Tag_Print_Automatic = "1" Then
            CB_Polish_Label.Checked = True
        Else
            CB_Polish_Label.Checked = False
        End If

        If Frm_Main.Print_Invoice = "1" Then
            CB_Print_Invoice_Receipt.Checked = True
        Else
            CB_Print_Invoice_Receipt.Checked = False
        End If


        If Frm_Main.Print_Invoice_A4 = "1" Then
            CB_Print_A4.Checked = True
        Else
            CB_Print_A4.Checked = False
        End If

        SMS_Body = Frm_Main.Polish_SMS_Body
        ' Image_Directory is the prefix joined to each item's Directory value when Load_Grid_Main
        ' loads the item pictures.
        Image_Directory = Frm_Main.Polish_Image_Directory

        save_operation = 0
        save_flag = 0
        dis = 0
        Pending_Order_All = "0"
        Load_Grid_H()
        Load_Client_Pending_Orders()
        ' Only a NEW order gets the current time stamped into the entry date; other modes keep the
        ' date already there.
        If receiver = "NEW" Then
            T_Entry_Date_Time.Text = (Now)
        End If
        ' The rate comes from the country of the client in T_C_ID, so T_C_ID must be filled before
        ' the form loads. No match or any error gives "0".
        If Frm_Main.VAT_Type = "Country" Then
            Try
                sql = "Select VAT from Setup_Country_Map SC Where Country in
            (Select Country from Clients where id =@C_ID ) "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", Me.T_C_ID.Text)
                adp = New SqlDataAdapter(cmd)
                DT = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                If DT.Rows.Count = 0 Then
                    VAT_Percentage = "0"
                Else
                    ' If several rows match, the first one supplies the rate.
                    VAT_Percentage = DT.Rows(0)("VAT")
                End If
            Catch ex As Exception
                VAT_Percentage = "0"
            End Try
        Else
            VAT_Percentage = "0"
        End If
        ' PRINT mode shows the saved lines of the order for this client and order id, and locks
        ' every grid and total so only a re-print is possible.
        If receiver = "PRINT" Then
            sql = "Select ID, Description,Price,Qty,Total_Price,P_O_ID,Vat_Percentage,VAT_Amount,Total_TTC 
                    from Polish_Order_Details where Delete_Flag='0'
                    and C_ID=@C_ID and O_ID = @O_ID  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", Me.T_C_ID.Text)
            ' A missing O_ID is sent as an empty string instead of Nothing, so the parameter
            ' always carries a value.
            cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
            adp = New SqlDataAdapter(cmd)
            DT = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_Buffer.DataSource = DT
            ' By the select order, index 1 is Description and index 6 is Vat_Percentage, provided
            ' the grid builds its columns from the table.
            DG_Buffer.Columns(1).Visible = False
            DG_Buffer.Columns(6).Visible = False
            DG_Buffer.Enabled = False
            DG_Pending_Orders.Enabled = False
            DG1.Enabled = False
            DG2.Enabled = False
            DG3.Enabled = False
            T_Subtotal.Enabled = False
            T_Discount.Enabled = False
            T_Total.Enabled = False
            B_Discount.Visible = False
            B_General_Bill.Text = "Re-Print Bill".ToUpper

            sql = "Select Image_DB from Polish_Orders 
            where C_ID=@C_ID 
            and O_ID = @O_ID and Image_DB is not null"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", Me.T_C_ID.Text)
            cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
            adp = New SqlDataAdapter(cmd)
            DT = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            If DT.Rows.Count > 0 Then
                Try
                    ' The previous background image is disposed first, so its bitmap is released
                    ' before it is replaced.
                    If Not PB_Image.BackgroundImage Is Nothing Then
                        PB_Image.BackgroundImage.Dispose()
                        PB_Image.BackgroundImage = Nothing
                    End If
                    ' The stored bytes are decoded, then copied into a new Bitmap. The copy stays
                    ' valid after the stream and the decoded image are disposed at End Using.
                    ' Bytes that cannot be decoded clear the picture.
                    Using ms = New IO.MemoryStream(CType(DT.Rows(0).Item("Image_DB"), Byte()))
                        Using bm = Image.FromStream(ms)
                            PB_Image.BackgroundImage = New Bitmap(bm)
                        End Using
                    End Using
                Catch ex As Exception
                    PB_Image.BackgroundImage = Nothing
                End Try
            End If
        End If
        ' Starts at header column 1, row 1, and highlights the first header cell so it matches
        ' what Load_Grid_Main will show.
        T_Header.Text = "1"
        T_Header_Row.Text = "1"
        DG_FAST_HEADER.Item(0, 0).Style.SelectionBackColor = Color.Gold
        DG_FAST_HEADER.Item(0, 0).Style.SelectionForeColor = Color.Black
        Load_Grid_Main()
    End Sub

    Public Sub Load_Grid_H()
        ' Loads the header buttons ordered by row. Seven columns get a fixed width and the eighth
        ' is hidden.
        sql = " SELECT * FROM RT_HEADER RT order by row "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_FAST_HEADER.DataSource = DT
        DG_FAST_HEADER.Columns(0).Width = 120
        DG_FAST_HEADER.Columns(1).Width = 120
        DG_FAST_HEADER.Columns(2).Width = 120
        DG_FAST_HEADER.Columns(3).Width = 120
        DG_FAST_HEADER.Columns(4).Width = 120
        DG_FAST_HEADER.Columns(5).Width = 120
        DG_FAST_HEADER.Columns(6).Width = 120
        DG_FAST_HEADER.Columns(7).Visible = False
        Try
            ' Styles the first three rows as tall white buttons. With fewer rows the index error
            ' is caught, and later rows stay unstyled.
            For i = 0 To 2
                DG_FAST_HEADER.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG_FAST_HEADER.Rows(i).Height = 55
                DG_FAST_HEADER.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                DG_FAST_HEADER.Rows(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
        Catch
        End Try

    End Sub

    Public Sub Load_Grid_Main()

        Dim HMAIN As Integer
        ' The seven header columns are numbered across rows. For example, column 2 on row 2 gives
        ' 2 + 7 * (2 - 1) = 9, and column 1 on row 1 gives 1.
        HMAIN = CInt(T_Header.Text) + 7 * (CInt(T_Header_Row.Text) - 1)
        T_Header.Text = HMAIN

        'MAIN 1
        sql = " SELECT ROW,Item_Description as [DESCRIPTION],Directory
                FROM DA_FAST_SALES DA, setup_description SD
                where type=@Type and sd.id=c1 order by row asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Type", T_Header.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG1.DataSource = DT
        ' Column 0 is an image column. The three selected fields fall at 1 (ROW, hidden), 2
        ' (DESCRIPTION) and 3 (Directory, hidden).
        DG1.Columns(0).Width = 100
        DG1.Columns(1).Visible = False
        DG1.Columns(2).Width = 200
        DG1.Columns(3).Visible = False
        Try
            ' Six item rows are filled, each with a picture read from Image_Directory plus the
            ' row's Directory value. A missing file or a row count under six throws; the Catch
            ' ends the loop and leaves later rows without pictures.
            For i = 0 To 5
                DG1.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG1.Rows(i).Height = 79
                DG1.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                DG1.Item(0, i).Value = Image.FromFile(Image_Directory + DG1.Item(3, i).Value.ToString)
            Next
        Catch
        End Try
        ' Stretch scales each picture to the 100-pixel by 79-pixel cell, whatever the file's own
        ' size.
        CType(Me.DG1.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch



        'MAIN 2
        sql = " SELECT ROW,Item_Description as [DESCRIPTION],Directory FROM DA_FAST_SALES DA, setup_description SD where type=@Type and sd.id=c2 order by row asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Type", T_Header.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT2)
        con.Close()
        DG2.DataSource = DT2
        DG2.Columns(0).Width = 100
        DG2.Columns(1).Visible = False
        DG2.Columns(2).Width = 200
        DG2.Columns(3).Visible = False
        Try
            For i = 0 To 5
                DG2.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG2.Rows(i).Height = 79
                DG2.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                DG2.Item(0, i).Value = Image.FromFile(Image_Directory + DG2.Item(3, i).Value.ToString)
            Next
        Catch
        End Try
        CType(Me.DG2.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        'MAIN 3
        sql = " SELECT ROW,Item_Description as [DESCRIPTION],Directory FROM DA_FAST_SALES DA, setup_description SD where type=@Type and sd.id=c3 order by row asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Type", T_Header.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT3)
        con.Close()
        DG3.DataSource = DT3
        DG3.Columns(0).Width = 100
        DG3.Columns(1).Visible = False
        DG3.Columns(2).Width = 200
        DG3.Columns(3).Visible = False
        Try
            For i = 0 To 5
                DG3.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG3.Rows(i).Height = 79
                DG3.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                DG3.Item(0, i).Value = Image.FromFile(Image_Directory + DG3.Item(3, i).Value.ToString)
            Next
        Catch
        End Try
        CType(Me.DG3.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
    End Sub

    Private Sub DG_FAST_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG1.CellClick
        ' Records which grid was clicked (1) and a 1-based row before calling Order_Grid; clicking
        ' the third row stores "3".
        T_Column.Text = "1"
        T_ROW.Text = DG1.CurrentCell.RowIndex + 1
        Order_Grid()
    End Sub

    Private Sub DG2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG2.CellClick
        ' The same step for the second grid, with column "2".
        T_Column.Text = "2"
        T_ROW.Text = DG2.CurrentCell.RowIndex + 1
        Order_Grid()
    End Sub

    Private Sub DG3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG3.CellClick
        ' The same step for the third grid, with column "3".
        T_Column.Text = "3"
        T_ROW.Text = DG3.CurrentCell.RowIndex + 1
        Order_Grid()
    End Sub

End Class
