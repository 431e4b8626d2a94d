' Lists finished special orders in a date range, either for every client or for the one client in
' C_Id, with a picture per order and summed cost totals. The search button fills the main grid and
' the total boxes. Clicking a row loads that order's supplier detail lines into a second grid and
' shows or hides the zoom button. Printing copies the selected row into the
' Z_Special_Order_Invoice table, then opens one of several print forms chosen by which cost groups
' are non-zero. All queries share one connection built on load and opened only around each
' command, and the row handlers read grid cells by fixed column index, so they need a search to
' have filled the grid.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Imports System.Drawing.Image
Public Class Frm_Reports_Special_Orders
    ''' <summary>
    ''' sql, cmd and adp are shared by every handler and rebuilt before each query. con is created
    ''' once in the load handler, so no query can run before the form has loaded.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand

    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Public fields other forms can set. C_Id chooses the search query: empty text lists every
    ''' client's orders, and any other value limits the list to that client's ID.
    ''' </summary>
    Public Receiver As String
    Public C_Id As String

    Private Sub Frm_Reports_Special_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so the order of entries in the config
        ' file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' With date-range access "OFF" the pickers cannot be changed, so searches always use the
        ' range they already show.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' Both queries return the same columns in the same order; only the client filter differs.
        ' Later code reads these columns by grid position, so adding, removing or reordering one
        ' shifts every index used below.
        If C_Id = "" Then
            sql = "select p.ID, Entry_Date, C.Id as [Client_ID],C.Name, Product, Ref_Number, Qty, Description, Status,Account_Balance ,Account_Balance_Gold,Total_USD,Total_USD_Only,Total_Gold,Image, T_G_18K,T_G_24K,T_G_Labor,T_G_Total,T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total,T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2,Total_Cost_USD,Total_Cost_Gold, T_BD_CT,T_BD_Price,T_BD_Stones,T_BD_Setting,T_BD_Total from Special_Order P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Entry_Date between @From_Date and @To_Date and  p.delete_flag='0' and p.status='Finished' order by P.id asc"


        Else
            sql = "select p.ID, Entry_Date, C.Id as [Client_ID],C.Name, Product, Ref_Number, Qty, Description, Status,Account_Balance ,Account_Balance_Gold,Total_USD,Total_USD_Only,Total_Gold,Image, T_G_18K,T_G_24K,T_G_Labor,T_G_Total,T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total,T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2,Total_Cost_USD,Total_Cost_Gold, T_BD_CT,T_BD_Price,T_BD_Stones,T_BD_Setting,T_BD_Total from Special_Order P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.status='Finished' and c.id=@C_Id and p.Entry_Date between @From_Date and @To_Date and  p.delete_flag='0' order by P.id asc"

        End If

        cmd = New SqlCommand(sql, con)
        ' The start and end of day make BETWEEN include both picked days whole. The dates go as
        ' dates, so no date text is parsed by the server.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @C_Id is added only when the second query, the one that contains it, was chosen.
        If C_Id <> "" Then
            cmd.Parameters.AddWithValue("@C_Id", C_Id)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' Runs before the new table is bound, while the grid still holds the previous search's
        ' rows.
        Cls_Grid_Picture_Column.Dispose_Images(DG)
        DG.DataSource = dt
        ' The indices used below place the query's columns from grid column 2 on, after the
        ' picture column at index 1. Column 2 holds the order ID and column 16 the image file
        ' name; both are hidden here but read later.
        DG.Columns(2).Visible = False

        DG.Columns(16).Visible = False
        DG.Columns(0).Width = 120
        DG.Columns(1).Width = 110
        DG.Columns(3).Width = 120
        DG.Columns(5).Width = 120
        DG.Columns(6).Width = 120
        DG.Columns(9).Width = 200
        ' Every total box is reset so that totals from an earlier search never carry over,
        ' including when no orders are found.
        T_T_G_18K.Text = "0"
        T_T_G_24K.Text = "0"
        T_T_G_Labor.Text = "0"
        T_T_G_Total.Text = "0"
        T_T_D_CT.Text = "0"
        T_T_D_Price.Text = "0"
        T_T_D_Stones.Text = "0"
        T_T_D_Setting.Text = "0"
        T_T_D_Total.Text = "0"
        T_T_CS_CT.Text = "0"
        T_T_CS_Price.Text = "0"
        T_T_CS_Stone.Text = "0"
        T_T_CS_Setting.Text = "0"
        T_T_CS_Total.Text = "0"
        T_T_O_Pearl.Text = "0"
        T_T_O_Matrix.Text = "0"
        T_T_O_Other1.Text = "0"
        T_T_O_Other2.Text = "0"
        T_Total_Cost_Gold.Text = "0"
        T_Total_Cost_USD.Text = "0"
        T_T_BD_CT.Text = "0"
        T_T_BD_Price.Text = "0"
        T_T_BD_Stones.Text = "0"
        T_T_BD_Setting.Text = "0"
        T_T_BD_Total.Text = "0"
        T_Total_Gold.Text = "0"
        T_Total_USD.Text = "0"
        T_Total_USD_Only.Text = "0"
        Dim i As Integer = 0
        ' w is the grid index of the Image column. w+1 to w+25 are the 25 cost columns, from
        ' T_G_18K at 17 to T_BD_Total at 41.
        Dim w As Integer = 16
        Dim DirectoryLocation As String = ConfigurationManager.AppSettings.Get("Special_Order_Directory")
        ' The grid keeps a blank new-row at the end, so more than one row means at least one order
        ' was found. The loop stops before that blank row. With no orders, all totals show "0".
        If DG.RowCount > 1 Then
            Do
                ' Each total is kept as display text: the box's text is turned back into a number
                ' with CDbl, the cell's value is added, and the sum is stored as text again. For
                ' example, a box at "2.5" and a cell of 1 give "3.5". Every summed cell must hold
                ' numeric text.
                T_T_G_18K.Text = CDbl(T_T_G_18K.Text) + CDbl(DG(w + 1, i).Value.ToString)
                T_T_G_24K.Text = CDbl(T_T_G_24K.Text) + CDbl(DG(w + 2, i).Value.ToString)
                T_T_G_Labor.Text = CDbl(T_T_G_Labor.Text) + CDbl(DG(w + 3, i).Value.ToString)
                T_T_G_Total.Text = CDbl(T_T_G_Total.Text) + CDbl(DG(w + 4, i).Value.ToString)
                T_T_D_CT.Text = CDbl(T_T_D_CT.Text) + CDbl(DG(w + 5, i).Value.ToString)
                T_T_D_Price.Text = CDbl(T_T_D_Price.Text) + CDbl(DG(w + 6, i).Value.ToString)
                T_T_D_Stones.Text = CDbl(T_T_D_Stones.Text) + CDbl(DG(w + 7, i).Value.ToString)
                T_T_D_Setting.Text = CDbl(T_T_D_Setting.Text) + CDbl(DG(w + 8, i).Value.ToString)
                T_T_D_Total.Text = CDbl(T_T_D_Total.Text) + CDbl(DG(w + 9, i).Value.ToString)
                T_T_CS_CT.Text = CDbl(T_T_CS_CT.Text) + CDbl(DG(w + 10, i).Value.ToString)
                T_T_CS_Price.Text = CDbl(T_T_CS_Price.Text) + CDbl(DG(w + 11, i).Value.ToString)
                T_T_CS_Stone.Text = CDbl(T_T_CS_Stone.Text) + CDbl(DG(w + 12, i).Value.ToString)
                T_T_CS_Setting.Text = CDbl(T_T_CS_Setting.Text) + CDbl(DG(w + 13, i).Value.ToString)
                T_T_CS_Total.Text = CDbl(T_T_CS_Total.Text) + CDbl(DG(w + 14, i).Value.ToString)
                T_T_O_Pearl.Text = CDbl(T_T_O_Pearl.Text) + CDbl(DG(w + 15, i).Value.ToString)
                T_T_O_Matrix.Text = CDbl(T_T_O_Matrix.Text) + CDbl(DG(w + 16, i).Value.ToString)
                T_T_O_Other1.Text = CDbl(T_T_O_Other1.Text) + CDbl(DG(w + 17, i).Value.ToString)
                T_T_O_Other2.Text = CDbl(T_T_O_Other2.Text) + CDbl(DG(w + 18, i).Value.ToString)
                T_Total_Cost_USD.Text = CDbl(T_Total_Cost_USD.Text) + CDbl(DG(w + 19, i).Value.ToString)
                T_Total_Cost_Gold.Text = CDbl(T_Total_Cost_Gold.Text) + CDbl(DG(w + 20, i).Value.ToString)
                T_T_BD_CT.Text = CDbl(T_T_BD_CT.Text) + CDbl(DG(w + 21, i).Value.ToString)
                T_T_BD_Price.Text = CDbl(T_T_BD_Price.Text) + CDbl(DG(w + 22, i).Value.ToString)
                T_T_BD_Stones.Text = CDbl(T_T_BD_Stones.Text) + CDbl(DG(w + 23, i).Value.ToString)
                T_T_BD_Setting.Text = CDbl(T_T_BD_Setting.Text) + CDbl(DG(w + 24, i).Value.ToString)
                T_T_BD_Total.Text = CDbl(T_T_BD_Total.Text) + CDbl(DG(w + 25, i).Value.ToString)

                ' The placeholder picture sits directly in the order directory, and other pictures
                ' sit in a subfolder named after the order ID. DirectoryLocation is joined without
                ' a separator, so the setting has to end with one.
                If DG(16, i).Value.ToString = "Empty.bmp" Then
                    DG.Rows(i).Cells(1).Value = Image.FromFile(DirectoryLocation + "Empty.bmp")
                Else
                    ' A picture that cannot be loaded leaves the cell as it was bound, and the row
                    ' still counts in the totals.
                    Try
                        DG.Rows(i).Cells(1).Value = Image.FromFile(DirectoryLocation + DG(2, i).Value.ToString + "\" + DG(16, i).Value.ToString)
                    Catch
                    End Try
                End If
                DG.Rows(i).Height = 90
                i = i + 1

            Loop Until i = DG.RowCount - 1
            ' Stretch makes each picture fill its 90-pixel-high cell.
            CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

            ' The gold total is the summed 24K gold figure alone.
            T_Total_Gold.Text = (T_T_G_24K.Text)
            If T_Total_Gold.Text = "" Then
                T_Total_Gold.Text = "0"
            End If

            ' The USD total adds the group totals for G, BD, D and CS plus the four O items. The
            ' CT, price, stones and setting columns and the two cost totals are not part of it.
            T_Total_USD.Text = CDbl(T_T_G_Total.Text) + CDbl(T_T_BD_Total.Text) + CDbl(T_T_D_Total.Text) + CDbl(T_T_CS_Total.Text) + CDbl(T_T_O_Matrix.Text) + CDbl(T_T_O_Pearl.Text) + CDbl(T_T_O_Other1.Text) + CDbl(T_T_O_Other2.Text)
            T_Total_USD.Text = Math.Round(CDbl(T_Total_USD.Text), 3)
            If T_Total_USD.Text = "" Then
                T_Total_USD.Text = "0"
            End If

            ' Converts the gold total to USD with the current Frm_Main.Gold_Ounce. For example,
            ' gold 10 with Gold_Ounce 1990 gives 10 * 32 * 2000 / 1000 = 640. That figure is
            ' rounded to three places and added to the USD total to give T_Total_USD_Only.
            Dim x As String = T_Total_Gold.Text * 32 * (Frm_Main.Gold_Ounce + 10) / 1000
            x = Math.Round(CDbl(x), 3)
            T_Total_USD_Only.Text = CDbl(T_Total_USD.Text) + CDbl(x)
            T_Total_USD_Only.Text = Math.Round(CDbl(T_Total_USD_Only.Text), 3)
        End If




    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Rows are read through SelectedRows(0), so a row has to be selected. The grid's last row
        ' is the blank new row, and clicking it loads nothing.
        If DG.SelectedRows(0).Index <> (DG.RowCount - 1) Then
            sql = "Select p.ID, Type,S.Id,S.Name,Type,Start_Date,p.Delete_Flag, G_18K,G_loss,G_24K,G_Labor,G_Total,G_Supp_Usd,G_Supp_Gold, D_Ct,D_Price_CT,D_Price,D_Stones,D_Setting,D_Total,D_Supp_USD,D_Supp_Gold, CS_Ct,CS_Price_CT,CS_Price,CS_Stones,CS_Setting,CS_Total,CS_Supp_USD,CS_Supp_Gold, O_Pearl,O_Matrix,O_Other1,O_Other2,O_Supp_USD,O_Supp_Gold, BD_Ct,BD_Price_CT,BD_Price,BD_Stones,BD_Setting,BD_Total,BD_Supp_USD,BD_Supp_Gold  from Special_Order_Details P, Suppliers S where s.id=p.S_ID and P_ID=@P_ID and p.delete_Flag='0'  order by p.id asc"
            cmd = New SqlCommand(sql, con)
            ' Grid column 2 holds the order ID, which is matched against P_ID of the detail lines.
            cmd.Parameters.AddWithValue("@P_ID", DG(2, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG_Details.DataSource = dt
            ' Hides the detail ID, the supplier ID and the delete flag, which are columns 0, 2 and
            ' 6 of the detail query.
            DG_Details.Columns(0).Visible = False
            DG_Details.Columns(2).Visible = False
            DG_Details.Columns(6).Visible = False
            ' The zoom button is offered only for orders with a picture of their own, not the
            ' placeholder.
            If DG(16, DG.SelectedRows(0).Index).Value.ToString = "Empty.bmp" Then
                BP_Zoom.Visible = False
            Else
                BP_Zoom.Visible = True
            End If
        End If
    End Sub

    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        ' The retail invoice is always built in USD mode, so the inserted row's Total_Gold is
        ' written as '0'.
        If CB_Retail.Checked Then
            RB_USD.Checked = True
        End If
        Print_Invoice()

    End Sub
    Sub Print_Invoice()
        ' The staging table is emptied first so that it holds no more than the one order inserted
        ' below.
        sql = " Truncate table Z_Special_Order_Invoice"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim Cols As Integer() = Nothing
        ' USD mode stores grid column 14 (Total_USD_Only) as Total_USD and a literal '0' as
        ' Total_Gold. USD-and-gold mode stores column 13 (Total_USD) and column 15 (Total_Gold)
        ' instead. Each Cols array lists exactly the @C numbers in its own statement.
        If RB_USD.Checked Then
            sql = "Insert into Z_Special_Order_Invoice (I_Id,Entry_Date,C_ID,Client_Name,Ref_Number,Qty,Description,Balance_USD,Balance_Gold, Total_USD,Total_Gold, T_G_18K,T_G_24K,T_G_Labor,T_G_Total,T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total,T_BD_CT,T_BD_Price,T_BD_Stones,T_BD_Setting,T_BD_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total,T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2) values  (@C2,@C3, @C4,@C5,@C7,@C8,@C9,@C11,@C12, @C14,'0',  @C17,@C18,@C19,@C20,  @C21,@C22,@C23,@C24,@C25,  @C37,@C38,@C39,@C40,@C41,  @C26,@C27,@C28,@C29,@C30,  @C31,@C32,@C33,@C34) "
            Cols = {2, 3, 4, 5, 7, 8, 9, 11, 12, 14, 17, 18, 19, 20, 21, 22, 23, 24, 25, 37, 38, 39, 40, 41, 26, 27, 28, 29, 30, 31, 32, 33, 34}
        ElseIf RB_USD_GOLD.Checked Then
            sql = "Insert into Z_Special_Order_Invoice (I_Id,Entry_Date,C_ID,Client_Name,Ref_Number,Qty,Description,Balance_USD,Balance_Gold, Total_USD,Total_Gold, T_G_18K,T_G_24K,T_G_Labor,T_G_Total,T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total,T_BD_CT,T_BD_Price,T_BD_Stones,T_BD_Setting,T_BD_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total,T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2) values  (@C2,@C3, @C4,@C5,@C7,@C8,@C9,@C11,@C12, @C13,@C15,  @C17,@C18,@C19,@C20,  @C21,@C22,@C23,@C24,@C25,  @C37,@C38,@C39,@C40,@C41,  @C26,@C27,@C28,@C29,@C30,  @C31,@C32,@C33,@C34) "
            Cols = {2, 3, 4, 5, 7, 8, 9, 11, 12, 13, 15, 17, 18, 19, 20, 21, 22, 23, 24, 25, 37, 38, 39, 40, 41, 26, 27, 28, 29, 30, 31, 32, 33, 34}
        End If

        cmd = New SqlCommand(sql, con)
        If Cols IsNot Nothing Then
            For Each Col As Integer In Cols
                ' Each number n in Cols becomes parameter @Cn, holding the text of grid column n
                ' in the selected row, so the array and the placeholders must stay in step.
                cmd.Parameters.AddWithValue("@C" & Col, DG(Col, DG.SelectedRows(0).Index).Value.ToString)
            Next
        End If
        con.Open()
        Try
            ' The row is written and the connection closed before any print form is shown.
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try


        ' The retail form is shown without the cost-group checks below.
        If CB_Retail.Checked Then
            Frm_Print_SO_Retail_Invoice.Show()
            Exit Sub
        End If

        ' Picks a print form by which cost groups of the selected order are non-zero: D (columns
        ' 21, 25, 37 and 41, the CT and totals of D and BD), CS (26 and 30) and the O items (31 to
        ' 34). The order of checks is all three groups, then CS with O, D with O, D with CS, then
        ' each group alone, else the plain form. Each cell's text is compared with 0 as a number,
        ' so "0.00" counts as zero.
        If (DG(21, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(25, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(37, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(41, DG.SelectedRows(0).Index).Value.ToString <> 0) And (DG(26, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(30, DG.SelectedRows(0).Index).Value.ToString <> 0) And (DG(31, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(32, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(33, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(34, DG.SelectedRows(0).Index).Value.ToString <> 0) Then
            Frm_Print_SO_All.Show()


        ElseIf (DG(26, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(30, DG.SelectedRows(0).Index).Value.ToString <> 0) And (DG(34, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(31, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(32, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(33, DG.SelectedRows(0).Index).Value.ToString <> 0) Then
            Frm_Print_SO_M_CS.Show()
        ElseIf (DG(21, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(25, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(37, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(41, DG.SelectedRows(0).Index).Value.ToString <> 0) And (DG(34, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(31, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(32, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(33, DG.SelectedRows(0).Index).Value.ToString <> 0) Then
            Frm_Print_SO_D_M.Show()

        ElseIf (DG(21, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(25, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(37, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(41, DG.SelectedRows(0).Index).Value.ToString <> 0) And (DG(26, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(30, DG.SelectedRows(0).Index).Value.ToString <> 0) Then
            Frm_Print_SO_D_CS.Show()


        ElseIf (DG(21, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(25, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(37, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(41, DG.SelectedRows(0).Index).Value.ToString <> 0) Then
            Frm_Print_SO_D.Show()
        ElseIf (DG(26, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(30, DG.SelectedRows(0).Index).Value.ToString <> 0) Then
            Frm_Print_SO_CS.Show()

        ElseIf ((DG(34, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(31, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(32, DG.SelectedRows(0).Index).Value.ToString <> 0 Or DG(33, DG.SelectedRows(0).Index).Value.ToString <> 0)) Then
            Frm_Print_SO_M.Show()
        Else
            Frm_Print_SO.Show()
        End If
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles Bp_Load_Client.Click
        Frm_LookUp.Receiver = "Report SO"
        Frm_LookUp.Show()

    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()

    End Sub

    Private Sub B_Zoom_Click(sender As Object, e As EventArgs) Handles BP_Zoom.Click
        Dim DirectoryLocation As String = ConfigurationManager.AppSettings.Get("Special_Order_Directory")
        ' Builds the same path as the grid pictures: the directory setting, the order ID folder,
        ' then the file name from column 16.
        Dim x As String = DirectoryLocation & DG(2, DG.SelectedRows(0).Index).Value.ToString & "\" & DG(16, DG.SelectedRows(0).Index).Value.ToString
        If System.IO.File.Exists(x) = True Then
            ' Process.Start with a file path opens the file in the program the system associates
            ' with its type.
            System.Diagnostics.Process.Start(x)
        Else
            Cls_Other_Functions.LocalizedMsgBox("File doesn't exist")
        End If
    End Sub
End Class
