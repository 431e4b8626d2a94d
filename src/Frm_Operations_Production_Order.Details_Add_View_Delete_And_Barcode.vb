' Handles the detail actions of the production order form: recalculating 18K gold prices when the
' ounce price changes, opening the gold, stone or other detail form to add or view a line,
' soft-deleting a line, and printing a barcode label. The add and view paths copy values into
' fields of the target form (Receiver, Type, PO_ID, S_ID, supplier name and the detail values)
' before calling Show, so those values are in place when the form appears. For a new line, the
' supplier comes from Check_Service_Supplier_Mapping, which fills the shared Loaded_S_ID and
' Loaded_Supplier_Name, and every caller clears them again after reading them. All database work
' reuses the shared sql, cmd, adp and con fields and opens and closes con around each command.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Diagnostics
Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic.Strings
Imports System.ComponentModel

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the selling and real buying prices each time the ounce text changes and then
    ''' reloads the detail grid so its rows reflect the new prices. An empty box skips the work. Any
    ''' conversion or loading error is dropped by the empty Catch, so non-numeric text keeps the
    ''' previous prices.
    ''' </summary>
    Private Sub T_Gold_Ounce_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Ounce.TextChanged
        Try
            If T_Gold_Ounce.Text <> "" Then
                ' Ounce × 32 × the 18K stock value, divided by 1,000,000, plus the uplift, rounded
                ' to 2 places. For example, with ounce 2000, value 750 and uplift 1.5: 2000 × 32 ×
                ' 750 = 48,000,000, divided by 1,000,000 is 48, and adding 1.5 gives 49.5.
                Gold_Selling_18K = Math.Round((CDbl(T_Gold_Ounce.Text) * 32 * CDbl(Frm_Main.Stock_Type_18K_Value)) / 1000000 + CDbl(Frm_Setup_Exchange_Rates.Uplift), 2)
                ' Same formula as the selling price but without the uplift, so the selling price
                ' minus this value equals the uplift before rounding.
                Gold_Buying_18K_Real = Math.Round((CDbl(T_Gold_Ounce.Text) * 32 * CDbl(Frm_Main.Stock_Type_18K_Value)) / 1000000, 2)
                Load_PO_Details()
            End If
        Catch

        End Try
    End Sub
    Private Sub B_Print_Click(sender As Object, e As EventArgs)
        Frm_Print_Production_Order.Show()
    End Sub
    Private Sub B_Print_Barcode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_Print_Barcode.Click
        Print_Barcode()
    End Sub
    ''' <summary>
    ''' Looks up the supplier mapped to the currently selected detail type, ignoring mappings whose
    ''' Delete_Flag is not '0'. Only the first returned row is used. When nothing matches,
    ''' Loaded_S_ID and Loaded_Supplier_Name keep their current values, so callers reset both to ""
    ''' after each use; otherwise a stale mapping from an earlier call would be applied.
    ''' </summary>
    Public Sub Check_Service_Supplier_Mapping()

        sql = "Select S_ID,S.Name from Setup_Production_Services_Mapping Sp, Suppliers S 
            where Service_Type=@Service_Type and S.ID=Sp.S_ID and Sp.Delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Service_Type", CB_Product_Detail_Type.Text)
        adp = New SqlDataAdapter(cmd)
        Dim Dtbl As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dtbl)
        con.Close()
        If Dtbl.Rows.Count > 0 Then
            ' Column 0 is S_ID and column 1 is the supplier Name, in the order of the SELECT list.
            Loaded_S_ID = Dtbl.Rows(0).ItemArray(0)
            Loaded_Supplier_Name = Dtbl.Rows(0).ItemArray(1)
        End If
    End Sub
    ''' <summary>
    ''' Opens the right entry form for a new detail line in "New" mode. The selected type decides
    ''' the form: Black Diamond, White Diamond and Colored Stone go to the stones form;
    ''' Gold/Silver/Platinum, Gold, Silver and Platinum go to the gold form; any other non-empty
    ''' text goes to the others form.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If CB_Product_Detail_Type.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Option is mandatory")
            Exit Sub
        End If
        ' Each stone type also gets a two-letter abbreviation on the stones form, for example
        ' "White Diamond" gives "WD".
        If CB_Product_Detail_Type.Text = "Black Diamond" Or CB_Product_Detail_Type.Text = "Colored Stone" Or CB_Product_Detail_Type.Text = "White Diamond" Then
            Frm_Operations_Production_Stones.Receiver = "New"
            Frm_Operations_Production_Stones.Type = CB_Product_Detail_Type.Text
            Frm_Operations_Production_Stones.L_Type.Text = "Type: " & CB_Product_Detail_Type.Text
            If CB_Product_Detail_Type.Text = "Black Diamond" Then
                Frm_Operations_Production_Stones.Abbreviation = "BD"
            ElseIf CB_Product_Detail_Type.Text = "White Diamond" Then
                Frm_Operations_Production_Stones.Abbreviation = "WD"
            ElseIf CB_Product_Detail_Type.Text = "Colored Stone" Then
                Frm_Operations_Production_Stones.Abbreviation = "CS"
            End If
            ' The mapped supplier takes priority. When the type has no mapping, the production
            ' default supplier is used.
            Check_Service_Supplier_Mapping()
            If Loaded_S_ID <> "" Then
                Frm_Operations_Production_Stones.S_ID = Loaded_S_ID
                Frm_Operations_Production_Stones.T_Supplier_Name.Text = Loaded_Supplier_Name
            Else
                Frm_Operations_Production_Stones.S_ID = Production_Default_S_ID
                Frm_Operations_Production_Stones.T_Supplier_Name.Text = Production_Default_Supplier_Name
            End If
            ' Cleared so the next call to Check_Service_Supplier_Mapping starts from empty and a
            ' type without a mapping falls back to the default.
            Loaded_S_ID = ""
            Loaded_Supplier_Name = ""
            Frm_Operations_Production_Stones.PO_ID = T_PO_Number.Text
            Frm_Operations_Production_Stones.L_ATTENTION.Visible = False
            Frm_Operations_Production_Stones.Show()

        ElseIf CB_Product_Detail_Type.Text = "Gold/Silver/Platinum" Or CB_Product_Detail_Type.Text = "Gold" Or CB_Product_Detail_Type.Text = "Silver" Or CB_Product_Detail_Type.Text = "Platinum" Then
            Frm_Operations_Production_Gold.Receiver = "New"
            Frm_Operations_Production_Gold.Type = CB_Product_Detail_Type.Text
            Frm_Operations_Production_Gold.L_Type.Text = "Type: " & CB_Product_Detail_Type.Text
            Frm_Operations_Production_Gold.PO_ID = T_PO_Number.Text
            Check_Service_Supplier_Mapping()
            If Loaded_S_ID <> "" Then
                Frm_Operations_Production_Gold.S_ID = Loaded_S_ID
                Frm_Operations_Production_Gold.T_Supplier_Name.Text = Loaded_Supplier_Name
            Else
                Frm_Operations_Production_Gold.S_ID = Production_Default_S_ID
                Frm_Operations_Production_Gold.T_Supplier_Name.Text = Production_Default_Supplier_Name
            End If
            Loaded_S_ID = ""
            Loaded_Supplier_Name = ""
            ' A new gold line starts with zero labor cost and selling prices rather than whatever
            ' the gold form last held.
            Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd.Text = "0"
            Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd.Text = "0"
            Frm_Operations_Production_Gold.Show()
        Else
            Frm_Operations_Production_Others.Receiver = "New"
            Frm_Operations_Production_Others.Type = CB_Product_Detail_Type.Text
            Frm_Operations_Production_Others.L_Type.Text = "Type: " & CB_Product_Detail_Type.Text
            Frm_Operations_Production_Others.PO_ID = T_PO_Number.Text
            Check_Service_Supplier_Mapping()
            If Loaded_S_ID <> "" Then
                Frm_Operations_Production_Others.S_ID = Loaded_S_ID
                ' The others form shows the supplier in T_Supplier, while the stones and gold
                ' forms use T_Supplier_Name.
                Frm_Operations_Production_Others.T_Supplier.Text = Loaded_Supplier_Name
            Else
                Frm_Operations_Production_Others.S_ID = Production_Default_S_ID
                Frm_Operations_Production_Others.T_Supplier.Text = Production_Default_Supplier_Name
            End If
            Loaded_S_ID = ""
            Loaded_Supplier_Name = ""
            Frm_Operations_Production_Others.Show()
        End If
    End Sub
    ''' <summary>
    ''' After confirmation, replaces this counter's pending label row in Z_Barcode with one built
    ''' from the form's Line1 to Line6, Collection and Description, and then sends it to the printer
    ''' selected by Frm_Main.Barcode_Print_From. The row is written before the print branch, so it
    ''' is stored even when that setting matches none of the three values and nothing prints.
    ''' </summary>
    Public Sub Print_Barcode()
        If Cls_Other_Functions.LocalizedMsgBox("Do you want to print a barcode for the produced Item ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
            ' Removes earlier rows for the same counter first, so one Z_Barcode row exists per
            ' counter once the insert below runs.
            sql = "Delete  Z_Barcode where counter=@Counter"
            cmd = New SqlCommand(sql, con)
            ' If() returns "" when Frm_Main.Counter is Nothing, so the parameter never carries
            ' Nothing. The insert below uses the same fallback so that both commands target the
            ' same counter.
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Without diamond stones, the second label line is replaced by the overall selling
            ' price before saving.
            If T_P_Total_Diamond_Stones.Text = "" Or T_P_Total_Diamond_Stones.Text = "0" Then
                T_Line2.Text = T_P_Overall_Selling.Text
            End If

            sql = "insert into Z_Barcode (Collection,Counter,Type,Description,Line1,Line2,Line3,Line4,Line5,Line6) values (@Collection,@Counter,'Production',@Description,@Line1,@Line2,@Line3,@Line4,@Line5,@Line6)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
            cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
            cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
            cmd.Parameters.AddWithValue("@Line4", T_Line4.Text)
            cmd.Parameters.AddWithValue("@Line5", T_Line5.Text)
            cmd.Parameters.AddWithValue("@Line6", T_Line6.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' "Bartender" shows and then at once hides the status monitor form with Receiver set
            ' to "Production". Show raises the form's load path, and Hide keeps it off screen.
            If Frm_Main.Barcode_Print_From = "Bartender" Then
                PrintJobStatusMonitor.Receiver = "Production"
                PrintJobStatusMonitor.Show()
                PrintJobStatusMonitor.Hide()
            ElseIf Frm_Main.Barcode_Print_From = "External" Then
                Try
                    ' If the external program cannot be started, the exception is shown.
                    Process.Start(Frm_Main.Print_External_Location)
                Catch ex As Exception
                    Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "Print")
                End Try
            ElseIf Frm_Main.Barcode_Print_From = "VELTENIX" Then
                ' The PRN printer receives the six lines, then Line1 again and an empty string as
                ' the last two arguments.
                Cls_Print_PRN_File.Print_PRN(T_Line1.Text, T_Line2.Text, T_Line3.Text, T_Line4.Text, T_Line5.Text, T_Line6.Text, T_Line1.Text, "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the matching detail form read-only ("View" with B_Save hidden) for the selected grid
    ''' row. The checked radio button tells which column layout the grid currently holds, so each
    ''' branch reads different column indices. A row count of 1 is treated as having no data row,
    ''' and nothing opens.
    ''' </summary>
    Private Sub B_View_Click(sender As Object, e As EventArgs) Handles B_View.Click
        If DG_Product_Details.RowCount = 1 Then Exit Sub
        If RB_Gold.Checked Then
            Frm_Operations_Production_Gold.Receiver = "View"
            Frm_Operations_Production_Gold.B_Save.Visible = False
            Frm_Operations_Production_Gold.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.L_Type.Text = "Type: " & DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.PO_ID = T_PO_Number.Text
            Frm_Operations_Production_Gold.CB_Stock_Type.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Weight.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Loss.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Weight_Gold_After.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd.Text = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Labor_Cost_Price_Usd_Fixed.Text = DG_Product_Details.Item(11, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd.Text = DG_Product_Details.Item(12, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Labor_Selling_Price_Usd_Fixed.Text = DG_Product_Details.Item(13, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.CB_COLOR.Text = DG_Product_Details.Item(14, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Size.Text = DG_Product_Details.Item(15, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            ' Column 19 holds the supplier ID in the gold layout. The same value is reused below
            ' to look up the supplier name.
            Frm_Operations_Production_Gold.S_ID = DG_Product_Details.Item(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            ' Flag columns are compared as trimmed text: only "1" ticks the box, and any other
            ' value clears it.
            If DG_Product_Details.Item(20, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                Frm_Operations_Production_Gold.CB_Show_Production_Sheet.Checked = True
            Else
                Frm_Operations_Production_Gold.CB_Show_Production_Sheet.Checked = False
            End If
            Frm_Operations_Production_Gold.T_Weight_Before.Text = DG_Product_Details.Item(21, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            Frm_Operations_Production_Gold.CB_Status.Text = DG_Product_Details.Item(22, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Gold.T_Ref_Number.Text = DG_Product_Details.Item(23, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            'GET SUPPLIER NAME AFTER GETTING S_ID
            sql = "Select Name from Suppliers where id = @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", DG_Product_Details.Item(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Frm_Operations_Production_Gold.T_Supplier_Name.Text = DG_Temp(0, 0).Value.ToString()


            Frm_Operations_Production_Gold.Show()
            P_Detail_Options.Visible = False
        ElseIf RB_Stones.Checked Then
            Frm_Operations_Production_Stones.Receiver = "View"
            Frm_Operations_Production_Stones.B_Save.Visible = False
            Frm_Operations_Production_Stones.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.L_Type.Text = "Type: " & DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.PO_ID = T_PO_Number.Text
            Frm_Operations_Production_Stones.T_Carat.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.CB_Cut.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.CB_Clarity.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.CB_Color.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Stone_Count.Text = DG_Product_Details.Item(9, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Purchase_Price_Carat.Text = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Purchase_Discount.Text = DG_Product_Details.Item(11, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Total_Cost_Price_CT.Text = DG_Product_Details.Item(14, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Selling_Price_Carat.Text = DG_Product_Details.Item(15, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Selling_Discount.Text = DG_Product_Details.Item(16, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Total_Selling_Price_CT.Text = DG_Product_Details.Item(19, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            ' In the stones layout the supplier ID is column 29 and the show-on-sheet flag is
            ' column 30, unlike columns 19 and 20 in the gold layout.
            Frm_Operations_Production_Stones.S_ID = DG_Product_Details.Item(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            If DG_Product_Details.Item(30, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                Frm_Operations_Production_Stones.CB_Show_Production_Sheet.Checked = True
            Else
                Frm_Operations_Production_Stones.CB_Show_Production_Sheet.Checked = False
            End If

            Frm_Operations_Production_Stones.T_Weight_Before.Text = DG_Product_Details.Item(31, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Weight_After.Text = DG_Product_Details.Item(32, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            Frm_Operations_Production_Stones.CB_Status.Text = DG_Product_Details.Item(33, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Ref_Number.Text = DG_Product_Details.Item(34, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            'GET SUPPLIER NAME AFTER GETTING S_ID
            sql = "Select Name from Suppliers where id = @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", DG_Product_Details.Item(29, DG_Product_Details.SelectedRows(0).Index).Value.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Frm_Operations_Production_Stones.T_Supplier_Name.Text = DG_Temp(0, 0).Value.ToString()

            ' In the stones layout, column 20 is the certificate flag, not the show-on-sheet flag.
            If DG_Product_Details.Item(20, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                Frm_Operations_Production_Stones.CB_Certificate.Checked = True
            Else
                Frm_Operations_Production_Stones.CB_Certificate.Checked = False
            End If

            Frm_Operations_Production_Stones.CB_Certificate_Type.Text = DG_Product_Details.Item(21, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Certificate_Number.Text = DG_Product_Details.Item(22, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.T_Cachette_Number.Text = DG_Product_Details.Item(23, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            ' Column 24 overwrites the stone name set earlier from column 7, so the form shows the
            ' column 24 value.
            Frm_Operations_Production_Stones.CB_Stone_Name.Text = DG_Product_Details.Item(24, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Stones.Show()
            P_Detail_Options.Visible = False
        ElseIf RB_Other.Checked Then
            Frm_Operations_Production_Others.Receiver = "View"
            Frm_Operations_Production_Others.B_Save.Visible = False
            Frm_Operations_Production_Others.Type = DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Others.L_Type.Text = "Type: " & DG_Product_Details.Item(2, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            Frm_Operations_Production_Others.T_Description.Text = DG_Product_Details.Item(3, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Others.T_Cost_Charge.Text = DG_Product_Details.Item(4, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Others.T_Selling_Charge.Text = DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            Frm_Operations_Production_Others.T_Weight_Before.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString()
            Frm_Operations_Production_Others.T_Weight_After.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            ' The others layout keeps the supplier ID in column 10 and the show-on-sheet flag in
            ' column 11.
            Frm_Operations_Production_Others.S_ID = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString()

            If DG_Product_Details.Item(11, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                Frm_Operations_Production_Others.CB_Show_Production_Sheet.Checked = True
            Else
                Frm_Operations_Production_Others.CB_Show_Production_Sheet.Checked = False
            End If

            Frm_Operations_Production_Others.CB_Status.Text = DG_Product_Details.Item(12, DG_Product_Details.SelectedRows(0).Index).Value.ToString.Trim
            ' PO_ID is set after the detail fields here. In the other branches it is set near the
            ' start. Either way it is set before Show.
            Frm_Operations_Production_Others.PO_ID = T_PO_Number.Text

            'GET SUPPLIER NAME AFTER GETTING S_ID
            sql = "Select Name from Suppliers where id = @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Frm_Operations_Production_Others.T_Supplier.Text = DG_Temp(0, 0).Value.ToString()


            Frm_Operations_Production_Others.Show()
            P_Detail_Options.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Soft-deletes the selected detail line by setting its Delete_Flag to '1' and stamping the
    ''' current time, then calls Delete_Order one or more times and reloads the grid. The options
    ''' panel is hidden whether or not the user confirms.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If DG_Product_Details.RowCount = 1 Then Exit Sub
        Dim Ans = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete this record ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If Ans = MsgBoxResult.Yes Then
            ' The delete button is hidden once the user confirms, so a second click is not
            ' possible while this runs.
            B_Delete.Visible = False
            sql = "Update Production_Details set Delete_Flag='1', Delete_Date=@Delete_Date where id = @id "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            ' Column 1 of the grid holds the Production_Details id of the row being deleted.
            cmd.Parameters.AddWithValue("@id", DG_Product_Details.Item(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Delete_Order runs once when quantity is "1" or empty, or when multiple-quantity
            ' handling is off. Otherwise it runs once per unit of T_QTY.
            If T_QTY.Text = "1" Or T_QTY.Text = "" Or Frm_Main.Production_Multiple_QTY_Handling <> "1" Then
                Delete_Order()
            Else
                Dim i As Integer = 0
                ' Do…Loop Until checks at the end, so the body always runs at least once. For QTY
                ' 3, i goes 0, 1, 2 and Delete_Order runs three times. For QTY 0 it still runs
                ' once, because i becomes 1 and 1 >= 0 ends the loop.
                Do
                    Delete_Order()
                    i += 1
                Loop Until i >= CInt(T_QTY.Text)
            End If
            Cls_Other_Functions.LocalizedMsgBox("Deleted Successfully")
            ' Reloads the grid so the soft-deleted line no longer appears.
            Load_PO_Details()

        End If
        P_Detail_Options.Visible = False

    End Sub

End Class
