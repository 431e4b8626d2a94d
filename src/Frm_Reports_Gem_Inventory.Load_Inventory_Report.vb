' Builds and runs a filtered stone-inventory query from the form's filter controls, shows the rows
' in the DG grid and sums carats, stones, cost and estimated selling value into the total boxes.
' B_Load_INV_Report_Click assembles the SQL text piece by piece, and when the barcode checkbox is
' ticked it first calls Filter_My_Barcodes, which leaves an IN clause in the shared
' MyBarcodeFilter field. Pressing Enter in the catalog barcode box runs the add-barcode handler
' and resets the box.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports SyriLix.Cls_Other_Functions
Partial Public Class Frm_Reports_Gem_Inventory
    Inherits Form

    Public Sub B_Load_INV_Report_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Clear_Fields()
        ' The first selected columns depend on where images live, but either way the grid gets
        ' exactly two image columns before G.ID, so the column positions used later stay the same
        ' in both modes.
        If Frm_Main.Images_Location = "DB" Then
            sql = " select  Image_File_Name, Image_DB, "
        Else
            sql = " select  Image_File_Name, Image_File_Directory,  "
        End If
        sql += "   G.ID,Barcode, Carat, Cut As [Shape], Clarity, Color,FL, c.Category, Description, 
        Stone_Size, Stones_Qty, NoStones_Flag,
            Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,
         Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type,
        Certificate_Number, Cachette_Number,Shape_Directory,
Case Sell_Stone_Per_Piece When '1' Then  Selling_Price_Carat_After_Discount*Stones_Qty Else Selling_Price_Carat_After_Discount*carat End as [Total_Selling],
Case Sell_Stone_Per_Piece When '1' Then  Purchase_Price_Carat_After_Discount*Stones_Qty Else Purchase_Price_Carat_After_Discount*carat End as [Total_Cost],
Logo_Small,S.Name,Sell_Stone_Per_Piece,Stone_Type,TD_Percentage,Table_Percentage,Laser , (Dimension_Length +'x'+ Dimension_Width + 'x'+ Dimension_Depth) as Dimensions
                 From Stones_Inventory G, suppliers S, Setup_Category C ,Display  
                  where S.Id = G.S_ID And  C.ID = G.CT_ID And g.delete_flag='0' "

        If T_S_REF_NUMBER.Text <> "" Then
            sql += " and Barcode='" & Replace(T_S_REF_NUMBER.Text, "'", "''") & "' "
        End If

        If CB_Certificate.Checked Then
            sql += " and Certificate_Flag = '1' "
        End If
        ' The category filter tests the combo text but compares against the CT_ID field, so CT_ID
        ' must already hold the id of the chosen category.
        If CB_S_Category.Text <> "" Then
            sql += " and CT_ID='" & Replace(CT_ID, "'", "''") & "' "
        End If

        If CB_Group.Text <> "" Then
            sql += " and Item_Group= '" & Replace(CB_Group.Text, "'", "''") & "' "
        End If
        If T_Description.Text <> "" Then
            sql += " and Description like '%" & Replace(T_Description.Text, "'", "''") & "%'"
        End If

        If Not CB_ALL_DATES.Checked Then
            ' The end time of 11:59:59 PM makes the upper date inclusive for the whole last day.
            sql += " and G.entry_date between '" + DTP_From.Text + " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM'"
        End If
        If CB_Prices_Secondary_Currency.Checked Then
            sql += " and Secondary_Currency_Flag ='1' "
        End If
        ' Only S_ID is checked here, so a supplier filter applies whenever that field is
        ' non-empty, whatever the controls show.
        If S_ID <> "" Then
            sql += " and S_ID = '" & Replace(S_ID, "'", "''") & "' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and warehouse='" & Replace(CB_Warehouse.Text, "'", "''") & "' "
        End If
        If CB_Collection.Text <> "" Then
            sql += " and Collection='" & Replace(CB_Collection.Text, "'", "''") & "' "
        End If
        If CB_Origin.Text <> "" Then
            sql += " and Origin='" & Replace(CB_Origin.Text, "'", "''") & "' "
        End If
        If CB_Stone_Treatment.Text <> "" Then
            sql += " and Stone_Treatment='" & Replace(CB_Stone_Treatment.Text, "'", "''") & "' "
        End If
        If CB_Clarity.Text <> "" Then
            sql += " and Clarity='" & Replace(CB_Clarity.Text, "'", "''") & "' "
        End If
        If CB_COLOR.Text <> "" Then
            sql += " and Color='" & Replace(CB_COLOR.Text, "'", "''") & "' "
        End If

        If CB_Load_Filetered_Barcodes.Checked Then
            ' Filter_My_Barcodes must run first because it rebuilds MyBarcodeFilter; with an empty
            ' barcode grid the field stays empty and nothing is added.
            Call Filter_My_Barcodes()
            sql += MyBarcodeFilter
        End If
        If CB_CUT.Text <> "" Then
            sql += " and Cut='" & Replace(CB_CUT.Text, "'", "''") & "' "
        End If
        If CB_STONE_NAME.Text <> "" Then
            sql += " and Stone_Type='" & Replace(CB_STONE_NAME.Text, "'", "''") & "' "
        End If
        ' These radio options are exclusive; per-piece stones are tested on Stones_Qty and all
        ' others on Carat.
        If RB_QTY_Greater_Zero.Checked Then
            sql += " and (( Carat > 0 and Sell_Stone_Per_Piece <> '1' ) or ( Stones_Qty > 0 and Sell_Stone_Per_Piece = '1' )  )"
        ElseIf RB_QTY_Less_1.Checked And T_NUM.Text <> "" Then
            sql += " and ( (Carat < '" & Replace(T_NUM.Text, "'", "''") & "' and Sell_Stone_Per_Piece <> '1' ) or (Stones_Qty < '" & Replace(T_NUM.Text, "'", "''") & "' and Sell_Stone_Per_Piece = '1' ) ) "
        ElseIf RB_Carat_Between.Checked Then
            ' Both bounds are required, and the method returns before any query runs if either is
            ' blank.
            If T_Range_Min.Text = "" Or T_Range_Max.Text = "" Then
                Call LocalizedMsgBox("Min and Max Range are Mandatory!")
                Exit Sub
            End If
            sql += " and ( Carat between  '" & Replace(T_Range_Min.Text, "'", "''") & "' and '" & Replace(T_Range_Max.Text, "'", "''") & "' ) "
        End If
        ' The CASE puts cuts whose first five characters are Round ahead of every other cut.
        If CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity asc" Then
            sql += " Order by 
