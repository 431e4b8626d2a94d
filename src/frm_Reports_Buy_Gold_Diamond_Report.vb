' A Windows Forms report on gold purchase lines. On load it applies language, layout and
' permission settings and fills the warehouse, employee and source pickers. Two buttons then run
' alternative detail queries for the chosen dates and filters. Both join clients, purchase lines
' and purchase headers, and both refresh the per-stock-type totals (Load_Group) and the summary
' labels (Load_Revenue). Every query shares the connection, command and adapter fields, opening
' and closing the connection around each fill. Row clicks show the stored image and allow
' printing.
Imports System.Data.SqlClient
Public Class Frm_Reports_Buy_Gold_Diamond_Report
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' Set only by Button1_Click, so after Button2_Click_1 it still holds the earlier Button1_Click
    ''' query, or Nothing if none ran.
    ''' </summary>
    Public Sql_Buy_Gold As String

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Frm_Report_Buy_Gold_Diamond_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry by position, so reordering the config entries changes
        ' which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        ' Binding a DataSource moves the selection to the first item, which is why the default
        ' warehouse text is assigned again on the next lines.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns.Item("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        CB_Employee.Items.Clear()
        sql = " Select user_name FROM users where delete_Flag='0' 
                order by user_name asc  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_DROP.DataSource = dt
        Try
            ' Copies the first column of the helper grid into the list until Rows.Count - 1. For
            ' example, with 3 users plus the grid's trailing new row, Rows.Count is 4 and j runs 0
            ' to 2. The empty Catch swallows the error from reading a missing or empty cell, so an
            ' empty table leaves the list empty.
            Dim j As Integer = 0
            Do
                CB_Employee.Items.Add(DG_DROP.Item(0, j).Value.ToString())

                j = j + 1
            Loop Until j = DG_DROP.Rows.Count - 1
        Catch
        End Try

        CB_Source.Items.Clear()
        sql = " Select Source FROM Setup_Source
                order by Source asc  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_DROP.DataSource = dt2
        Try
            ' Same copy pattern as the employee list, now over the source table.
            Dim j As Integer = 0
            Do
                CB_Source.Items.Add(DG_DROP.Item(0, j).Value.ToString())

                j = j + 1
            Loop Until j = DG_DROP.Rows.Count - 1
        Catch
        End Try

        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' With range access off, the user is held to the pickers' default dates.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
        ' Only the weight and revenue labels are hidden; the money total stays visible.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
            L_Total_Gold.Visible = False
            L_Total_Piece_Weight.Visible = False
            L_Total_Revenue.Visible = False
        End If
    End Sub

    Private Sub T_Total_USD_TextChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        B_Print_Transaction.Visible = True
        Try
            ' Reads column 1 of the selected row as a byte array. Any failure, such as no
            ' selection, a null cell or a non-image value, clears the picture instead.
            Dim mstream1 As New System.IO.MemoryStream(CType(DG(1, DG.SelectedRows(0).Index).Value, Byte()))
            PB_Gallery1.BackgroundImage = System.Drawing.Image.FromStream(mstream1)
            mstream1.Dispose()
        Catch
            PB_Gallery1.BackgroundImage = Nothing
        End Try
        PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' In DB image mode the column at index 1 is removed after unbinding, and the query leads
        ' with Image_DB. Otherwise Entry_Date is the first column. The empty Catch covers a grid
        ' with no such column.
        If Frm_Main.Images_Location = "DB" Then
            Try
                DG.DataSource = Nothing
                DG.Columns.RemoveAt(1)
            Catch
            End Try
            sql = " Select  gpp.Image_DB, GPP.Entry_Date,  "
        Else
            sql = "  Select  GPP.Entry_Date,  "
        End If

        ' The picker texts get whole-day bounds appended, so each end date is included up to
        ' 11:59:59 PM. SQL Server must be able to parse the picker's text format.
        sql = sql & "   GPP.Value_Date, C.Name, GPP.Purchase_Type, 
            GPP.Description,  GPP.Stock_Type,  GPP.Buying_Price_Grams_Real,GPP.Buying_Price_Grams, 
            GPP.Weight,  GPP.Buying_Price,GPP.Other_Buying_Price,GP.Buying_Price as [Total_Money],GPP.Revenue,
                gpp.Remarks,Gpp.Image_File_Name,
        Gpp.Image_File_Directory,GP.ID,GPP.Piece_Weight,GP.Source,
            GPP.Gold_Ounce, Gpp.Fixed_Ounce_Price, Gpp.Gold_Value_Delta
 FROM Clients C, 
                Gold_Purchase_Details GPP ,Gold_Purchase GP
    where 1=1 and GPP.C_ID = C.ID and GP.ID=GPP.GP_ID and GP.Delete_Flag='0' 
            and  GPP.value_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
        and  gpp.delete_flag='0'"

        If CB_Warehouse.Text <> "" Then
            ' Text filters are concatenated with single quotes doubled, so a name like O'Neil
            ' becomes O''Neil inside the literal.
            sql = sql & " And GPP.Warehouse='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        End If

        If CB_Employee.Text <> "" Then
            sql = sql & " and GP.Modified_By ='" & CB_Employee.Text.Replace("'", "''") & "' "
        End If

        If CB_Gold.Checked = True Then
            ' The gold-only box keeps lines with no other buying price.
            sql = sql & " and GPP.Other_Buying_Price = 0 "
        End If

        If T_Client.Text <> "" Then
            ' Mobile is matched on the typed text without added wildcards, while the name matches
            ' anywhere.
            sql = sql & " And ( c.Mobile like '" & T_Client.Text.Replace("'", "''") & "' or C.Name  like '%" & T_Client.Text.Replace("'", "''") & "%') "
        End If

        If CB_Source.Text <> "" Then
            sql = sql & " And GP.Source='" & CB_Source.Text.Replace("'", "''") & "' "
        End If

        If T_Remark.Text <> "" Then
            sql = sql & " And gpp.Remarks like '%" & T_Remark.Text.Replace("'", "''") & "%' "
        End If

        sql = sql & " order by GPP.ID desc"
        Sql_Buy_Gold = sql


        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Widens column 1, whichever column the current layout puts there.
        DG.Columns(1).Width = 120

        Try
            ' Applies only when an Image_DB image column exists; in file mode the lookup or cast
            ' fails and is ignored.
            Dim img As DataGridViewImageColumn = CType(DG.Columns.Item("Image_DB"), DataGridViewImageColumn)
            img.ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch
        End Try
        Load_Group()
        Load_Revenue()
    End Sub

    ''' <summary>
    ''' Per-stock-type weight totals for the date range and, if set, the warehouse. It does not join
    ''' Gold_Purchase, so the other report filters and the header delete flag have no effect here.
    ''' </summary>
    Sub Load_Group()
        sql = "select  Stock_Type, Sum(Weight) as [Gold_Weight],Sum(Piece_Weight) as [Piece_Weight] FROM Clients C, 
                Gold_Purchase_Details GPP 
            where 1=1 and GPP.C_ID = C.ID 
            and  value_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
            and  gpp.delete_flag='0' "
        If CB_Warehouse.Text <> "" Then
            sql = sql & "  and GPP.warehouse=@Warehouse "
        End If

        sql = sql & " group by Stock_Type"


        cmd = New SqlCommand(sql, con)
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Details.DataSource = dt
    End Sub

    ''' <summary>
    ''' One row of sums for the date range and warehouse. Index 0 is weight, 1 piece weight, 2
    ''' revenue, 3 value delta and 4 header buying price.
    ''' </summary>
    Sub Load_Revenue()
        sql = "select   Sum(Weight),Sum(Piece_Weight),Sum(Revenue), Sum(Gold_Value_Delta), Sum(GP.Buying_Price)
                FROM Clients C, Gold_Purchase_Details GPP, Gold_Purchase GP
            where 1=1 and GPP.C_ID = C.ID and GP.ID=GPP.GP_ID
            and  GPP.value_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
            and  gpp.delete_flag='0' "
        If CB_Warehouse.Text <> "" Then
            sql = sql & "  and GPP.warehouse=@Warehouse "
        End If


        cmd = New SqlCommand(sql, con)
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        If dt.Rows.Count > 0 Then
            ' Revenue is shown as Sum(Revenue) plus Sum(Gold_Value_Delta), rounded to 2 places.
            ' For example, 1200.456 plus -50.1 gives 1150.356, shown as 1150.36.
            L_Total_Revenue.Text = "TOTAL REVENUE " & Math.Round((CDbl(dt.Rows(0).ItemArray(2).ToString) + CDbl(dt.Rows(0).ItemArray(3).ToString)), 2)
            L_Total_Gold.Text = "TOTAL GOLD WEIGHT " & dt.Rows(0).ItemArray(0).ToString
            L_Total_Piece_Weight.Text = "TOTAL WEIGHT (Including Stones) " & dt.Rows(0).ItemArray(1).ToString
            L_Total_Money.Text = "TOTAL MONEY " & dt.Rows(0).ItemArray(4).ToString
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub DG_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellDoubleClick
        ' A selection on the grid's last row does nothing.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then

        Else
            If Frm_Main.Images_Location <> "DB" Then
                Try
                    ' By the column order of Button1_Click's file-mode query, index 15 is
                    ' Image_File_Directory, so the shell opens that folder. Failures are ignored.
                    Process.Start(DG.Item(15, DG.SelectedRows(0).Index).Value.ToString)
                Catch
                End Try
            Else
                ' In DB mode the popup is told the caller is the gold purchase report through its
                ' receiver field.
                Frm_Popup_Enlarge_Image.receiver = "Gold Buy"
                Frm_Popup_Enlarge_Image.Show()
            End If
        End If
    End Sub

    Private Sub B_Print_Transaction_Click(sender As Object, e As EventArgs) Handles B_Print_Transaction.Click
        Try
            ' Dynamic_Print_Layouts picks which print form gets the selected row's Entry_Date as
            ' text. Errors, such as having no selected row, are ignored.
            If Frm_Main.Dynamic_Print_Layouts = "1" Then
                Frm_Print_Gold_Purchase_Dynamic.Entry_Date = DG.Item("Entry_Date", DG.SelectedRows(0).Index).Value.ToString
                Frm_Print_Gold_Purchase_Dynamic.Show()
            Else
                Frm_Print_Gold_Purchase.Entry_Date = DG.Item("Entry_Date", DG.SelectedRows(0).Index).Value.ToString
                Frm_Print_Gold_Purchase.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click

    End Sub


    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        Try
            Frm_Popup_Enlarge_Image.receiver = "Gold Buy"
            Frm_Popup_Enlarge_Image.Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' An employee-first layout with no image column. It passes filter values as parameters instead
    ''' of concatenating them, though the dates are still joined in as text. It does not update
    ''' Sql_Buy_Gold.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' Columns 0 and 1 are removed in separate Try blocks, so a failure on one does not
            ' skip the other.
            DG.DataSource = Nothing
            DG.Columns.RemoveAt(0)
        Catch
        End Try
        Try
            DG.DataSource = Nothing
            DG.Columns.RemoveAt(1)
        Catch
        End Try

        sql = "  Select  GP.Modified_By as [Employee],GPP.Entry_Date, C.Name,GPP.Stock_Type, GPP.Weight,  GPP.Buying_Price_Grams, 
            GPP.Buying_Price,GPP.Other_Buying_Price,GP.Buying_Price as [Total_Money],GPP.Revenue, GPP.Description,
                gpp.Remarks,GPP.Piece_Weight  ,GPP.Gold_Ounce, Gpp.Fixed_Ounce_Price, Gpp.Gold_Value_Delta
                FROM Clients C, Gold_Purchase_Details GPP ,Gold_Purchase GP
    where 1=1 and GPP.C_ID = C.ID and GP.ID=GPP.GP_ID and GP.Delete_Flag='0' 
            and  GPP.value_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
        and  gpp.delete_flag='0'"

        If CB_Warehouse.Text <> "" Then
            sql = sql & " And GPP.Warehouse=@Warehouse "
        End If

        If CB_Employee.Text <> "" Then
            sql = sql & " and GP.Modified_By =@Employee "
        End If

        If CB_Gold.Checked = True Then
            sql = sql & " and GPP.Other_Buying_Price = 0 "
        End If

        If T_Client.Text <> "" Then
            ' A single @Client parameter serves both tests. The name test adds the % wildcards in
            ' SQL, while the mobile test uses the value as typed.
            sql = sql & " And ( c.Mobile like @Client or C.Name  like '%' + @Client + '%') "
        End If

        If CB_Source.Text <> "" Then
            sql = sql & " And GP.Source=@Source "
        End If

        If T_Remark.Text <> "" Then
            sql = sql & " And gpp.Remarks like '%' + @Remark + '%' "
        End If

        sql = sql & " order by GPP.ID desc"

        cmd = New SqlCommand(sql, con)
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        If CB_Employee.Text <> "" Then
            cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        End If
        If T_Client.Text <> "" Then
            cmd.Parameters.AddWithValue("@Client", T_Client.Text)
        End If
        If CB_Source.Text <> "" Then
            cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
        End If
        If T_Remark.Text <> "" Then
            cmd.Parameters.AddWithValue("@Remark", T_Remark.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Columns(1).Width = 120
        ' Totals are refreshed the same way as in Button1_Click, with the same narrower filters.
        Load_Group()
        Load_Revenue()

    End Sub

    Private Sub B_Print_Gold_Purchase_Click(sender As Object, e As EventArgs) Handles B_Print_Gold_Purchase.Click
        ' Opens the printable report form; no data is passed from here.
        frm_print_buy_gold_diamond_report.Show()
    End Sub
End Class
