' Lets the user filter inventory by warehouse, price, date, quantity, category, supplier, colour,
' weight and an optional barcode list, shows the matches in grids, and writes them to timestamped
' CSV files, optionally deducting the exported quantities from stock. The Load handler creates the
' shared connection and fills the filter combos. The category and supplier handlers turn chosen
' names into CT_ID and S_ID, which the catalog load adds as filters. The barcode grid is filled by
' hand or from a saved list, and Filter_My_Barcodes turns it into parameterised IN clauses. The
' export reads the grids filled by the last catalog load, so a load must come first. All queries
' share one connection and the sql, cmd, adp and Sql_Parameters fields, and the connection is
' opened and closed around each single statement.
Imports System.Data.SqlClient
Imports System.IO
Public Class Frm_Operations_Inventory_Export_Items

    ''' <summary>
    ''' Holds the statement being built or run. Every method assigns it afresh before use, so it
    ''' carries nothing from one call to the next.
    ''' </summary>
    Dim sql As String
    Dim Migrated_Flag, Migrated_ID As String
    ''' <summary>
    ''' con is created and given its connection string in the Load handler, so every query in this
    ''' form depends on Load having run first.
    ''' </summary>
    Dim con, Con2 As SqlConnection
    ''' <summary>
    ''' cmd and adp are rebuilt before each statement, so nothing left from an earlier call is
    ''' reused.
    ''' </summary>
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' CT_ID and S_ID are set by the category and supplier combo handlers. They become filters only
    ''' when not empty, and in VB a Nothing string also compares equal to "", so an unset ID means
    ''' no filter.
    ''' </summary>
    Public C_ID, CT_ID, SC_ID, S_ID As String
    ''' <summary>
    ''' Writer for the main CSV. The service and stone exports declare a local writer with the same
    ''' name, which hides this field inside those blocks.
    ''' </summary>
    Dim objWriter As StreamWriter

    ''' <summary>
    ''' MyBarcodeFilter receives the SQL fragment built by Filter_My_Barcodes. It stays empty when
    ''' the barcode grid has no Barcode or External values, and callers append it to the WHERE
    ''' clause as it is.
    ''' </summary>
    Dim MyBarcodeFilter, MyBarcodeFilter_Match As String
    Dim Source, From_Value, To_Value As String
    ''' <summary>
    ''' Parameters for the query being built. Each query section clears the list, Filter_My_Barcodes
    ''' appends to it, and then it is copied into the command, in that order.
    ''' </summary>
    Dim Sql_Parameters As New List(Of SqlParameter)

    ''' <summary>
    ''' Resolves the chosen supplier name to S_ID through DG_TEMP. A name with no exact match among
    ''' non-deleted suppliers ends in the Catch, which clears both the box and S_ID. TextChanged
    ''' runs the same lookup, but a partly typed name is kept there with S_ID empty.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt

            ' If several suppliers share the same name, the first returned row decides S_ID.
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Turns the selected category name into CT_ID by reading the first cell of the result through
    ''' DG_TEMP. When no non-deleted category has exactly that name, reading cell (0,0) fails and
    ''' the Catch clears the box and CT_ID, so the catalog load then applies no category filter.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            ' ExecuteNonQuery runs the SELECT once and discards its rows. Fill then runs it again
            ' to fill dt, and it leaves the connection open because it was already open, so the
            ' explicit Close is needed.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt

            CT_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try

    End Sub
    Sub Filter_My_Barcodes()
        Dim Up_comma As String = ","
        Dim Up_String As String = ""
        For Each row As DataGridViewRow In DG_Catalog_Barcodes.Rows
            ' The grid's blank entry row holds no values, so it is skipped before any cell is
            ' read.
            If row.IsNewRow Then Continue For
            If DG_Catalog_Barcodes.Item("Barcode", row.Index).Value.ToString <> "" Then
                ' The row index keeps names unique within one call. B_Load_Catalog_Click clears
                ' Sql_Parameters before each call, so no name appears twice in one command.
                Dim Param_Name As String = "@Filter_Barcode_" & row.Index
                Up_String &= Param_Name & Up_comma
                Sql_Parameters.Add(New SqlParameter(Param_Name, DG_Catalog_Barcodes.Item("Barcode", row.Index).Value.ToString))
            End If
        Next
        ' Drops the trailing comma left by the loop. An empty string is left as it is because it
        ' marks that no barcode was given.
        If Up_String <> "" Then Up_String = Up_String.Substring(0, Up_String.Length - 1)
        ' Reset here so that a call with no values clears any filter left from an earlier call.
        MyBarcodeFilter = ""
        ' Up_String is reused for the External pass, so the barcode list is set aside first.
        Dim Up_String_TEMP As String = Up_String


        Up_String = ""
        For Each row As DataGridViewRow In DG_Catalog_Barcodes.Rows
            If row.IsNewRow Then Continue For
            If DG_Catalog_Barcodes.Item("External", row.Index).Value.ToString <> "" Then
                Dim Param_Name As String = "@Filter_External_" & row.Index
                Up_String &= Param_Name & Up_comma
                Sql_Parameters.Add(New SqlParameter(Param_Name, DG_Catalog_Barcodes.Item("External", row.Index).Value.ToString))
            End If
        Next
        If Up_String <> "" Then Up_String = Up_String.Substring(0, Up_String.Length - 1)
        Dim Down_String_TEMP As String = Up_String

        ' With both lists, an item matching either column is included, since the OR sits inside
        ' one bracket. With one list only that column is tested. With neither, the filter stays
        ' empty and all items pass.
        If Down_String_TEMP <> "" And Up_String_TEMP <> "" Then
            MyBarcodeFilter = " and ( Barcode in ( " & Up_String_TEMP & ") or External_Ref_Number in ( " & Down_String_TEMP & ")  ) "
        ElseIf Down_String_TEMP <> "" Then
            MyBarcodeFilter = " and  External_Ref_Number in ( " & Down_String_TEMP & ")  "
        ElseIf Up_String_TEMP <> "" Then
            MyBarcodeFilter = " and Barcode in ( " & Up_String_TEMP & ")  "
        End If
    End Sub

    ''' <summary>
    ''' Appends the barcodes and external references of the chosen saved list to
    ''' DG_Catalog_Barcodes, newest entry first, without clearing rows already there. Nothing
    ''' happens while CB_List is empty, which is its state right after Load.
    ''' </summary>
    Private Sub B_Import_From_List_Click(sender As Object, e As EventArgs) Handles B_Import_From_List.Click

        If CB_List.Text <> "" Then
            sql = "Select ID,Barcode,External_Ref_Number
        FROM Setup_List_Details Where Delete_Flag='0' and L_ID=@L_ID
            Order by ID Desc "
            cmd = New SqlCommand(sql, con)
            ' SelectedItem is a row of the list table bound in Load, so the list ID is read from
            ' its ID column.
            cmd.Parameters.AddWithValue("@L_ID", CB_List.SelectedItem("ID").ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' A null Barcode or External_Ref_Number gives an empty string when Filter_My_Barcodes
            ' reads it, so that side is skipped for the row.
            Dim TEMP_count As Integer = 0
            Do While TEMP_count < dt.Rows.Count
                Dim row As New DataGridViewRow
                ' Values are placed by position in cells 1 and 2, while Filter_My_Barcodes reads
                ' the columns named Barcode and External. Both must refer to the same columns for
                ' imported rows to filter.
                row.CreateCells(DG_Catalog_Barcodes)
                row.Cells(1).Value = dt.Rows(TEMP_count).Item("Barcode")
                row.Cells(2).Value = dt.Rows(TEMP_count).Item("External_Ref_Number")
                DG_Catalog_Barcodes.Rows.Add(row)
                TEMP_count = TEMP_count + 1
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Writes DG_Main to a CSV named by inventory type and a timestamp to the second. For the
    ''' diamond type it also writes the service and stone grids to their own files, then opens the
    ''' export folder. With the deduct box checked, each main row's Qty is taken from stock right
    ''' after that row is written.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If CB_Deduct_Qty.Checked Then
            ' No is the default button, so pressing Enter at this prompt cancels the whole export.
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to deduct the qty along with the export ?", vbYesNo Or vbCritical Or vbDefaultButton2, "Confirm Deduct !") = vbNo Then Exit Sub
        End If

        Dim Export_Path As String
        Dim Export_Directory As String
        ' The folder path is joined to file names with no separator added, so Export_CSV_Directory
        ' needs its trailing separator for the files to land inside the folder.
        Export_Directory = Frm_Main.Export_CSV_Directory
        Export_Path = Export_Directory
        If Not Directory.Exists(Export_Path) Then
            Directory.CreateDirectory(Export_Path)
        End If

        Dim File_stamp As String
        ' Fourteen digits, from year down to seconds, shared by all files of one export so they
        ' can be matched. Two exports within the same second get the same file names.
        File_stamp = Now.ToString("yyyyMMddHHmmss")

        Dim PathFileName_Main As String = Export_Path & "Main_" & File_stamp & ".csv"
        Dim PathFileName_Other As String = Export_Path & "Other_Details_" & File_stamp & ".csv"
        Dim PathFileName_Stone As String = Export_Path & "Stone_Details_" & File_stamp & ".csv"
        Dim PathFileName_Gold As String = Export_Path & "Gold_" & File_stamp & ".csv"

        Try
            ' Removes any main file with the same stamp, because AppendText below adds to an
            ' existing file rather than replacing it. A failure to delete is ignored.
            File.Delete(PathFileName_Main)
        Catch
        End Try
        Try
            Dim Two_Points = ""
            'start with write inventory:
            If RB_Inventory_Type_Diamond.Checked Then
                ' AppendText creates the file if it is absent, so the Exists check that follows
                ' holds whenever the writer opened.
                objWriter = File.AppendText(PathFileName_Main)
                If File.Exists(PathFileName_Main) Then
                    ' Header names follow the aliases of the diamond query and match grid columns
                    ' 0 to 18 written below. The ID and repeated Remarks columns after index 18
                    ' are not written, but they remain in the grid for Deduct_Stock_Qty.
                    objWriter.Write("Barcode,External_Ref_Number,Category,Description,Qty,Stock_Type,Gold_Weight,Loss,Gold_Weight_After_Loss,Tagged_Weight,Overall_Money_Cost,Final_Cost_Price,Final_Selling_Price,Remarks,Virtual_Cost_Price,Color,Size,Website_Product_ID,Website_Variant_ID")
                    objWriter.Write(Environment.NewLine)

                    Dim Count_for As String = DG_Main.RowCount - 1
                    Dim Excel_Count_for As Integer = 0
                    Do
                        ' Values are written unquoted with a comma after each, and a null cell's
                        ' ToString gives an empty field. A line keeps its column count only while
                        ' no value contains a comma or line break.
                        objWriter.Write(DG_Main.Item(0, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(1, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(2, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(3, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(4, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(5, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(6, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(7, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(8, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(9, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(10, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(11, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(12, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(13, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(14, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(15, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(16, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(17, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(18, Excel_Count_for).Value.ToString)
                        objWriter.Write(Environment.NewLine)

                        '' Deduct the qty of each exported line
                        If CB_Deduct_Qty.Checked Then
                            ' Deduction runs per row inside the write loop. If the export fails
                            ' later, rows already deducted stay deducted, because each call runs
                            ' its own statements on the database.
                            Deduct_Stock_Qty(Excel_Count_for)
                        End If


                        ' The end test comes after the increment and stops at RowCount - 1. For
                        ' example, RowCount 5 writes rows 0 to 3, so the grid's last row is never
                        ' written. The first row is written before any test is made.
                        Excel_Count_for = Excel_Count_for + 1
                    Loop Until Excel_Count_for = DG_Main.RowCount - 1
                End If
            ElseIf RB_Inventory_Type_Gold.Checked Then
                objWriter = File.AppendText(PathFileName_Gold)
                If File.Exists(PathFileName_Gold) Then
                    ' Header for the gold query, matching grid columns 0 to 15. Final_Cost_Price,
                    ' Final_Selling_Price and ID follow in the grid and are read by name in
                    ' Deduct_Stock_Qty, but they are not exported.
                    objWriter.Write("Barcode,External_Ref_Number,Category,Description,Qty,Stock_Type,Gold_Weight,Tagged_Weight,Loss,Labor_Cost_Gram,Labor_Cost_Fixed,Labor_Selling_Gram,Labor_Selling_Fixed,Remarks,Color,Size")
                    objWriter.Write(Environment.NewLine)

                    Dim Count_for As String = DG_Main.RowCount - 1
                    Dim Excel_Count_for As Integer = 0
                    Do
                        objWriter.Write(DG_Main.Item(0, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(1, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(2, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(3, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(4, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(5, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(6, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(7, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(8, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(9, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(10, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(11, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(12, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(13, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(14, Excel_Count_for).Value.ToString & ",")
                        objWriter.Write(DG_Main.Item(15, Excel_Count_for).Value.ToString)
                        objWriter.Write(Environment.NewLine)

                        '' Deduct the qty of each exported line
                        If CB_Deduct_Qty.Checked Then
                            Deduct_Stock_Qty(Excel_Count_for)
                        End If

                        Excel_Count_for = Excel_Count_for + 1
                    Loop Until Excel_Count_for = DG_Main.RowCount - 1
                End If
            End If
            ' Closes the main file before the side files are written. The Finally closes it again,
            ' which a StreamWriter allows.
            objWriter.Close()
        Catch ex As Exception
            ' Any failure in the main export shows its message and leaves the method, so neither
            ' side file nor the success message follows.
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
            Exit Sub
        Finally
            If objWriter IsNot Nothing Then objWriter.Close()
        End Try

        ' Service details are exported only for the diamond type and only when DG_Other has rows.
        If (RB_Inventory_Type_Diamond.Checked And DG_Other.Rows.Count > 0) Then
            Try
                File.Delete(PathFileName_Other)
            Catch
            End Try
            Try
                Dim Two_Points = ""
                ' This local writer hides the objWriter field, so the Finally above does not reach
                ' it. It is closed only by the Close at the end of this Try.
                Dim objWriter As StreamWriter
                objWriter = File.AppendText(PathFileName_Other)

                If File.Exists(PathFileName_Other) Then
                    If RB_Inventory_Type_Diamond.Checked Then
                        objWriter.Write("Barcode,External_Ref_Number,Service_Type,Service_Amount")
                        objWriter.Write(Environment.NewLine)
                        Dim Count_for As String = DG_Other.RowCount - 1
                        Dim Excel_Count_for As Integer = 0
                        Do
                            ' Same row walk as the main export, giving four fields per row from
                            ' the service grid.
                            objWriter.Write(DG_Other.Item(0, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Other.Item(1, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Other.Item(2, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Other.Item(3, Excel_Count_for).Value.ToString)
                            objWriter.Write(Environment.NewLine)
                            Excel_Count_for = Excel_Count_for + 1
                        Loop Until Excel_Count_for = DG_Other.RowCount - 1
                    End If
                End If
                objWriter.Close()
            Catch
            End Try
        End If

        ' The stone file follows the same rules as the service file, with DG_Stones as its source.
        If (RB_Inventory_Type_Diamond.Checked And DG_Stones.Rows.Count > 0) Then
            Try
                File.Delete(PathFileName_Stone)
            Catch
            End Try
            Try
                Dim Two_Points = ""
                Dim objWriter As StreamWriter
                objWriter = File.AppendText(PathFileName_Stone)

                If File.Exists(PathFileName_Stone) Then
                    If RB_Inventory_Type_Diamond.Checked Then
                        ' The header lines up with the fifteen columns of the stone query.
                        ' Purchase_Carat and Selling_Carat go out under the names Cost_Per_Carat
                        ' and Selling_Per_Carat.
                        objWriter.Write("Barcode,External_Ref_Number,Carat,Cut,Clarity,Color,Stones,Stone_Type,Cost_Per_Carat,Total_Cost,Selling_Per_Carat,Total_Selling,Sell_Stone_Per_Piece,Certificate_Number,Dimensions")
                        objWriter.Write(Environment.NewLine)
                        Dim Count_for As String = DG_Other.RowCount - 1
                        Dim Excel_Count_for As Integer = 0
                        Do
                            objWriter.Write(DG_Stones.Item(0, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(1, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(2, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(3, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(4, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(5, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(6, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(7, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(8, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(9, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(10, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(11, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(12, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(13, Excel_Count_for).Value.ToString & ",")
                            objWriter.Write(DG_Stones.Item(14, Excel_Count_for).Value.ToString)
                            objWriter.Write(Environment.NewLine)
                            Excel_Count_for = Excel_Count_for + 1
                        Loop Until Excel_Count_for = DG_Stones.RowCount - 1
                    End If
                End If
                objWriter.Close()
            Catch
            End Try
        End If

        ' Errors in the service and stone blocks above are caught without a message, so this message appears
        ' whatever happened there.
        Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
        ' Process.Start on a folder path opens that folder in the Windows shell.
        Process.Start(Frm_Main.Export_CSV_Directory)

    End Sub


    ''' <summary>
    ''' Blocks the single quote, character code 39, in the barcode box. On Enter it adds the typed
    ''' barcode and external reference as one grid row, clears both boxes and returns focus here for
    ''' the next entry.
    ''' </summary>
    Private Sub T_Catalog_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Catalog_Barcode.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter arrives as a carriage return, whose character code equals the value of Keys.Enter,
        ' so a character code is compared with a key code here.
        If Asc(e.KeyChar) = Keys.Enter Then
            BP_Add_Multiple_Barcode_Click(Nothing, Nothing)
            T_Catalog_Barcode.Clear()
            T_Catalog_External.Clear()
            T_Catalog_Barcode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same as the barcode box handler, except that focus returns to the external reference box
    ''' after adding.
    ''' </summary>
    Private Sub T_Catalog_External_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Catalog_External.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            BP_Add_Multiple_Barcode_Click(Nothing, Nothing)
            T_Catalog_Barcode.Clear()
            T_Catalog_External.Clear()
            T_Catalog_External.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Adds a row even when both boxes are empty. Filter_My_Barcodes skips empty cells, so such a
    ''' row adds no parameter.
    ''' </summary>
    Private Sub BP_Add_Multiple_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Barcode.Click
        Dim row As New DataGridViewRow
        row.CreateCells(DG_Catalog_Barcodes)
        row.Cells(1).Value = T_Catalog_Barcode.Text
        row.Cells(2).Value = T_Catalog_External.Text
        DG_Catalog_Barcodes.Rows.Add(row)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Applies language and layout, creates the shared connection, then fills the category,
    ''' collection, colour and supplier lists, the warehouse list, and the bound price-range and
    ''' saved-list combos. Each list query runs in turn through the same con, sql, cmd and adp
    ''' fields.
    ''' </summary>
    Private Sub Frm_Operations_Inventory_Export_Items_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken by position as the first appSettings entry of the
        ' application config, not by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Migrated_Flag = Frm_Main.Migrated.Trim
        Migrated_ID = Frm_Main.Migration_Inventory_ID

        ''' Load Categories
        CB_S_Category.Items.Clear()
        ' Only non-deleted categories are listed, in name order, matching the delete_flag check of
        ' the category lookup handlers.
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Category As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Category)
        con.Close()
        ' DG_TEMP is only a staging grid here. Each list is copied from it cell by cell, and the
        ' next query rebinds it.
        DG_TEMP.DataSource = DT_Category

        Try
            Dim count_for As Integer = 0
            Do
                ' The loop stops when the index reaches Rows.Count - 1, so the grid's last row is
                ' not added. A read that fails, as with an empty result, ends the loop through the
                ' empty Catch and keeps the items already added.
                CB_S_Category.Items.Add(DG_TEMP.Item(0, count_for).Value.ToString)
                count_for = count_for + 1
            Loop Until count_for = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        ''Collection
        CB_Collection.Items.Clear()
        ' Collections and colours are listed without a delete_flag condition, unlike categories
        ' and suppliers.
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Collection As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Collection)
        con.Close()
        DG_TEMP.DataSource = DT_Collection

        Try
            Dim count_for As Integer = 0
            Do
                CB_Collection.Items.Add(DG_TEMP.Item(0, count_for).Value.ToString)
                count_for = count_for + 1
            Loop Until count_for = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_COLOR.Items.Clear()
        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_color As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_color)
        con.Close()
        DG_TEMP.DataSource = DT_color

        Try
            Dim count_for As Integer = 0
            Do
                CB_COLOR.Items.Add(DG_TEMP.Item(0, count_for).Value.ToString)
                count_for = count_for + 1
            Loop Until count_for = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Supplier As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Supplier)
        con.Close()
        DG_TEMP.DataSource = DT_Supplier

        Try
            Dim count_for As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, count_for).Value.ToString)
                count_for = count_for + 1
            Loop Until count_for = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' If Warehouse not used ;
        If Frm_Main.Inventory_Warehouses = "1" Then
            ' Whether shown or hidden, the box holds the default warehouse, and the catalog load
            ' filters by its text whenever that text is not empty.
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        CB_Warehouse.Items.Clear()
        ' The combo is bound to the user's warehouse table and shows its Warehouse column.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        ' Set again after binding, because assigning DataSource selects the first bound row and
        ' replaces the text set earlier.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        '' Price Range Combo Fill
        CB_PRICE_RANGE.Items.Clear()
        ' Price-range rows keep From_Value and To_Value, which the catalog load reads from
        ' SelectedItem as its BETWEEN bounds.
        sql = "Select Range,ID ,From_Value,To_Value FROM  Setup_Price_Range "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        CB_PRICE_RANGE.DataSource = dt
        CB_PRICE_RANGE.DisplayMember = dt.Columns("Range").ToString
        CB_PRICE_RANGE.ValueMember = dt.Columns("ID").ToString
        ' No range is selected at start, so Text is empty and no price-range filter applies until
        ' the user picks one.
        CB_PRICE_RANGE.SelectedIndex = -1

        CB_List.DataSource = Nothing
        sql = "Select ID,List_Name 
        FROM Setup_List_Main Where Delete_Flag='0'  
            Order by List_Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_lists As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_lists)
        con.Close()
        CB_List.DataSource = Dt_lists
        CB_List.DisplayMember = Dt_lists.Columns("List_Name").ToString
        CB_List.ValueMember = Dt_lists.Columns("ID").ToString
        CB_List.SelectedIndex = -1
    End Sub


    ''' <summary>
    ''' Builds parameterised queries from the filter controls. For the diamond type, three queries
    ''' with the same filters fill DG_Main with items, DG_Other with their services and DG_Stones
    ''' with their stones. For the gold type, one query fills DG_Main. A filter is added only when
    ''' its control has a value, so empty controls widen the result.
    ''' </summary>
    Private Sub B_Load_Catalog_Click(sender As Object, e As EventArgs) Handles B_Load_Catalog.Click

        If RB_Inventory_Type_Diamond.Checked Then

            ' Covers items of types Diamond PO and Gold PO. Gold_Weight_After_Loss adds the loss
            ' percentage to the weight: weight 10 with loss 5 gives 10 + 10 × 0.01 × 5 = 10.5.
            ' Columns are aliased to the export header names, and ID is selected for
            ' Deduct_Stock_Qty.
            sql = " Select Barcode, External_Ref_Number, Category, Description,Qty,G_Stock_Type as [Stock_Type],G_Weight_Gold as [Gold_Weight], 
                G_Loss as [Loss],G_Weight_Gold+G_Weight_Gold*0.01*G_Loss as [Gold_Weight_After_Loss],  G_Tagged_Weight_Gold as [Tagged_Weight],
                         T_Overall_Cost as [Overall_Money_Cost] ,T_Total_Cost as [Final_Cost_Price], T_Total_Selling as [Final_Selling_Price],Remarks,
           Virtual_Cost_Price,	G_Color as Color,	G_Size as Size,	Shopify_Product_Id as Website_Product_ID,	Shopify_Variant_Id as Website_Variant_ID,ID,Remarks
            From Inventory  Where delete_flag='0'  and  Inventory_Type in ('Diamond PO','Gold PO')
                            "
            ' Cleared here and before each later query so that parameters of one query never reach
            ' the next command.
            Sql_Parameters.Clear()

            If CB_Warehouse.Text <> "" Then
                sql &= " And warehouse=@Warehouse"
                Sql_Parameters.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
            End If

            ' The price filter needs both bounds. CDbl rewrites each box as a number, and a value
            ' that is not numeric stops the rewrite in the Catch and keeps the typed text. The
            ' filter is applied to T_Total_Selling only when CB_Labor_Selling is checked.
            If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                Try
                    T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                    T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                Catch
                End Try
                If CB_Labor_Selling.Checked = True Then
                    sql &= " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                    Sql_Parameters.Add(New SqlParameter("@Price_Min", T_PRICE_MIN.Text))
                    Sql_Parameters.Add(New SqlParameter("@Price_Max", T_PRICE_MAX.Text))
                End If
            End If
            If T_Description.Text <> "" Then
                sql &= " And description like @Description"
                ' A contains match: "ring" becomes "%ring%".
                Sql_Parameters.Add(New SqlParameter("@Description", "%" & T_Description.Text & "%"))
            End If

            If CB_Collection.Text <> "" Then
                sql &= " And Collection=@Collection "
                Sql_Parameters.Add(New SqlParameter("@Collection", CB_Collection.Text))
            End If

            If CT_ID <> "" Then
                sql &= " and CT_ID=@CT_ID"
                Sql_Parameters.Add(New SqlParameter("@CT_ID", CT_ID))
            End If
            If T_S_REF_NUMBER.Text <> "" Then
                sql &= " And Barcode=@Ref_Number"
                Sql_Parameters.Add(New SqlParameter("@Ref_Number", T_S_REF_NUMBER.Text))
            End If

            ' The bounds come from the selected price-range row, not from the text. If the min/max
            ' filter is also set, both BETWEEN conditions must hold.
            If CB_PRICE_RANGE.Text <> "" Then
                sql &= " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                Sql_Parameters.Add(New SqlParameter("@Range_From", CB_PRICE_RANGE.SelectedItem("From_Value").ToString))
                Sql_Parameters.Add(New SqlParameter("@Range_To", CB_PRICE_RANGE.SelectedItem("To_Value").ToString))
            End If
            ' Unless all dates are allowed, start-of-day and end-of-day times are appended to the
            ' pickers' text, so both end days are covered in full. This relies on the pickers
            ' showing a date-only format the server can parse.
            If CB_ALL_DATES.Checked = False Then
                sql &= " and entry_date between @From_Date and @To_Date "
                Sql_Parameters.Add(New SqlParameter("@From_Date", DTP_From.Text & " 00:00:00 AM"))
                Sql_Parameters.Add(New SqlParameter("@To_Date", DTP_TO.Text & " 11:59:59 PM"))
            End If
            ' Quantity options are greater than zero, or at most the number in T_NUM. With neither
            ' selected, no quantity filter is added.
            If RB_QTY_Greater_Zero.Checked = True Then
                sql = sql & " and qty > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                sql = sql & " and qty <= @Qty "
                Sql_Parameters.Add(New SqlParameter("@Qty", T_NUM.Text))
            End If
            If CB_COLOR.Text <> "" Then
                sql &= " And G_Color=@Color "
                Sql_Parameters.Add(New SqlParameter("@Color", CB_COLOR.Text))
            End If
            ' The diamond weight filter tests the sum of G_Weight_Gold and G_Weight_Gold2, while
            ' the gold branch tests G_Weight_Gold alone.
            If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                sql &= " AND   (G_Weight_Gold+G_Weight_Gold2)   BETWEEN @Weight_Min and @Weight_Max "
                Sql_Parameters.Add(New SqlParameter("@Weight_Min", T_WEIGHT_MIN.Text))
                Sql_Parameters.Add(New SqlParameter("@Weight_Max", T_WEIGHT_MAX.Text))
            End If

            If S_ID <> "" Then
                sql &= " and S_ID =@S_ID "
                Sql_Parameters.Add(New SqlParameter("@S_ID", S_ID))
            End If

            ' The barcode fragment is joined to the other filters with AND, so listed items must
            ' also pass every other filter that is set.
            If CB_Load_Filetered_Barcodes.Checked Then
                Call Filter_My_Barcodes()
                sql &= MyBarcodeFilter
            End If

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddRange(Sql_Parameters.ToArray())
            adp = New SqlDataAdapter(cmd)
            ' The timeout is set on the command the adapter already holds, so it applies to Fill,
            ' allowing up to 360 seconds.
            cmd.CommandTimeout = 360
            Dim dt1 As New DataTable

            con.Open()
            ' Finally closes the connection even if the query fails, and the error still
            ' propagates.
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
            Finally
                con.Close()
            End Try
            ' Binding a new table replaces the previous result, and the grid columns take the
            ' aliases used as export headers.
            DG_Main.DataSource = dt1


            sql = " Select I.Barcode, I.External_Ref_Number,Service_Type,
                Total_Cost as [Service_Amount] From Inventory_Service_Details ISD, Inventory I where I.Inv_St_MID=ISD.Inv_ST_MID 
           and I.delete_flag ='0' and isd.Delete_Flag='0' and  Inventory_Type in ('Diamond PO','Gold PO')
                            "
            Sql_Parameters.Clear()
            If CB_Warehouse.Text <> "" Then
                sql &= " And warehouse =@Warehouse"
                Sql_Parameters.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
            End If

            If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                Try
                    T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                    T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                Catch
                End Try
                If CB_Labor_Selling.Checked = True Then
                    sql &= " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                    Sql_Parameters.Add(New SqlParameter("@Price_Min", T_PRICE_MIN.Text))
                    Sql_Parameters.Add(New SqlParameter("@Price_Max", T_PRICE_MAX.Text))
                End If
            End If
            If T_Description.Text <> "" Then
                sql &= " And I.description like @Description"
                Sql_Parameters.Add(New SqlParameter("@Description", "%" & T_Description.Text & "%"))
            End If

            If CB_Collection.Text <> "" Then
                sql &= " And Collection=@Collection "
                Sql_Parameters.Add(New SqlParameter("@Collection", CB_Collection.Text))
            End If

            If CT_ID <> "" Then
                sql &= " and CT_ID=@CT_ID"
                Sql_Parameters.Add(New SqlParameter("@CT_ID", CT_ID))
            End If
            If T_S_REF_NUMBER.Text <> "" Then
                sql &= " And I.Barcode=@Ref_Number"
                Sql_Parameters.Add(New SqlParameter("@Ref_Number", T_S_REF_NUMBER.Text))
            End If

            If CB_PRICE_RANGE.Text <> "" Then
                sql &= " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                Sql_Parameters.Add(New SqlParameter("@Range_From", CB_PRICE_RANGE.SelectedItem("From_Value").ToString))
                Sql_Parameters.Add(New SqlParameter("@Range_To", CB_PRICE_RANGE.SelectedItem("To_Value").ToString))
            End If
            If CB_ALL_DATES.Checked = False Then
                sql &= " and I.entry_date between @From_Date and @To_Date "
                Sql_Parameters.Add(New SqlParameter("@From_Date", DTP_From.Text & " 00:00:00 AM"))
                Sql_Parameters.Add(New SqlParameter("@To_Date", DTP_TO.Text & " 11:59:59 PM"))
            End If
            If RB_QTY_Greater_Zero.Checked = True Then
                sql = sql & " and I.qty > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                sql = sql & " and I.qty <= @Qty "
                Sql_Parameters.Add(New SqlParameter("@Qty", T_NUM.Text))
            End If

            If CB_COLOR.Text <> "" Then
                sql &= " And G_Color=@Color "
                Sql_Parameters.Add(New SqlParameter("@Color", CB_COLOR.Text))
            End If
            If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                sql &= " AND   (G_Weight_Gold+G_Weight_Gold2)   BETWEEN @Weight_Min and @Weight_Max "
                Sql_Parameters.Add(New SqlParameter("@Weight_Min", T_WEIGHT_MIN.Text))
                Sql_Parameters.Add(New SqlParameter("@Weight_Max", T_WEIGHT_MAX.Text))
            End If

            If S_ID <> "" Then
                sql &= " and I.S_ID =@S_ID "
                Sql_Parameters.Add(New SqlParameter("@S_ID", S_ID))
            End If


            If CB_Load_Filetered_Barcodes.Checked Then
                Call Filter_My_Barcodes()
                MyBarcodeFilter = Replace(MyBarcodeFilter, "Barcode in", "I.Barcode in")
                sql &= MyBarcodeFilter
            End If

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddRange(Sql_Parameters.ToArray())
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Dim dt4 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            con.Close()
            DG_Other.DataSource = dt4


            ' Stone rows are joined the same way through Inv_St_MID, and their fifteen columns
            ' form the stone file in this order.
            sql = " Select I.Barcode, I.External_Ref_Number, Carat, Cut, Clarity, Color, Stones, Stone_Type, Purchase_Carat, Total_Cost, Selling_Carat,
            Total_Selling, Sell_Stone_Per_Piece, Certificate_Number, Dimensions
            From Inventory_Stone_Details ISTD, Inventory I where I.Inv_St_MID=ISTD.Inv_St_MID and I.delete_flag='0' and ISTD.delete_flag='0' 
            and  Inventory_Type in ('Diamond PO','Gold PO')
            "
            Sql_Parameters.Clear()
            If CB_Warehouse.Text <> "" Then
                sql &= " And warehouse =@Warehouse"
                Sql_Parameters.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
            End If

            If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                Try
                    T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                    T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                Catch
                End Try
                If CB_Labor_Selling.Checked = True Then
                    sql &= " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                    Sql_Parameters.Add(New SqlParameter("@Price_Min", T_PRICE_MIN.Text))
                    Sql_Parameters.Add(New SqlParameter("@Price_Max", T_PRICE_MAX.Text))
                End If
            End If
            If T_Description.Text <> "" Then
                sql &= " And I.description like @Description"
                Sql_Parameters.Add(New SqlParameter("@Description", "%" & T_Description.Text & "%"))
            End If

            If CB_Collection.Text <> "" Then
                sql &= " And Collection=@Collection "
                Sql_Parameters.Add(New SqlParameter("@Collection", CB_Collection.Text))
            End If

            If CT_ID <> "" Then
                sql &= " and CT_ID=@CT_ID"
                Sql_Parameters.Add(New SqlParameter("@CT_ID", CT_ID))
            End If
            If T_S_REF_NUMBER.Text <> "" Then
                sql &= " And I.Barcode=@Ref_Number"
                Sql_Parameters.Add(New SqlParameter("@Ref_Number", T_S_REF_NUMBER.Text))
            End If

            If CB_PRICE_RANGE.Text <> "" Then
                sql &= " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                Sql_Parameters.Add(New SqlParameter("@Range_From", CB_PRICE_RANGE.SelectedItem("From_Value").ToString))
                Sql_Parameters.Add(New SqlParameter("@Range_To", CB_PRICE_RANGE.SelectedItem("To_Value").ToString))
            End If

            If CB_ALL_DATES.Checked = False Then
                sql &= " and I.entry_date between @From_Date and @To_Date "
                Sql_Parameters.Add(New SqlParameter("@From_Date", DTP_From.Text & " 00:00:00 AM"))
                Sql_Parameters.Add(New SqlParameter("@To_Date", DTP_TO.Text & " 11:59:59 PM"))
            End If
            If RB_QTY_Greater_Zero.Checked = True Then
                sql = sql & " and I.qty > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                sql = sql & " and I.qty <= @Qty "
                Sql_Parameters.Add(New SqlParameter("@Qty", T_NUM.Text))
            End If

            If CB_COLOR.Text <> "" Then
                sql &= " And G_Color=@Color "
                Sql_Parameters.Add(New SqlParameter("@Color", CB_COLOR.Text))
            End If
            If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                sql &= " AND   (G_Weight_Gold+G_Weight_Gold2)   BETWEEN @Weight_Min and @Weight_Max "
                Sql_Parameters.Add(New SqlParameter("@Weight_Min", T_WEIGHT_MIN.Text))
                Sql_Parameters.Add(New SqlParameter("@Weight_Max", T_WEIGHT_MAX.Text))
            End If

            If S_ID <> "" Then
                sql &= " and I.S_ID =@S_ID "
                Sql_Parameters.Add(New SqlParameter("@S_ID", S_ID))
            End If

            If CB_Load_Filetered_Barcodes.Checked Then
                Call Filter_My_Barcodes()
                MyBarcodeFilter = Replace(MyBarcodeFilter, "Barcode in", "I.Barcode in")
                sql &= MyBarcodeFilter
            End If

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddRange(Sql_Parameters.ToArray())
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Dim dt5 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt5)
            con.Close()
            DG_Stones.DataSource = dt5


        ElseIf RB_Inventory_Type_Gold.Checked Then

            ' Gold items are those of type Purchase Order. DG_Other and DG_Stones are not touched
            ' in this branch, so they keep rows from any earlier diamond load.
            sql = " Select Barcode, External_Ref_Number, Category, Description,Qty,G_Stock_Type as [Stock_Type],
                    G_Weight_Gold as [Gold_Weight], G_Tagged_Weight_Gold as [Tagged_Weight], G_Loss as [Loss], 
                G_Labor_Cost_Price as [Labor_Cost_Gram],G_Labor_Cost_Fixed  as [Labor_Cost_Fixed], 
            G_Labor_Selling_Price  as [Labor_Selling_Gram], G_Labor_Selling_Fixed as [Labor_Selling_Fixed],            
                Remarks, G_Color as Color, G_Size as Size, T_Total_Cost as [Final_Cost_Price], T_Total_Selling as [Final_Selling_Price], ID
            From Inventory  Where delete_flag='0'  and  Inventory_Type='Purchase Order'
                            "
            Sql_Parameters.Clear()
            If CB_Warehouse.Text <> "" Then
                sql &= " And warehouse=@Warehouse"
                Sql_Parameters.Add(New SqlParameter("@Warehouse", CB_Warehouse.Text))
            End If

            If T_PRICE_MAX.Text <> "" And T_PRICE_MIN.Text <> "" Then
                Try
                    T_PRICE_MIN.Text = CDbl(T_PRICE_MIN.Text)
                    T_PRICE_MAX.Text = CDbl(T_PRICE_MAX.Text)
                Catch
                End Try
                If CB_Labor_Selling.Checked = True Then
                    sql &= " AND T_Total_Selling   BETWEEN @Price_Min and @Price_Max "
                    Sql_Parameters.Add(New SqlParameter("@Price_Min", T_PRICE_MIN.Text))
                    Sql_Parameters.Add(New SqlParameter("@Price_Max", T_PRICE_MAX.Text))
                End If
            End If
            If T_Description.Text <> "" Then
                sql &= " And description like @Description"
                Sql_Parameters.Add(New SqlParameter("@Description", "%" & T_Description.Text & "%"))
            End If

            If CB_Collection.Text <> "" Then
                sql &= " And Collection=@Collection "
                Sql_Parameters.Add(New SqlParameter("@Collection", CB_Collection.Text))
            End If

            If CT_ID <> "" Then
                sql &= " and CT_ID=@CT_ID"
                Sql_Parameters.Add(New SqlParameter("@CT_ID", CT_ID))
            End If
            If T_S_REF_NUMBER.Text <> "" Then
                sql &= " And Barcode=@Ref_Number"
                Sql_Parameters.Add(New SqlParameter("@Ref_Number", T_S_REF_NUMBER.Text))
            End If

            If CB_PRICE_RANGE.Text <> "" Then
                sql &= " And T_Total_Selling BETWEEN @Range_From and @Range_To "
                Sql_Parameters.Add(New SqlParameter("@Range_From", CB_PRICE_RANGE.SelectedItem("From_Value").ToString))
                Sql_Parameters.Add(New SqlParameter("@Range_To", CB_PRICE_RANGE.SelectedItem("To_Value").ToString))
            End If
            If CB_ALL_DATES.Checked = False Then
                sql &= " and entry_date between @From_Date and @To_Date "
                Sql_Parameters.Add(New SqlParameter("@From_Date", DTP_From.Text & " 00:00:00 AM"))
                Sql_Parameters.Add(New SqlParameter("@To_Date", DTP_TO.Text & " 11:59:59 PM"))
            End If
            If RB_QTY_Greater_Zero.Checked = True Then
                sql = sql & " and qty > 0 "
            ElseIf RB_QTY_Less_1.Checked = True Then
                sql = sql & " and qty <= @Qty "
                Sql_Parameters.Add(New SqlParameter("@Qty", T_NUM.Text))
            End If
            If CB_COLOR.Text <> "" Then
                sql &= " And G_Color=@Color "
                Sql_Parameters.Add(New SqlParameter("@Color", CB_COLOR.Text))
            End If
            If T_WEIGHT_MAX.Text <> "" And T_WEIGHT_MIN.Text <> "" Then
                sql &= " AND   G_Weight_Gold   BETWEEN @Weight_Min and @Weight_Max "
                Sql_Parameters.Add(New SqlParameter("@Weight_Min", T_WEIGHT_MIN.Text))
                Sql_Parameters.Add(New SqlParameter("@Weight_Max", T_WEIGHT_MAX.Text))
            End If

            If S_ID <> "" Then
                sql &= " and S_ID =@S_ID "
                Sql_Parameters.Add(New SqlParameter("@S_ID", S_ID))
            End If

            If CB_Load_Filetered_Barcodes.Checked Then
                Call Filter_My_Barcodes()
                sql &= MyBarcodeFilter
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddRange(Sql_Parameters.ToArray())
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Dim dt2 As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
            Finally
                con.Close()
            End Try
            DG_Main.DataSource = dt2

        End If

    End Sub

    ''' <summary>
    ''' Repeats the category lookup on every text change. Text that is not a complete category name
    ''' is cleared at once by the Catch, so a category is set by picking it or entering the whole
    ''' name in one step. Clearing raises this handler once more with empty text, which finds
    ''' nothing and changes nothing further.
    ''' </summary>
    Private Sub CB_S_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_S_Category.TextChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt

            CT_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Subtracts the exported row's Qty from the stored QTY of the same Inventory ID, then records
    ''' the change in inventory_Audit_log. DG_Main must have the columns ID, Qty, Final_Cost_Price,
    ''' Final_Selling_Price, Remarks, Barcode, Description and Gold_Weight, which the diamond and gold
    ''' queries provide.
    ''' </summary>
    Sub Deduct_Stock_Qty(Count As Integer)
        sql = " select   QTY
                            From Inventory 
                         Where Id =@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", DG_Main.Item("ID", Count).Value.ToString)
        adp = New SqlDataAdapter(cmd)
        Dim Dt_select As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt_select)
        con.Close()
        ' The stored quantity is read again rather than taken from the grid, so changes made since
        ' the catalog load are included. An ID with no row leaves Dt_select empty, and Rows(0)
        ' then fails.
        Dim Qty_Inventory = Dt_select.Rows(0).Item("QTY")

        Dim TEMP_new_qty As String
        ' Example: stored QTY 10 and exported Qty 3 give 7, which is written back and logged as
        ' Stock_Qty. The result is not bounded, so exporting more than is stored gives a negative
        ' quantity.
        TEMP_new_qty = CDbl(Qty_Inventory) - CDbl(DG_Main.Item("Qty", Count).Value.ToString)
        sql = " Update Inventory set  QTY=@QTY  Where Id =@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@QTY", TEMP_new_qty)
        cmd.Parameters.AddWithValue("@ID", DG_Main.Item("ID", Count).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The log row records the exported Qty, the new stock level, the source label 'Inventory
        ' Deduct By Export', and zero silver and platinum weights. Warehouse comes from the
        ' warehouse combo.
        sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,Warehouse,
                        Employee,Remarks,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Weight_Silver,
                Weight_Platinum,Stock_Qty) values (  @Cost_Price,
                            @Selling_Price,
                            @Warehouse,@Employee,
                            @Remarks,@Barcode,@Description,
                            @Qty,@Entry_Date,'Inventory Deduct By Export' ,
                            @Weight_Gold,'0','0',
                            @Stock_Qty)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Cost_Price", DG_Main.Item("Final_Cost_Price", Count).Value.ToString)
        cmd.Parameters.AddWithValue("@Selling_Price", DG_Main.Item("Final_Selling_Price", Count).Value.ToString)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        ' The employee name is read from the login form's user box.
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Remarks", DG_Main.Item("Remarks", Count).Value.ToString)
        cmd.Parameters.AddWithValue("@Barcode", DG_Main.Item("Barcode", Count).Value.ToString)
        cmd.Parameters.AddWithValue("@Description", DG_Main.Item("Description", Count).Value.ToString)
        cmd.Parameters.AddWithValue("@Qty", DG_Main.Item("Qty", Count).Value.ToString)
        ' The timestamp is the local time converted to text in the current culture's format.
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Weight_Gold", DG_Main.Item("Gold_Weight", Count).Value.ToString)
        cmd.Parameters.AddWithValue("@Stock_Qty", TEMP_new_qty)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    ''' <summary>
    ''' Checks the row count before reading, so no match goes to the Else instead of the Catch. The
    ''' Catch also closes the connection, because a failure there may come while it is still open.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt

            If dt.Rows.Count > 0 Then
                S_ID = DG_TEMP.Item(0, 0).Value.ToString
            Else
                S_ID = ""
            End If
        Catch
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

End Class
