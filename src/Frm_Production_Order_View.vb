' Shows one saved production order for viewing: the Load handler reads the order header and its
' client, then lists the order's detail lines of the kind picked by the Gold, Stones or Other
' radio buttons and recomputes the cost totals. Load_PO_Main must run before Load_PO_Details,
' because the detail queries filter on the reference number it writes into T_PO_Number, and the
' total-cost step reads the fixed-cost checkbox it sets. Every query shares one SqlConnection and
' the sql, cmd and adp fields, opening and closing the connection around each fill. Viewing a
' detail line copies grid cells into one of three operation forms with their save buttons hidden.
Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' The Load handler reads the order keyed on PO_ID, which nothing in this class assigns, so a
''' caller has to set it before showing the form.
''' </summary>
Public Class Frm_Production_Order_View
    Dim sql As String
    Dim Email As String
    ''' <summary>
    ''' One connection serves every query here; it is created in Load, and each query opens it just
    ''' before Fill and closes it right after, so it stays closed between calls.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Bulk_ID As String
    Public Directory As String
    Public File_Name As String
    Public SMS_BODY As String
    Public C_ID As String
    Public Mobile As String
    Public Receiver As String
    Public S_ID As String
    Public NOT_NEW As String
    Public Address As String
    Public MOF As String
    Public Save_Flag As String
    Dim CT_ID As String
    Dim Duplicate_Flag As String
    Dim SMS_Total As String
    Dim Entry_Date As String
    Dim Supplier_Balance_USD_Before As String
    Dim Supplier_Balance_Gold_Before As String
    Dim Supplier_Balance_USD_After As String
    Dim Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before As String
    Dim Supplier_Gold_Before As String
    Dim PD_ID As String
    Dim P_ID As String
    Dim Prefix_Id As String
    Dim Prefix As String
    Dim Next_Ref As String
    Dim SC_ID As String
    Private OpenFileDialog1 As New OpenFileDialog()
    Public Balance_Before_USD As String
    Public Balance_After_USD As String
    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String
    Public Inventory_Directory As String
    Public PO_Directory As String
    Public PO_ID As String
    Dim BARCODE As String
    Dim C_ID_BC As String
    Dim SO_ID_BC As String
    Dim I_ID As String
    ''' <summary>
    ''' These totals hold query sums as text; an empty string stands for a NULL sum until
    ''' Load_PO_Details replaces it with "0".
    ''' </summary>
    Dim Total_Cost_Gold As String
    Dim Total_Selling_Gold As String
    Dim Total_Cost_Other As String
    Dim Total_Selling_Other As String
    Dim Total_Cost_Stone As String
    Dim Total_Selling_Stone As String
    Dim Total_Gold As String
    Dim Total_Silver As String
    Dim Message_Body As String
    Dim Balance_Before As String
    Dim Balance_After As String
    Dim create_Product As String
    Dim Existing_Ref As String

    ''' <summary>
    ''' Re-runs only the detail queries and totals, so after the radio choice changes the grid
    ''' refreshes while the header fields keep what Load_PO_Main set.
    ''' </summary>
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        Load_PO_Details()
    End Sub
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' A click on the content of any cell opens the options panel that holds the View action; which
    ''' cell was clicked is not checked.
    ''' </summary>
    Private Sub DG_Product_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Product_Details.CellContentClick
        P_Detail_Options.Visible = True
    End Sub
    Private Sub B_View_Click(sender As Object, e As EventArgs) Handles B_View.Click
        ' The grid counts its blank entry row, so a count of 1 means no detail lines are loaded
        ' and there is nothing to view.
        If DG_Product_Details.RowCount = 1 Then Exit Sub
        ' Grid column indexes run one past the positions in the matching select in
        ' Load_PO_Details: index 2 is Type, the second selected column, and for gold index 19 is
        ' S_ID. Each branch must stay in step with that select's column order.
        If RB_Gold.Checked = True Then
            ' Only the gold form is given Receiver "View"; all three forms get their save button
            ' hidden before they are shown.
            Frm_Operations_Production_Gold.Receiver = "View"
            Frm_Operations_Production_Gold.B_Save.Visible = False
            Frm_Operations_Production_Gold.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.L_Type.Text = "Type: " + DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.PO_ID = T_PO_Number.Text
            Frm_Operations_Production_Gold.CB_Stock_Type.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Weight.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Loss.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' With the one-column offset, index 7 is Weight_After18K, not Weight_After.
            Frm_Operations_Production_Gold.T_Weight_Gold_After.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd.Text = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd_Fixed.Text = DG_Product_Details.Item(11, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd.Text = DG_Product_Details.Item(12, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd_Fixed.Text = DG_Product_Details.Item(13, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.CB_COLOR.Text = DG_Product_Details.Item(14, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Size.Text = DG_Product_Details.Item(15, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.S_ID = DG_Product_Details.Item(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' Show_Prod_Sheet is compared as trimmed text, so only a value that prints as "1"
            ' ticks the box; 0, empty or NULL leave it clear.
            If DG_Product_Details.Item(20, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                Frm_Operations_Production_Gold.CB_Show_Production_Sheet.Checked = True
            Else
                Frm_Operations_Production_Gold.CB_Show_Production_Sheet.Checked = False
            End If
            Frm_Operations_Production_Gold.T_Weight_Before.Text = DG_Product_Details.Item(21, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.CB_Status.Text = DG_Product_Details.Item(22, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Gold.T_Ref_Number.Text = DG_Product_Details.Item(23, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' The supplier name is not in the grid, so it is looked up by the S_ID cell; the
            ' result passes through DG_Temp and cell (0,0) is read, which expects a matching
            ' supplier row.
            sql = "Select Name from Suppliers where id = @S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", DG_Product_Details.Item(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Frm_Operations_Production_Gold.T_Supplier_Name.Text = DG_Temp.Item(0, 0).Value.ToString
            Frm_Operations_Production_Gold.Show()
            P_Detail_Options.Visible = False
        ElseIf RB_Stones.Checked = True Then
            Frm_Operations_Production_Stones.B_Save.Visible = False
            Frm_Operations_Production_Stones.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.L_Type.Text = "Type: " + DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.PO_ID = T_PO_Number.Text
            Frm_Operations_Production_Stones.T_Carat.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.CB_Cut.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.CB_Clarity.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.CB_Color.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' Index 7 is Stone_Type and index 24 is Stone_Name; both are written to CB_Stone_Name,
            ' and the later write near the end of this branch is what the form shows.
            Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Stone_Size.Text = DG_Product_Details.Item(8, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Stone_Count.Text = DG_Product_Details.Item(9, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Purchase_Price_Carat.Text = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Purchase_Discount.Text = DG_Product_Details.Item(11, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' Indexes 12 and 13, the discounted carat price and the per-stone cost, are skipped;
            ' the form gets the carat price, the discount and the line total only.
            Frm_Operations_Production_Stones.T_Total_Cost_Price_CT.Text = DG_Product_Details.Item(14, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Selling_Price_Carat.Text = DG_Product_Details.Item(15, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Selling_Discount.Text = DG_Product_Details.Item(16, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Total_Selling_Price_CT.Text = DG_Product_Details.Item(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' For stones S_ID is at index 29 because it follows the certificate and import columns
            ' in the stones select.
            Frm_Operations_Production_Stones.S_ID = DG_Product_Details.Item(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            sql = "Select Name from Suppliers where id = @S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", DG_Product_Details.Item(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Frm_Operations_Production_Stones.T_Supplier_Name.Text = DG_Temp.Item(0, 0).Value.ToString
            ' Index 20 is Certificate_Flag; a trimmed "1" ticks the certificate box, anything else
            ' clears it.
            If DG_Product_Details.Item(20, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                Frm_Operations_Production_Stones.CB_Certificate.Checked = True
            Else
                Frm_Operations_Production_Stones.CB_Certificate.Checked = False
            End If
            Frm_Operations_Production_Stones.CB_Certificate_Type.Text = DG_Product_Details.Item(21, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Certificate_Number.Text = DG_Product_Details.Item(22, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.T_Cachette_Number.Text = DG_Product_Details.Item(23, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details.Item(24, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Stones.Show()
            P_Detail_Options.Visible = False
        ElseIf RB_Other.Checked = True Then
            ' The Others form takes description, both charges and both weights; in this select
            ' S_ID lands at index 10.
            Frm_Operations_Production_Others.B_Save.Visible = False
            Frm_Operations_Production_Others.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.L_Type.Text = "Type: " + DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.T_Description.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.T_Cost_Charge.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.T_Selling_Charge.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.T_Weight_Before.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.T_Weight_After.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.S_ID = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Production_Others.PO_ID = T_PO_Number.Text
            sql = "Select Name from Suppliers where id = @S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Frm_Operations_Production_Others.T_Supplier.Text = DG_Temp.Item(0, 0).Value.ToString
            Frm_Operations_Production_Others.Show()
            P_Detail_Options.Visible = False
        End If
    End Sub
    Private Sub T_P_Margin_Profit_TextChanged(sender As Object, e As EventArgs) Handles T_P_Margin_Profit.TextChanged
    End Sub
    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        ' The email form is given the client address read in Load_PO_Main, so it reflects the
        ' client as it was when the form loaded.
        If CB_Send_Email.Checked = True Then
            Frm_Print_Production_Order_Email.PO_Number = T_PO_Number.Text
            Frm_Print_Production_Order_Email.Email = Email
            Frm_Print_Production_Order_Email.Show()
        End If
        ' The print prompt defaults to No, so pressing Enter skips printing; the email form above
        ' opens whatever the answer is.
        If Cls_Other_Functions.LocalizedMsgBox("Do you want to print production sheet receipt ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            Frm_Print_Production_Order.PO_Number = T_PO_Number.Text
            Frm_Print_Production_Order.Show()
        End If
    End Sub
    Public Property Checked As Boolean
    Private Sub Frm_Production_Order_View_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key, so changing the order of that section changes the database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Directories and the SMS text are copied from Frm_Main once, at load time.
        PO_Directory = Frm_Main.Production_Order_Directory
        Inventory_Directory = Frm_Main.Monture_Directory
        SMS_BODY = Frm_Main.SMS_Body_Production_Order
        SMS_Total = ""
        CB_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_Flag='0' Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Try
            Dim q As Integer = 0
            ' Cells are read until q reaches Rows.Count - 1, leaving out the grid's blank last
            ' row: for three categories Rows.Count is 4 and q runs 0, 1, 2. With no categories the
            ' first read fails and the empty Catch leaves the list empty.
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, q).Value.ToString)
                q = q + 1
            Loop Until q = DG_Temp.Rows.Count - 1
        Catch
        End Try
        ' Order matters: Load_PO_Main fills T_PO_Number and the fixed-price boxes that
        ' Load_PO_Details then reads.
        Load_PO_Main()
        Load_PO_Details()
        create_Product = "0"
        P_Product.Visible = True
    End Sub
    Sub Load_PO_Main()
        ' Columns below are read by position, not by name, so the order of this select list is
        ' what the reads rely on; Ref_Number appears twice, at positions 2 and 9.
        sql = "Select C_ID,Qty,Ref_Number,Product,Description,Image_File_Name,Image_File_Directory,Status,Notes, " +
            " Ref_Number,Line1,Line2,Line3,Line4,Line5,Line6, " +
            " Fixed_Cost_Price, Fixed_Selling_Price,Overall_Cost,Total_Cost,Profit_Percentage, Total_Selling" +
            " from Production_Order where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", PO_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' The client is looked up by C_ID from column 0; cell (0,0) of DG_Temp2 is read directly,
        ' so an order whose client row is missing throws at this point.
        C_ID = DG_Temp.Item(0, 0).Value.ToString
        ' Row_Count is a column cursor: each read takes column Row_Count + 1 and then advances it,
        ' so T_QTY reads column 1 (Qty) and T_P_Selling_Price ends on column 21 (Total_Selling).
        Dim Row_Count As Integer = 0
        sql = "select name,Email from clients where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp2.DataSource = dt2
        T_Client_Name.Text = DG_Temp2.Item(0, 0).Value.ToString
        Email = DG_Temp2.Item(1, 0).Value.ToString
        T_QTY.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        ' Column 2 is Ref_Number, so the PO number box shows the order's reference, and
        ' Load_PO_Details filters detail lines on that text.
        T_PO_Number.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        CB_Product.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_Description.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        File_Name = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        ' Directory takes Image_File_Directory, column 6, and is passed straight to
        ' Image.FromFile, so it has to hold a full file path; File_Name plays no part in loading
        ' the image.
        Directory = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        CB_Product_Status.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Try
            ' A missing or unreadable image is swallowed by the empty Catch, leaving the gallery
            ' blank instead of stopping the load.
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try
        Row_Count = Row_Count + 1
        T_Notes.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        ' Column 9 is the second Ref_Number, so this box shows the same value as T_PO_Number.
        T_Ref_Number.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_Line1.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_Line2.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_Line3.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_Line4.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_Line5.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_Line6.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        ' Column 16 is Fixed_Cost_Price; a trimmed "1" ticks the box, and that keeps
        ' Load_PO_Details from overwriting T_P_Total_Cost.
        If DG_Temp.Item(Row_Count + 1, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Cost_Price.Checked = True
        Else
            CB_Fixed_Cost_Price.Checked = False
        End If
        Row_Count = Row_Count + 1

        ' Column 17 is Fixed_Selling_Price, read the same way.
        If DG_Temp.Item(Row_Count + 1, 0).Value.ToString.Trim = "1" Then
            CB_Fixed_Selling_Price.Checked = True
        Else
            CB_Fixed_Selling_Price.Checked = False
        End If
        Row_Count = Row_Count + 1
        ' The stored Overall_Cost shown here is always replaced when Load_PO_Details recomputes
        ' it, while the stored Total_Cost survives only when the fixed-cost box is ticked.
        T_P_Overall_Cost.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_P_Total_Cost.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_P_Margin_Profit.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
        Row_Count = Row_Count + 1
        T_P_Selling_Price.Text = DG_Temp.Item(Row_Count + 1, 0).Value.ToString
    End Sub
    Sub Load_PO_Details()
        ' At most one branch runs; with no radio button checked the grid keeps its earlier source,
        ' but the totals below still refresh.
        If RB_Gold.Checked = True Then
            'Gold Silver
            sql = "Select ID,Type,Stock_Type, Weight,Loss,Weight_After,Weight_After18K,
            Weight_After_Silver,Weight_After_Platinum,Labor_Cost_Gram,Labor_Cost_Fixed,Labor_Selling_Gram,Labor_Selling_Fixed,Color,Size,
                Entry_Date, Modified_By,Import_Flag,S_ID,Show_Prod_Sheet,Weight_Before,Status,Ref_Number  From Production_Details where PO_ID=@PO_ID
                and delete_Flag ='0' and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Gold' or Type='Silver' or Type='Platinum')
             
            order by ID Asc "
            ' The gold filter lists five type strings, and the metal totals query further down
            ' repeats the same list, so a new metal type must go into both.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Product_Details.DataSource = dt
        ElseIf RB_Stones.Checked = True Then
            'Stones
            sql = "Select ID,Type, Carat,Cut,Clarity,Color, Stone_Type,Stone_Size,Stones_Qty, Purchase_Price_Carat,Discount_Cost,Purchase_Price_Carat_After_Discount,Stone_Cost_Price,Total_Cost_Price, Selling_Price_Carat,Discount_Selling,Selling_Price_Carat_After_Discount,Stone_Selling_Price,Total_Selling_Price, Certificate_Flag,Certificate_Type,Certificate_Number,Cachette_Number_new,Stone_Name , Entry_Date, Modified_By,Import_Flag,Cachette_Number as [Import Cachette],S_ID  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond') order by ID Asc "
            ' This assignment replaces the select just above before it is used; it appends
            ' Show_Prod_Sheet, weights, Status and Ref_Number after S_ID, which leaves S_ID at
            ' select position 28, the cell B_View reads as index 29.
            sql = "Select ID,Type, Carat,Cut,Clarity,Color, Stone_Type,Stone_Size,Stones_Qty, Purchase_Price_Carat,Discount_Cost,Purchase_Price_Carat_After_Discount,Stone_Cost_Price,Total_Cost_Price, 
            Selling_Price_Carat,Discount_Selling,Selling_Price_Carat_After_Discount,Stone_Selling_Price,Total_Selling_Price, Certificate_Flag,Certificate_Type,Certificate_Number,Cachette_Number_new,Stone_Name , 
            Entry_Date, Modified_By,Import_Flag,Cachette_Number as [Import Cachette],S_ID,Show_Prod_Sheet,Weight_Before,Weight_After,Status,Ref_Number  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond') order by ID Asc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Product_Details.DataSource = dt
        ElseIf RB_Other.Checked = True Then
            'Other
            sql = "Select ID,Type,Description, Cost_Price,Selling_Price,Weight_Before,Weight_After, Entry_Date, Modified_By,S_ID,Show_Prod_Sheet,Status,Ref_Number  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type Not in ('Gold', 'Silver','Platinum','Gold/Silver/Platinum','Gold/Silver','Black Diamond','Colored Stone','White Diamond') order by ID Asc "
            ' Other lines are all types outside the gold and stone lists.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Product_Details.DataSource = dt
        End If
        Try
            ' Hides grid column 1, which under the one-column offset B_View relies on is ID; the
            ' Catch covers a grid with no columns yet.
            DG_Product_Details.Columns(1).Visible = False
        Catch
        End Try
        ' Three sum queries follow, each loaded into DG_Temp. A SUM over no rows still returns one
        ' row of NULLs, which read as empty strings; the RowCount = 1 branches treat a grid
        ' holding only its blank row as no result.
        Dim dtotal As DataTable
        ' The exclusion list names only Gold/Silver among metal types, so the Cost_Price of rows
        ' typed Gold, Silver, Platinum or Gold/Silver/Platinum is summed here too.
        sql = "Select sum(Cost_Price),sum(Selling_Price)  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type not in ('Gold/Silver','Black Diamond','Colored Stone','White Diamond') "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        dtotal = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtotal)
        con.Close()
        DG_Temp.DataSource = dtotal
        If DG_Temp.RowCount = 1 Then
            Total_Cost_Other = "0"
            Total_Selling_Other = "0"
        Else
            Total_Cost_Other = DG_Temp.Item(0, 0).Value.ToString
            Total_Selling_Other = DG_Temp.Item(1, 0).Value.ToString
        End If

        ' Stone lines are summed through Total_Cost_Price and Total_Selling_Price, the same line
        ' totals the stones grid shows.
        sql = "Select sum(Total_Cost_Price),sum(Total_Selling_Price)  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond')  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dStones As DataTable
        dStones = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dStones)
        con.Close()
        DG_Temp.DataSource = dStones
        If DG_Temp.RowCount = 1 Then
            Total_Cost_Stone = "0"
            Total_Selling_Stone = "0"
        Else
            Total_Cost_Stone = DG_Temp.Item(0, 0).Value.ToString
            Total_Selling_Stone = DG_Temp.Item(1, 0).Value.ToString
        End If

        ' Labor per row is Labor_Cost_Gram*Weight + Labor_Cost_Fixed: 5 g at 10 a gram plus 20
        ' fixed gives 70. The rows are the gold types the gold lines query lists.
        sql = "Select sum(Weight_After18K),Sum(Weight_After_Silver), Sum(Labor_Cost_Gram*Weight+Labor_Cost_Fixed),Sum(Labor_Selling_Gram*Weight+Labor_Selling_Fixed)   From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and ( type= 'Gold/Silver/Platinum' or type= 'Gold/Silver' or Type='Gold' or Type='Silver' or Type='Platinum') "

        ' The two weight sums come from Weight_After18K and Weight_After_Silver; they fill the
        ' display boxes and, when cost is not fixed, are priced into the total cost.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dg As DataTable
        dg = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dg)
        con.Close()
        DG_Temp.DataSource = dg
        If DG_Temp.RowCount = 1 Then
            Total_Gold = "0"
            Total_Silver = "0"
            Total_Cost_Gold = "0"
            Total_Selling_Gold = "0"
        Else
            Total_Gold = DG_Temp.Item(0, 0).Value.ToString
            Total_Silver = DG_Temp.Item(1, 0).Value.ToString
            Total_Cost_Gold = DG_Temp.Item(2, 0).Value.ToString
            Total_Selling_Gold = DG_Temp.Item(3, 0).Value.ToString
        End If

        ' These boxes are set before the empty-to-"0" replacements, so a NULL sum shows as an
        ' empty box; the stone and other boxes show selling totals, while the cost lines below use
        ' cost totals.
        T_P_Equivalent_Gold_18K.Text = Total_Gold
        T_P_Equivalent_Silver_952.Text = Total_Silver
        T_P_Total_Diamond_Stones.Text = Total_Selling_Stone
        T_P_Total_Other_Cost.Text = Total_Selling_Other
        ' NULL sums arrive as "", which CDbl cannot convert; these lines turn them into "0" before
        ' the arithmetic.
        If Total_Cost_Stone = "" Then Total_Cost_Stone = "0"
        If Total_Cost_Gold = "" Then Total_Cost_Gold = "0"
        If Total_Cost_Other = "" Then Total_Cost_Other = "0"
        If Total_Selling_Stone = "" Then Total_Selling_Stone = "0"
        If Total_Selling_Gold = "" Then Total_Selling_Gold = "0"
        If Total_Selling_Other = "" Then Total_Selling_Other = "0"
        If Total_Gold = "" Then Total_Gold = "0"
        If Total_Silver = "" Then Total_Silver = "0"
        ' Overall cost is stones plus others plus gold labor cost, rounded to 2 places: 100 + 50 +
        ' 70 gives 220.
        T_P_Overall_Cost.Text = CStr(Math.Round(CDbl(Total_Cost_Stone) + CDbl(Total_Cost_Other) + CDbl(Total_Cost_Gold), 2))
        ' Unless cost is fixed, metal value is added at Frm_Main's rates: with 3 g at a rate of 60
        ' and 10 g of silver at 1, the 220 above becomes 220 + 180 + 10 = 410.
        If CB_Fixed_Cost_Price.Checked = False Then T_P_Total_Cost.Text = CStr(Math.Round(CDbl(Total_Cost_Stone) + CDbl(Total_Cost_Other) + CDbl(Total_Cost_Gold) + CDbl(Total_Gold) * CDbl(Frm_Main.Gold_Buying_18K_Real) + CDbl(Total_Silver) * CDbl(Frm_Main.Silver_925_Buying), 2))
    End Sub
End Class