CASE 
    WHEN SUBSTRING(G.Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
  END,G.Cut asc,Carat asc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "Order by Round,Cut,Carat,Color,Clarity desc" Then
            sql += " Order by 
CASE 
    WHEN SUBSTRING(Cut, 1,5 ) = 'Round' THEN 0
    ELSE 1
   END,Cut asc,Carat desc,Color asc,Clarity asc,Certificate_Type asc,Dimension_Length asc"
        ElseIf CB_Order_By.Text = "" Then
            sql += " Order by Cut, Carat asc"
        ElseIf CB_Order_By.FindStringExact(CB_Order_By.Text) >= 0 Then
            sql += " " & CB_Order_By.GetItemText(CB_Order_By.Items(CB_Order_By.FindStringExact(CB_Order_By.Text)))
        Else
            sql += " Order by Cut, Carat asc"
        End If
        ' The final SQL text is kept in Print_Sql.
        Print_Sql = sql
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360

        Dim dt As New DataTable
        ' The Finally closes the connection even if the query or Fill throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        If Frm_Main.Images_Location = "DB" Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        ' Columns 0 to 2 are the image name, image data or directory, and the stone id.
        DG.Columns(2).Visible = False
        DG.Columns(1).Visible = False

        DG.Columns(0).Visible = False
        DG.Columns("Category").Visible = False
        DG.Columns("Stone_Size").Visible = False
        DG.Columns("Stones_Qty").Visible = False
        DG.Columns("NoStones_Flag").Visible = False
        DG.Columns("Shades").Visible = False

        ' Each total box starts at "0" and serves as a running sum: String += Double in VB parses
        ' the text as a number and adds, so "0" then 1.5 then 2 gives 3.5.
        T_Total_Stones_Cost_Price.Text = "0"
        T_Total_Carats.Text = "0"
        T_Total_Stones.Text = "0"
        T_Total_Estimate_Selling.Text = "0"
        Dim Stones_Dir As String = ConfigurationManager.AppSettings.Get("Stones_Directory")
        Dim Full_Dir As String
        Dim Skipped_Rows As Boolean = False
            ' A row whose values fail conversion is skipped, and the user is told once the loop ends.
            For i As Integer = 0 To DG.Rows.Count - 1
                ' Index 4 is Carat, 20 the discounted purchase price per carat and 23 the
                ' discounted selling price per carat, by their order in the select list.
                Try
                If Frm_Main.Images_Location = "Local" Then
                    Full_Dir = Stones_Dir & DG(2, i).Value.ToString
                End If
                If DG(4, i).Value.ToString <> "" Then
                    If DG("Sell_Stone_Per_Piece", i).Value.ToString.Trim <> "1" Then
                        T_Total_Carats.Text += CDbl(DG(4, i).Value.ToString)
                    Else
                        ' For a per-piece row with Carat 0.5 and Stones_Qty 4, 2 carats are added.
                        T_Total_Carats.Text += CDbl(DG(4, i).Value.ToString) * CDbl(DG("Stones_Qty", i).Value.ToString)
                    End If
                End If

                ' A bad quantity is caught here alone, so it leaves the stone count short but the
                ' row still reaches the cost and selling sums.
                Try
                    If DG("Stones_Qty", i).Value.ToString <> "" Then
                        T_Total_Stones.Text += CDbl(DG("Stones_Qty", i).Value.ToString)
                    End If
                Catch
                End Try


                If DG(20, i).Value.ToString <> "" And DG(4, i).Value.ToString <> "" Then
                    If DG("Sell_Stone_Per_Piece", i).Value.ToString.Trim <> "1" Then
                        T_Total_Stones_Cost_Price.Text += CDbl(DG(20, i).Value.ToString) * CDbl(DG(4, i).Value.ToString)
                    Else
                        T_Total_Stones_Cost_Price.Text += CDbl(DG(20, i).Value.ToString) * CDbl(DG("Stones_Qty", i).Value.ToString)
                    End If

                End If

                If DG(23, i).Value.ToString <> "" Then
                    If DG("Sell_Stone_Per_Piece", i).Value.ToString.Trim <> "1" Then
                        T_Total_Estimate_Selling.Text += CDbl(DG(23, i).Value.ToString) * CDbl(DG(4, i).Value.ToString)
                    Else
                        T_Total_Estimate_Selling.Text += CDbl(DG(23, i).Value.ToString) * CDbl(DG("Stones_Qty", i).Value.ToString)

                    End If

                End If

                Catch
                    ' A row that fails partway keeps whatever it already added to earlier totals;
                    ' the grid's blank new row is not counted as skipped.
                    If Not DG.Rows(i).IsNewRow Then Skipped_Rows = True
                End Try
            Next
        If Skipped_Rows Then Call LocalizedMsgBox("Some rows could not be added to the totals.")
        ' Only the two money totals go through the Standard named format; the carat and stone
        ' totals stay as summed.
        T_Total_Stones_Cost_Price.Text = Format(T_Total_Stones_Cost_Price.Text, "Standard")
        T_Total_Estimate_Selling.Text = Format(T_Total_Estimate_Selling.Text, "Standard")

    End Sub

    ''' <summary>
    ''' Turns every barcode in DG_Catalog_Barcodes into a quoted list for a SQL IN clause and stores
    ''' it in MyBarcodeFilter, or leaves it empty.
    ''' </summary>
    Public Sub Filter_My_Barcodes()
        MyBarcodeFilter = ""
        Try
            Dim _conn As String = ","
            Dim _char As String = "'"
            Dim _all As String = ""
            For Each row As DataGridViewRow In DG_Catalog_Barcodes.Rows
                ' The grid's blank new row is skipped so it adds no empty barcode.
                If Not row.IsNewRow Then
                    ' Embedded quotes are doubled so each barcode stays one SQL string literal.
                    _all += _char & DG_Catalog_Barcodes("Barcode", row.Index).Value.ToString.Replace("'", "''") & _char & _conn
                End If
            Next
            ' _all looks like 'A','B', at this point; dropping the first character and the last
            ' two leaves A','B, and the wrapper below restores the outer quotes, giving ('A','B').
            ' With no barcodes Substring throws, the Catch swallows it and MyBarcodeFilter keeps
            ' its empty value.
            _all = _all.Substring(1, _all.Length - 3)

            MyBarcodeFilter = " and Barcode in ( '" & _all & "') "
        Catch
        End Try
    End Sub


    Private Sub T_Catalog_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Catalog_Barcode.KeyPress
        ' Enter's key code 13 equals the character code of the Enter key, so this runs when Enter
        ' is pressed.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' The handler is called with Nothing for sender and e, so it must not depend on either
            ' argument.
            Call B_Add_Multiple_Barcode_Click(Nothing, Nothing)
            T_Catalog_Barcode.Clear()
            T_Catalog_Barcode.Focus()
        End If
    End Sub

End Class
