' Shows one finished production order, found by matching the Barcode field against
' Inventory_Ref_Number, along with its metal, stone or other detail rows and a recomputed price
' summary. On load the form builds the connection and copies the gold rates from Frm_Main. It then
' reads the newest matching order into the header boxes and calls Load_PO_Details, which fills the
' detail grid for the checked radio button and stores the order's cost and selling sums in string
' fields. Those fields feed the price formulas in Load_PO_Details, T_P_Margin_Profit_TextChanged
' and Frm_Production_Viewer_Load, and each of these can overwrite T_P_Total_Cost and
' T_P_Selling_Price, so whichever runs last decides what is shown. Clicking a grid cell reveals
' P_Detail_Options, and B_View opens the matching detail form, filled from the selected row with
' its Save button hidden.
Imports System.Data.SqlClient

Public Class Frm_Production_Viewer
    ''' <summary>
    ''' These are shared by every query in the form, and cmd and adp are replaced on each query.
    ''' Only Frm_Production_Viewer_Load gives con its connection string, so every query method
    ''' depends on the form having loaded first.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' The opener must set Barcode before the form loads, because it is the only key the load query
    ''' uses. A Nothing value is sent as an empty string.
    ''' </summary>
    Public Barcode, Bulk_ID, Directory, File_Name, SMS_BODY, C_ID, Mobile, Receiver, S_ID, NOT_NEW, Address, MOF, Save_Flag As String
    Dim Ref_Number, CT_ID, Duplicate_Flag, SMS_Total, Entry_Date As String
    Dim Supplier_Balance_USD_Before, Supplier_Balance_Gold_Before, Supplier_Balance_USD_After, Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before, Supplier_Gold_Before As String
    Dim PD_ID As String
    Dim P_ID, Prefix_Id, Prefix, Next_Ref As String
    Dim SC_ID, TOtal_Platinum As String
    Dim OpenFileDialog1 As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' PO_ID receives the order's id column from the load query, while the detail queries key on
    ''' the text of T_PO_Number instead.
    ''' </summary>
    Public Balance_Before_USD, Balance_After_USD, Balance_Before_Gold, Balance_After_Gold, Inventory_Directory, PO_Directory, PO_ID As String
    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click

    End Sub

    Private Sub Label104_Click(sender As Object, e As EventArgs) Handles Label104.Click

    End Sub

    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click

    End Sub

    ''' <summary>
    ''' Both fixed-price handlers are empty, so ticking or clearing a box recomputes nothing. The
    ''' flags only take effect the next time one of the price formulas runs.
    ''' </summary>
    Private Sub CB_Fixed_Cost_Price_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fixed_Cost_Price.CheckedChanged

    End Sub

    Private Sub CB_Fixed_Selling_Price_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fixed_Selling_Price.CheckedChanged

    End Sub

    ''' <summary>
    ''' Recomputes the summary from the running totals that Load_PO_Details last stored, and it is
    ''' also called directly with Nothing arguments, which it ignores. Each total is a string
    ''' converted with CType, so this relies on Load_PO_Details having already replaced empty sums
    ''' with "0".
    ''' </summary>
    Private Sub T_P_Margin_Profit_TextChanged(sender As Object, e As EventArgs) Handles T_P_Margin_Profit.TextChanged
        If CB_Fixed_Cost_Price.Checked = False Then
            ' Cost is stone cost plus other cost plus gold labor cost plus each metal weight times
            ' its buying rate. For example, stones 500, other 100, labor 200 and Total_Gold 10 at
            ' rate 50, with no silver or platinum, gives 500 + 100 + 200 + 10 × 50 = 1300.
            T_P_Total_Cost.Text = Math.Round(CType(Total_Cost_Stone, Double) + CType(Total_Cost_Other, Double) + CType(Total_Cost_Gold, Double) + CType(Total_Gold, Double) * CType(Gold_Buying_18K_Real, Double) + CType(Total_Silver, Double) * CType(Frm_Main.Silver_925_Buying, Double) + CType(TOtal_Platinum, Double) * CType(Frm_Main.Platinum_Buying, Double), 2)
        End If
        If CB_Fixed_Selling_Price.Checked = False Then
            T_P_Selling_Price.Text = Math.Round(CType(Total_Selling_Stone, Double) + CType(Total_Selling_Other, Double) + CType(Total_Selling_Gold, Double) + CType(Total_Gold, Double) * CType(Gold_Selling_18K, Double) + CType(Total_Silver, Double) * CType(Frm_Main.Silver_925_Selling, Double) + CType(TOtal_Platinum, Double) * CType(Frm_Main.Platinum_Selling, Double), 2)

            ' The margin rule depends on Frm_Main.Conf_Margin_Profit. With a base of 1000 and
            ' margin text 20, "Percentage" gives 1000 + 1000 × 0.01 × 20 = 1200, while
            ' "Multiplier" needs a margin of 1.2 to reach the same 1200. Any other setting, or an
            ' empty margin box, leaves the base price unchanged.
            If T_P_Margin_Profit.Text <> "" Then
                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                    T_P_Selling_Price.Text = Math.Round(CType(T_P_Selling_Price.Text, Double) * CType(T_P_Margin_Profit.Text, Double), 2)
                ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                    T_P_Selling_Price.Text = Math.Round(CType(T_P_Selling_Price.Text, Double) + ((CType(T_P_Selling_Price.Text, Double) * 0.01) * CType(T_P_Margin_Profit.Text, Double)), 2)
                End If
            End If
        End If

        ' Scales the summed Weight_After18K by 750/995 and keeps three decimals, so a weight of 10
        ' gives 7500 / 995 = 7.538.
        T_Total_Gold_995.Text = Math.Round((CType(Total_Gold, Double) * 750 / 995), 3)

        ' Built like the selling price above but without the Total_Gold × gold rate term, and it
        ' is recomputed even when the selling price is fixed. For example, stone 500, other 100
        ' and labor 200 give 800 before margin, whatever the gold weight.
        T_Total_Money.Text = Math.Round(CType(Total_Selling_Stone, Double) + CType(Total_Selling_Other, Double) + CType(Total_Selling_Gold, Double) + CType(Total_Silver, Double) * CType(Frm_Main.Silver_925_Selling, Double) + CType(TOtal_Platinum, Double) * CType(Frm_Main.Platinum_Selling, Double), 2)

        ' Applies the same configured margin rule to T_Total_Money as the one used for
        ' T_P_Selling_Price.
        If T_P_Margin_Profit.Text <> "" Then
            If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                T_Total_Money.Text = Math.Round(CType(T_Total_Money.Text, Double) * CType(T_P_Margin_Profit.Text, Double), 2)
            ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                T_Total_Money.Text = Math.Round(CType(T_Total_Money.Text, Double) + ((CType(T_Total_Money.Text, Double) * 0.01) * CType(T_P_Margin_Profit.Text, Double)), 2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing is the only action here, and nothing shown in the form is written back to the
    ''' database.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads the grid and totals for the same order number, which is how a switch between
    ''' RB_Gold, RB_Stones and RB_Other takes effect.
    ''' </summary>
    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        Load_PO_Details()
    End Sub

    ''' <summary>
    ''' Copies the selected grid row into the detail form matching the checked radio button, and
    ''' shows that form read-only by hiding its Save button. Each grid column index is one past the
    ''' field's position in the Load_PO_Details select list (Type is select column 1 and is read
    ''' here at 2). Reordering either the queries or the grid columns breaks this mapping.
    ''' </summary>
    Private Sub B_View_Click(sender As Object, e As EventArgs) Handles B_View.Click
        ' A RowCount of 1 is treated as an empty grid. Otherwise a row must be selected, because
        ' SelectedRows(0) is read without a check.
        If DG_Product_Details.RowCount = 1 Then
        Else
            If RB_Gold.Checked = True Then
                Frm_Operations_Production_Gold.B_Save.Visible = False
                Frm_Operations_Production_Gold.Type = DG_Product_Details(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.L_Type.Text = "Type: " & DG_Product_Details(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString

                ' The detail form receives the reference number shown in T_PO_Number, not the
                ' PO_ID field.
                Frm_Operations_Production_Gold.PO_ID = T_PO_Number.Text

                Frm_Operations_Production_Gold.CB_Stock_Type.Text = DG_Product_Details(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Weight.Text = DG_Product_Details(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Loss.Text = DG_Product_Details(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Weight_Gold_After.Text = DG_Product_Details(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd.Text = DG_Product_Details(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd_Fixed.Text = DG_Product_Details(11, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd.Text = DG_Product_Details(12, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd_Fixed.Text = DG_Product_Details(13, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.CB_COLOR.Text = DG_Product_Details(14, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.T_Size.Text = DG_Product_Details(15, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Gold.S_ID = DG_Product_Details(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString

                ' Looks up the supplier name for the ID held in grid column 18 and reads the first
                ' cell of DG_Temp without a check. The ID must therefore match a Suppliers row
                ' before the detail form can be shown.
                sql = "Select Name from Suppliers where id = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG_Product_Details(18, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                ' Every query opens con, fills a fresh DataTable and closes con again, then binds
                ' the table to DG_Temp so values are read back by cell index.
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_Temp.DataSource = dt
                Frm_Operations_Production_Gold.T_Supplier_Name.Text = DG_Temp(0, 0).Value.ToString

                ' P_Detail_Options is hidden after each view, so the options come back only on the
                ' next cell click.
                Frm_Operations_Production_Gold.Show()
                P_Detail_Options.Visible = False
            ElseIf RB_Stones.Checked = True Then
                Frm_Operations_Production_Stones.B_Save.Visible = False
                Frm_Operations_Production_Stones.Type = DG_Product_Details(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.L_Type.Text = "Type: " & DG_Product_Details(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.PO_ID = T_PO_Number.Text
                Frm_Operations_Production_Stones.T_Carat.Text = DG_Product_Details(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Cut.Text = DG_Product_Details(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Clarity.Text = DG_Product_Details(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Color.Text = DG_Product_Details(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Stone_Size.Text = DG_Product_Details(8, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Stone_Count.Text = DG_Product_Details(9, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Purchase_Price_Carat.Text = DG_Product_Details(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Purchase_Discount.Text = DG_Product_Details(11, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Total_Cost_Price_CT.Text = DG_Product_Details(14, DG_Product_Details.SelectedRows(0).Index).Value.ToString

                Frm_Operations_Production_Stones.T_Selling_Price_Carat.Text = DG_Product_Details(15, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Selling_Discount.Text = DG_Product_Details(16, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Total_Selling_Price_CT.Text = DG_Product_Details(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString

                ' Stones take the supplier ID from column 29 and use it for both S_ID and the name
                ' lookup.
                Frm_Operations_Production_Stones.S_ID = DG_Product_Details(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                sql = "Select Name from Suppliers where id = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG_Product_Details(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_Temp.DataSource = dt
                Frm_Operations_Production_Stones.T_Supplier_Name.Text = DG_Temp(0, 0).Value.ToString

                ' Only the text "1", after trimming, ticks the certificate box, and any other
                ' value, including an empty cell, clears it.
                If DG_Product_Details(20, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                    Frm_Operations_Production_Stones.CB_Certificate.Checked = True
                Else
                    Frm_Operations_Production_Stones.CB_Certificate.Checked = False
                End If
                Frm_Operations_Production_Stones.CB_Certificate_Type.Text = DG_Product_Details(21, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Certificate_Number.Text = DG_Product_Details(22, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.T_Cachette_Number.Text = DG_Product_Details(23, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                ' This overwrites the CB_Stone_Name value set from column 7 above, so the user
                ' sees column 24.
                Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details(24, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Stones.Show()
                P_Detail_Options.Visible = False
            ElseIf RB_Other.Checked = True Then
                Frm_Operations_Production_Others.B_Save.Visible = False
                Frm_Operations_Production_Others.Type = DG_Product_Details(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Others.L_Type.Text = "Type: " & DG_Product_Details(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Description.Text = DG_Product_Details(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Cost_Charge.Text = DG_Product_Details(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Selling_Charge.Text = DG_Product_Details(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Weight_Before.Text = DG_Product_Details(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Others.T_Weight_After.Text = DG_Product_Details(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString

                ' Other items read the supplier ID from column 10 and use it for both S_ID and the
                ' lookup.
                Frm_Operations_Production_Others.S_ID = DG_Product_Details(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString
                Frm_Operations_Production_Others.PO_ID = T_PO_Number.Text
                sql = "Select Name from Suppliers where id = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", DG_Product_Details(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_Temp.DataSource = dt
                Frm_Operations_Production_Others.T_Supplier.Text = DG_Temp(0, 0).Value.ToString
                Frm_Operations_Production_Others.Show()
                P_Detail_Options.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click on any cell's content only reveals the options panel. B_View then uses whichever row
    ''' is selected when it is pressed.
    ''' </summary>
    Private Sub DG_Product_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Product_Details.CellContentClick
        P_Detail_Options.Visible = True
    End Sub

    Public Property Checked As Boolean

    ''' <summary>
    ''' Loads the order for Barcode and fills the whole form. Everything after the connection setup
    ''' sits in one Try with an empty Catch, so an error at any step silently leaves the later boxes
    ''' as they were.
    ''' </summary>
    Private Sub Frm_Production_Viewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Invoke Language
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection
        ' Uses the first appSettings entry as the connection string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' The gold rates are copied once here and the price formulas use these copies. The silver
        ' and platinum rates, by contrast, are read from Frm_Main at each recompute.
        Gold_Buying_18K_Real = Frm_Main.Gold_Buying_18K_Real
        Gold_Selling_18K = Frm_Main.Gold_Selling_18K
        T_Gold_Ounce.Text = Frm_Main.Gold_Ounce

        Try
            ' Only non-deleted orders with status Finished - Sell or Finished - Stock match,
            ' sorted newest ID first, so row 0 is the latest such order for the barcode. If none
            ' match, reading DG_Temp(0, 0) fails and the Catch skips the rest of the load,
            ' including the detail grid.
            sql = "select p.id,Ref_Number, Notes, 
            Line1,Line2,Line3,Line4,Line5,Line6, 
            Fixed_Cost_Price, Fixed_Selling_Price,
            Overall_Cost,Total_Cost,Profit_Percentage, Total_Selling 
            From Production_Order P Where p.delete_flag ='0'
        and status in ('Finished - Sell','Finished - Stock') and delete_Flag='0' 
        and  Inventory_Ref_Number =@Barcode order by ID DESC"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            PO_ID = DG_Temp(0, 0).Value.ToString
            Ref_Number = DG_Temp(1, 0).Value.ToString
            ' T_PO_Number holds the reference number, and Load_PO_Details passes that text as
            ' @PO_ID to every detail query.
            T_PO_Number.Text = Ref_Number

            T_Notes.Text = DG_Temp(2, 0).Value.ToString
            ' Cols starts at 2 (Notes), and each read uses Cols + 1 before advancing. So Line1 to
            ' Line6 come from columns 3 to 8, the fixed flags from 9 and 10, and the four price
            ' columns from 11 to 14, matching the select list order.
            Dim Cols As Integer = 2
            T_Line1.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            T_Line2.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            T_Line3.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            T_Line4.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            T_Line5.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            T_Line6.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            ' Only the trimmed text "1" marks a price as fixed.
            If DG_Temp(Cols + 1, 0).Value.ToString.Trim = "1" Then
                CB_Fixed_Cost_Price.Checked = True
            Else
                CB_Fixed_Cost_Price.Checked = False
            End If
            Cols = Cols + 1
            If DG_Temp(Cols + 1, 0).Value.ToString.Trim = "1" Then
                CB_Fixed_Selling_Price.Checked = True
            Else
                CB_Fixed_Selling_Price.Checked = False
            End If
            Cols = Cols + 1
            ' This stored overall cost is shown only until Load_PO_Details replaces it with the
            ' live sum.
            T_P_Overall_Cost.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            T_P_Total_Cost.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            ' Changing this text raises T_P_Margin_Profit_TextChanged before Load_PO_Details has
            ' run. The values that call writes are replaced by the recomputations that follow.
            T_P_Margin_Profit.Text = DG_Temp(Cols + 1, 0).Value.ToString
            Cols = Cols + 1
            T_P_Selling_Price.Text = DG_Temp(Cols + 1, 0).Value.ToString
            CB_Fixed_Cost_Price.Visible = True
            CB_Fixed_Selling_Price.Visible = True

            ' Must run after T_PO_Number and the fixed flags are set, because it queries by that
            ' text and its price formulas honor the flags.
            Load_PO_Details()

            ' Runs last, so when the prices are not fixed these are the values the user sees.
            ' Unlike the formulas in Load_PO_Details and the margin handler, this block has no
            ' platinum term, so the two boxes differ from theirs by the platinum value whenever
            ' TOtal_Platinum is nonzero. T_Total_Money and T_Total_Gold_995 keep the values from
            ' the earlier handler call.
            If CB_Fixed_Cost_Price.Checked = False Then
                T_P_Total_Cost.Text = Math.Round(CType(Total_Cost_Stone, Double) + CType(Total_Cost_Other, Double) + CType(Total_Cost_Gold, Double) + CType(Total_Gold, Double) * CType(Gold_Buying_18K_Real, Double) + CType(Total_Silver, Double) * CType(Frm_Main.Silver_925_Buying, Double), 2)
            End If
            If CB_Fixed_Selling_Price.Checked = False Then
                T_P_Selling_Price.Text = Math.Round(CType(Total_Selling_Stone, Double) + CType(Total_Selling_Other, Double) + CType(Total_Selling_Gold, Double) + CType(Total_Gold, Double) * CType(Gold_Selling_18K, Double) + CType(Total_Silver, Double) * CType(Frm_Main.Silver_925_Selling, Double), 2)

                If T_P_Margin_Profit.Text <> "" Then
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        T_P_Selling_Price.Text = Math.Round(CType(T_P_Selling_Price.Text, Double) * CType(T_P_Margin_Profit.Text, Double), 2)
                    ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                        T_P_Selling_Price.Text = Math.Round(CType(T_P_Selling_Price.Text, Double) + ((CType(T_P_Selling_Price.Text, Double) * 0.01) * CType(T_P_Margin_Profit.Text, Double)), 2)
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' These running totals are kept as text, written by Load_PO_Details and read by every price
    ''' formula. Once that method has run, none of them is empty.
    ''' </summary>
    Dim Total_Cost_Gold, Total_Selling_Gold, Total_Cost_Other, Total_Selling_Other As String
    Dim Total_Cost_Stone, Total_Selling_Stone, Total_Gold, Total_Silver As String
    Dim I_ID, C_ID_BC, SO_ID_BC As String
    ''' <summary>
    ''' Fills DG_Product_Details with the order's rows of the type chosen by the radio buttons. It
    ''' then sums each type group across the whole order regardless of that choice, stores the sums
    ''' in the running-total fields and recomputes the summary boxes. With no radio button checked,
    ''' the grid keeps its previous data but the totals are still refreshed.
    ''' </summary>
    Public Sub Load_PO_Details()

        If RB_Gold.Checked = True Then
            ' Metal rows are those with one of the five Gold/Silver/Platinum type names. The join
            ' to Suppliers drops any row whose S_ID matches no supplier.
            sql = "Select PD.ID,PD.Type,PD.Stock_Type, PD.Weight,PD.Loss,PD.Weight_After,Weight_After18K,Weight_After_Silver,Weight_After_Platinum,Labor_Cost_Gram,Labor_Cost_Fixed,Labor_Selling_Gram,Labor_Selling_Fixed,Color,Size,
                PD.Entry_Date, PD.Modified_By,PD.Import_Flag,S.Name,PD.Show_Prod_Sheet  From Production_Details PD,Suppliers S where PO_ID=@PO_ID and PD.S_ID=S.ID
                and PD.delete_Flag ='0' and ( PD.type= 'Gold/Silver/Platinum' or PD.type= 'Gold/Silver' or PD.Type='Gold' or PD.Type='Silver' or PD.Type='Platinum')
             
            order by PD.ID Asc "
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
            sql = "Select PD.ID,Type, Carat,Cut,Clarity,Color, Stone_Type,Stone_Size,Stones_Qty, Purchase_Price_Carat,Discount_Cost,Purchase_Price_Carat_After_Discount,Stone_Cost_Price,
            Total_Cost_Price, Selling_Price_Carat,Discount_Selling,Selling_Price_Carat_After_Discount,
            Stone_Selling_Price,Total_Selling_Price, Certificate_Flag,Certificate_Type,Certificate_Number,Cachette_Number_new,Stone_Name , 
            PD.Entry_Date, PD.Modified_By,Import_Flag,Cachette_Number as [Import Cachette],S.Name,Show_Prod_Sheet  From Production_Details PD, Suppliers S where PD.S_ID=S.ID and PO_ID=@PO_ID and PD.delete_Flag ='0' 
                    and PD.type in ('Black Diamond','Colored Stone','White Diamond') order by PD.ID Asc "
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
            ' Other items are every type outside the metal and stone lists. The sum query below
            ' uses the same exclusion list, so a new type name must be added to both places to be
            ' grouped consistently.
            sql = "Select PD.ID,Type,Description, Cost_Price,Selling_Price,Weight_Before,Weight_After, PD.Entry_Date, PD.Modified_By,S.Name,PD.Show_Prod_Sheet  From Production_Details PD, Suppliers S where S.ID=PD.S_ID and
                PO_ID=@PO_ID 
        and PD.delete_Flag ='0' and PD.type Not in ('Gold', 'Silver','Platinum','Gold/Silver/Platinum','Gold/Silver','Black Diamond','Colored Stone','White Diamond') order by PD.ID Asc "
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
            ' Hides the grid's second column, and the empty Catch ignores the error when the grid
            ' has fewer than two columns.
            DG_Product_Details.Columns(1).Visible = False
        Catch
        End Try


        ' SUM without GROUP BY returns one row even when nothing matches, holding NULLs that
        ' ToString turns into "". The empty-string checks further down map those to "0".
        sql = "Select sum(Cost_Price),sum(Selling_Price)  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type not in ('Gold','Platinum','Silver','Gold/Silver/Platinum','Gold/Silver','Black Diamond','Colored Stone','White Diamond') "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        ' A RowCount of 1 is taken to mean no data row, and in that case both totals become "0".
        If DG_Temp.RowCount = 1 Then
            Total_Cost_Other = "0"

            Total_Selling_Other = "0"
        Else
            Total_Cost_Other = DG_Temp(0, 0).Value.ToString
            Total_Selling_Other = DG_Temp(1, 0).Value.ToString
        End If

        sql = "Select sum(Total_Cost_Price),sum(Total_Selling_Price)  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond')  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt11 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt11)
        con.Close()
        DG_Temp.DataSource = dt11
        If DG_Temp.RowCount = 1 Then
            Total_Cost_Stone = "0"
            Total_Selling_Stone = "0"
        Else
            Total_Cost_Stone = DG_Temp(0, 0).Value.ToString
            Total_Selling_Stone = DG_Temp(1, 0).Value.ToString
        End If

        ' Labor per row is grams × rate plus the fixed charge, so 3 g at 10 plus 5 fixed gives 35.
        ' A NULL in any of those columns makes that row's value NULL, and SUM skips it.
        sql = "Select sum(Weight_After18K),Sum(Weight_After_Silver), 
        Sum(Labor_Cost_Gram*Weight+Labor_Cost_Fixed),
        Sum(Labor_Selling_Gram*Weight+Labor_Selling_Fixed) ,
        Sum(Weight_After_Platinum)  From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and ( type= 'Gold/Silver/Platinum'  or type= 'Gold/Silver' or Type='Gold'  or Type='Platinum' or Type='Silver') "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt12 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt12)
        con.Close()
        DG_Temp.DataSource = dt12
        If DG_Temp.RowCount = 1 Then
            Total_Gold = "0"
            Total_Silver = "0"
            Total_Cost_Gold = "0"
            Total_Selling_Gold = "0"
            TOtal_Platinum = "0"
        Else
            Total_Gold = DG_Temp(0, 0).Value.ToString
            Total_Silver = DG_Temp(1, 0).Value.ToString
            Total_Cost_Gold = DG_Temp(2, 0).Value.ToString
            Total_Selling_Gold = DG_Temp(3, 0).Value.ToString
            TOtal_Platinum = DG_Temp(4, 0).Value.ToString
        End If

        ' The display boxes get the raw sums before the empty-to-"0" step, so an empty group shows
        ' as a blank box rather than 0.
        T_P_Equivalent_Gold_18K.Text = Total_Gold
        T_P_Equivalent_Silver_952.Text = Total_Silver
        T_P_Equivalent_Platinum.Text = TOtal_Platinum
        T_P_Total_Diamond_Stones.Text = Total_Selling_Stone
        T_P_Total_Other_Cost.Text = Total_Selling_Other
        T_P_Total_Labor_Selling.Text = Total_Selling_Gold

        ' This step is needed because CType("", Double) throws, which would stop the summary
        ' formulas below.
        If Total_Cost_Stone = "" Then
            Total_Cost_Stone = "0"
        End If
        If Total_Cost_Gold = "" Then
            Total_Cost_Gold = "0"
        End If
        If Total_Cost_Other = "" Then
            Total_Cost_Other = "0"
        End If
        If Total_Selling_Stone = "" Then
            Total_Selling_Stone = "0"
        End If
        If Total_Selling_Gold = "" Then
            Total_Selling_Gold = "0"
        End If
        If Total_Selling_Other = "" Then
            Total_Selling_Other = "0"
        End If
        If Total_Gold = "" Then
            Total_Gold = "0"
        End If
        If Total_Silver = "" Then
            Total_Silver = "0"
        End If
        If TOtal_Platinum = "" Then
            TOtal_Platinum = "0"
        End If
        ' The overall figures are the plain stone, other and labor sums, with no metal value
        ' added.
        T_P_Overall_Cost.Text = Math.Round(CType(Total_Cost_Stone, Double) + CType(Total_Cost_Other, Double) + CType(Total_Cost_Gold, Double), 2)
        T_P_Overall_Selling.Text = Math.Round(CType(Total_Selling_Stone, Double) + CType(Total_Selling_Other, Double) + CType(Total_Selling_Gold, Double), 2)

        If CB_Fixed_Cost_Price.Checked = False Then
            T_P_Total_Cost.Text = Math.Round(CType(Total_Cost_Stone, Double) + CType(Total_Cost_Other, Double) + CType(Total_Cost_Gold, Double) + CType(Total_Gold, Double) * CType(Gold_Buying_18K_Real, Double) + CType(Total_Silver, Double) * CType(Frm_Main.Silver_925_Buying, Double) + CType(TOtal_Platinum, Double) * CType(Frm_Main.Platinum_Buying, Double), 2)
        End If

        If CB_Fixed_Selling_Price.Checked = False Then
            T_P_Selling_Price.Text = Math.Round(CType(Total_Selling_Stone, Double) + CType(Total_Selling_Other, Double) + CType(Total_Selling_Gold, Double) + CType(Total_Gold, Double) * CType(Gold_Selling_18K, Double) + CType(Total_Silver, Double) * CType(Frm_Main.Silver_925_Selling, Double) + CType(TOtal_Platinum, Double) * CType(Frm_Main.Platinum_Selling, Double), 2)

            If T_P_Margin_Profit.Text <> "" Then
                ' This branch always applies the percentage rule, whatever Conf_Margin_Profit
                ' says. The handler call at the end then recomputes with the configured rule, and
                ' its result is what remains.
                T_P_Selling_Price.Text = Math.Round(CType(T_P_Selling_Price.Text, Double) + ((CType(T_P_Selling_Price.Text, Double) * 0.01) * CType(T_P_Margin_Profit.Text, Double)), 2)
            End If
        End If

        Try
            ' A SUM over no stone rows yields NULL, whose text "" cannot convert to the Integer
            ' Total_Stones, so the Catch stores 0 instead.
            sql = "Select Sum(Stones_Qty) From Production_Details where PO_ID=@PO_ID and delete_Flag ='0' and type in ('Black Diamond','Colored Stone','White Diamond')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt121 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt121)
            con.Close()
            Total_Stones = dt121.Rows(0).ItemArray.GetValue(0).ToString
        Catch
            Total_Stones = "0"
        End Try

        ' Reapplies cost, selling, margin, T_Total_Gold_995 and T_Total_Money from the fresh
        ' totals. Because it runs last in this method, its margin rule overrides the
        ' percentage-only result above.
        T_P_Margin_Profit_TextChanged(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Holds the order's stone count, which only Load_PO_Details sets.
    ''' </summary>
    Public Total_Stones As Integer
    Dim Message_Body, Balance_Before, Balance_After, create_Product As String
    Dim Existing_Ref As String

    ''' <summary>
    ''' Copies of the Frm_Main gold rates, taken in Frm_Production_Viewer_Load and Nothing until
    ''' then.
    ''' </summary>
    Dim Gold_Buying_18K_Real As String
    Dim Gold_Selling_18K As String

    Dim Production_Default_Supplier_Name As String
    Dim Production_Default_S_ID As String


End Class
