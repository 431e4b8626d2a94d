' Imports the rows of the DG grid as gem stones: each row becomes a Purchase_Order_Details record
' plus either a new Stones_Inventory record or an update to an existing one with the same barcode,
' and a Gems_Audit_Log entry records the change. The save handler walks the grid row by row,
' normalises flags and empty numbers, computes discounted and total prices, looks up the
' category's ID and prefix, and picks a barcode either by numbering on from the highest reference
' or by taking the grid's own barcode. Row values are held in form-level fields (Barcode, Carat,
' Clarity and so on), which Retrieve_Rappaport_Price reads to compare the row's prices with the
' Gems_Rappaport table and log any mismatch. When label printing is chosen, each row is also
' queued in Z_Barcode under the session's Counter, which is emptied first, and the print monitor
' is invoked once after the loop. Every database step opens and closes the shared connection con,
' so the steps run strictly one after another.
Imports System.Data.SqlClient
Imports Seagull.BarTender.Print
Imports FaceSDK


Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves every data row of DG in turn, writing several tables per row, then optionally hands
    ''' the queued labels to the print monitor and closes the form. Per-row values go into form
    ''' fields rather than locals so that Retrieve_Rappaport_Price can read them.
    ''' </summary>
    Private Sub B_Save_Gems_Click(sender As Object, e As EventArgs) Handles B_Save_Gems.Click
        Try
            ' Clears any label rows left under this session's Counter before the loop adds new
            ' ones, so the labels printed at the end are only this import's stones. A null Counter
            ' is sent as an empty string, which clears the rows stored under an empty Counter.
            sql = " delete Z_Barcode Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Counter", SqlDbType.VarChar).Value = If(Frm_Main.Counter, "")
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        End Try
        ' Closes con again in case the delete failed after Open, since every later step calls
        ' con.Open() and needs the connection closed first.
        Try : con.Close() : Catch : End Try
        Dim I As Integer = 0

        ' The checkbox is turned into the text flag "1" or "0", the form used by all the flags
        ' this handler stores.
        If CB_Prices_Secondary_Currency.Checked = True Then
            Secondary_Currency = "1"
        Else
            Secondary_Currency = "0"
        End If

        ' Stops one short of Rows.Count, so the last row of DG is never read; the grid is expected
        ' to end with a row that holds no stone.
        Do While I < DG.Rows.Count - 1
            ' Each named column must exist in DG and each cell must have a Value, because ToString
            ' is called on it directly. Barcode read here is replaced further down unless the
            ' grid's own barcodes are used.
            Barcode = DG.Item("Barcode", I).Value.ToString
            Carat = DG.Item("Carat", I).Value.ToString
            Cut = DG.Item("Cut", I).Value.ToString
            Clarity = DG.Item("Clarity", I).Value.ToString
            Color = DG.Item("Color", I).Value.ToString

            Category = DG.Item("Category", I).Value.ToString
            Description = DG.Item("Description", I).Value.ToString
            Stone_Type = DG.Item("Stone_Type", I).Value.ToString
            Sell_Stone_Per_Piece = DG.Item("Sell_By_Piece", I).Value.ToString
            NoStones_Flag = DG.Item("Stones_Not_Counted", I).Value.ToString
            Stone_Size = DG.Item("Stone_Size", I).Value.ToString
            Stones_Qty = DG.Item("Stones_Qty", I).Value.ToString
            Purchase_Price_Carat = DG.Item("Purchase_Price_Carat", I).Value.ToString
            Discount_Cost = DG.Item("Discount_Cost", I).Value.ToString
            Selling_Price_Carat = DG.Item("Selling_Price_Carat", I).Value.ToString
            Discount_Selling = DG.Item("Discount_Selling", I).Value.ToString
            Certificate_Type = DG.Item("Certificate_Type", I).Value.ToString
            Certificate_Number = DG.Item("Certificate_Number", I).Value.ToString
            Collection = DG.Item("Collection", I).Value.ToString
            Dimension_Length = DG.Item("Dimension_Length", I).Value.ToString
            Dimension_Width = DG.Item("Dimension_Width", I).Value.ToString
            Dimension_Depth = DG.Item("Dimension_Depth", I).Value.ToString

            FL = DG.Item("FL", I).Value.ToString
            Finish_Cut = DG.Item("Finish_Cut", I).Value.ToString
            Finish_Polish = DG.Item("Finish_Polish", I).Value.ToString
            Finish_Symmetry = DG.Item("Finish_Symmetry", I).Value.ToString
            Shades = DG.Item("Shades", I).Value.ToString
            TD_Percentage = DG.Item("TD_Percentage", I).Value.ToString
            Table_Percentage = DG.Item("Table_Percentage", I).Value.ToString
            ' Only Laser is trimmed at read time; the other text values go to the database as they
            ' appear in the grid.
            Laser = DG.Item("Laser", I).Value.ToString.Trim
            ' A stone counts as certified when either the certificate type or the certificate
            ' number is filled in; only certified stones are checked against Rappaport prices.
            If Certificate_Type = "" And Certificate_Number = "" Then
                Certificate_Flag = "0"
            Else
                Certificate_Flag = "1"
            End If
            ' An empty Stones_Not_Counted cell gives NoStones_Flag "1" and any text at all gives
            ' "0", so the stored flag is the reverse of whether the cell is filled.
            If NoStones_Flag = "" Then NoStones_Flag = "1" Else NoStones_Flag = "0"

            ' Any text in Sell_By_Piece marks the stone as sold by the piece ("1"); an empty cell
            ' means sold by the carat ("0"). The total price calculations below branch on this
            ' value.
            If Sell_Stone_Per_Piece = "" Then Sell_Stone_Per_Piece = "0" Else Sell_Stone_Per_Piece = "1"


            ' Empty discounts, quantities and sizes become "0" so that the CDbl calls below do not
            ' fail on an empty string. Carat and the two per-carat prices get no such default and
            ' must be numeric in the grid.
            If Discount_Cost = "" Then
                Discount_Cost = "0"
            End If
            If Discount_Selling = "" Then
                Discount_Selling = "0"
            End If

            If Stones_Qty = "" Then
                Stones_Qty = "0"
            End If
            If Stone_Size = "" Then
                Stone_Size = "0"
            End If

            Dim Purchase_Price_Carat_After_Discount As String
            ' The discount is a percentage: 1000 a carat with Discount_Cost 10 gives 1000 - 1000 *
            ' 0.01 * 10 = 900. The Double result is stored in a String and is converted back with
            ' CDbl where it is used.
            Purchase_Price_Carat_After_Discount = CDbl(Purchase_Price_Carat) - (CDbl(Purchase_Price_Carat) * 0.01 * CDbl(Discount_Cost))
            Dim Total_Cost_Price As String

            ' A stone sold by the carat (Sell_Stone_Per_Piece "0") multiplies by Carat, one sold by
            ' the piece by Stones_Qty, as the gems purchase order does. Example: 950 a carat times
            ' 2.5 ct gives 2375. In the Stones_Qty case, an empty quantity was defaulted to "0",
            ' which gives a total of 0.
            If Sell_Stone_Per_Piece = "0" Then
                Total_Cost_Price = Math.Round(CDbl(Purchase_Price_Carat_After_Discount) * CDbl(Carat), 2)
            Else
                Total_Cost_Price = Math.Round(CDbl(Purchase_Price_Carat_After_Discount) * CDbl(Stones_Qty), 2)
            End If
            Dim Selling_Price_Carat_After_Discount As String
            ' Same percentage discount as the cost side: 1500 a carat with Discount_Selling 20
            ' gives 1500 - 300 = 1200. The by-carat or by-piece total below follows the rule given
            ' in the comment above the cost total.
            Selling_Price_Carat_After_Discount = CDbl(Selling_Price_Carat) - (CDbl(Selling_Price_Carat) * 0.01 * CDbl(Discount_Selling))
            Dim Total_Selling_Price As String

            If Sell_Stone_Per_Piece = "0" Then
                Total_Selling_Price = Math.Round(CDbl(Selling_Price_Carat_After_Discount) * CDbl(Carat), 2)
            Else
                Total_Selling_Price = Math.Round(CDbl(Selling_Price_Carat_After_Discount) * CDbl(Stones_Qty), 2)
            End If

            ' One timestamp per row, stored in both the purchase order detail and the inventory
            ' record.
            Entry_Date = Now

            ' Runs before the insert, which reads Shape_Directory and sends an empty string when
            ' it is Nothing.
            Shape_Trigger()


            ' The row's Category must match a live Setup_Category row. The first matching row
            ' supplies CT_ID from column 0 and Prefix from column 1, both read back through
            ' DG_TEMP.
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.VarChar).Value = Category


            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Data_CATEGORY As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(Data_CATEGORY)

            con.Close()

            DG_TEMP.DataSource = Data_CATEGORY
            CT_ID = DG_TEMP.Item(0, 0).Value.ToString
            Prefix = DG_TEMP.Item(1, 0).Value.ToString


            Dim Ref_Number As String
            ' Without the grid's own barcodes, a new reference number is generated per row, one
            ' above the highest numeric Ref_Number stored under the licence prefix joined to the
            ' category prefix.
            If CB_USE_REF_BARCODE.Checked = False Then
                Try
                    sql = " select Max(CAST(Ref_Number AS int)) FROM Stones_Inventory where Prefix=@Prefix "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Prefix", SqlDbType.VarChar).Value = Frm_LOGO.License_Prefix + Prefix


                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim Data1 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()

                    adp.Fill(Data1)

                    con.Close()

                    DG_TEMP.DataSource = Data1


                    ' Example: a highest Ref_Number of 245 gives 246, and category prefix "RB"
                    ' then gives the barcode "RB246". When no stone has that prefix, MAX returns
                    ' NULL, the cell reads as an empty string, CInt fails, and the Catch starts
                    ' the numbering at 101.
                    Ref_Number = CInt(DG_TEMP.Item(0, 0).Value.ToString) + 1

                Catch
                    Ref_Number = "101"
                    ' Closes the connection the failed query may have left open, so that the next
                    ' Open does not fail.
                    con.Close()
                End Try
                Barcode = Prefix & Ref_Number
            Else
                ' With the grid's barcodes, the stone stores Ref_Number "0" and Prefix "XX", and
                ' its barcode is taken from the grid row unchanged.
                Ref_Number = "0"
                Prefix = "XX"
                Barcode = DG.Item("Barcode", I).Value.ToString
            End If

            ' Runs only after Barcode is settled, so any discrepancy logged or shown names the
            ' final barcode.
            If CB_Validate_Prices_With_Rapnet.Checked = True Then
                Retrieve_Rappaport_Price()
            End If

            ' Records the row as a purchase order detail with PO_ID '0', unit 'ct' and fixed '0'
            ' or empty values for ST_A_ID, Cachette_Number, image fields and Delete_Flag.
            ' SCOPE_IDENTITY returns the new row's ID, which the inventory insert below stores as
            ' POD_ID.
            sql = "Insert into Purchase_Order_Details (TD_Percentage, Table_Percentage, Laser,Unit, Sell_Stone_Per_Piece,Stone_Type,Warehouse,PO_ID, S_ID, Entry_Date, Ref_Number, Carat, Cut, Clarity, Color, CT_ID, Category, 
                    Description,  Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, 
                                Total_Cost_Price, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Total_Selling_Price, 
                Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, Image_File_Name,
            Image_File_Directory,Delete_Flag
            ,NoStones_Flag,FL,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,Shape_Directory,Collection, Dimension_Length, Dimension_Width, Dimension_Depth

            
            ) values (  @TD_Percentage,@Table_Percentage,@Laser,'ct',@Sell_Stone_Per_Piece,@Stone_Type,@Warehouse,'0',
            @S_ID,@Entry_Date,@Ref_Number,
            @Carat,@Cut,@Clarity,@Color,@CT_ID,
            @Category,
            @Description,@Stone_Size,'0',@Stones_Qty,  @Purchase_Price_Carat,@Discount_Cost,
            @Purchase_Price_Carat_After_Discount,
            @Total_Cost_Price,@Selling_Price_Carat,
            @Discount_Selling, 
             @Selling_Price_Carat_After_Discount,@Total_Selling_Price,
             @Certificate_Flag,@Certificate_Type,@Certificate_Number,
             '0',
             '','','0',
             @NoStones_Flag,  @FL, @Finish_Cut, @Finish_Polish,
             @Finish_Symmetry, @Shades, @Shape_Directory, @Collection
                    , @Dimension_Length, @Dimension_Width, @Dimension_Depth
            )  ; SELECT SCOPE_IDENTITY()"


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = TD_Percentage
            cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = Table_Percentage
            cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = Laser.Trim
            cmd.Parameters.Add("@Sell_Stone_Per_Piece", SqlDbType.VarChar).Value = Sell_Stone_Per_Piece
            cmd.Parameters.Add("@Stone_Type", SqlDbType.VarChar).Value = Stone_Type
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@S_ID", SqlDbType.VarChar).Value = If(S_ID, "")
            cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = Entry_Date
            ' The Ref_Number column of the purchase order detail receives the full barcode (prefix
            ' included), not the bare number.
            cmd.Parameters.Add("@Ref_Number", SqlDbType.VarChar).Value = Barcode
            cmd.Parameters.Add("@Carat", SqlDbType.VarChar).Value = Carat
            cmd.Parameters.Add("@Cut", SqlDbType.VarChar).Value = Cut
            cmd.Parameters.Add("@Clarity", SqlDbType.VarChar).Value = Clarity
            cmd.Parameters.Add("@Color", SqlDbType.VarChar).Value = Color
            cmd.Parameters.Add("@CT_ID", SqlDbType.VarChar).Value = CT_ID
            cmd.Parameters.Add("@Category", SqlDbType.VarChar).Value = Category
            cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = Description
            cmd.Parameters.Add("@Stone_Size", SqlDbType.VarChar).Value = Stone_Size
            cmd.Parameters.Add("@Stones_Qty", SqlDbType.VarChar).Value = Stones_Qty
            cmd.Parameters.Add("@Purchase_Price_Carat", SqlDbType.VarChar).Value = Purchase_Price_Carat
            cmd.Parameters.Add("@Discount_Cost", SqlDbType.VarChar).Value = Discount_Cost
            cmd.Parameters.Add("@Purchase_Price_Carat_After_Discount", SqlDbType.VarChar).Value = Purchase_Price_Carat_After_Discount
            cmd.Parameters.Add("@Total_Cost_Price", SqlDbType.VarChar).Value = Total_Cost_Price
            cmd.Parameters.Add("@Selling_Price_Carat", SqlDbType.VarChar).Value = Selling_Price_Carat
            cmd.Parameters.Add("@Discount_Selling", SqlDbType.VarChar).Value = Discount_Selling
            cmd.Parameters.Add("@Selling_Price_Carat_After_Discount", SqlDbType.VarChar).Value = Selling_Price_Carat_After_Discount
            cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.VarChar).Value = Total_Selling_Price
            cmd.Parameters.Add("@Certificate_Flag", SqlDbType.VarChar).Value = Certificate_Flag
            cmd.Parameters.Add("@Certificate_Type", SqlDbType.VarChar).Value = Certificate_Type
            cmd.Parameters.Add("@Certificate_Number", SqlDbType.VarChar).Value = Certificate_Number
            cmd.Parameters.Add("@NoStones_Flag", SqlDbType.VarChar).Value = NoStones_Flag
            cmd.Parameters.Add("@FL", SqlDbType.VarChar).Value = FL
            cmd.Parameters.Add("@Finish_Cut", SqlDbType.VarChar).Value = Finish_Cut
            cmd.Parameters.Add("@Finish_Polish", SqlDbType.VarChar).Value = Finish_Polish
            cmd.Parameters.Add("@Finish_Symmetry", SqlDbType.VarChar).Value = Finish_Symmetry
            cmd.Parameters.Add("@Shades", SqlDbType.VarChar).Value = Shades
            cmd.Parameters.Add("@Shape_Directory", SqlDbType.VarChar).Value = If(Shape_Directory, "")
            cmd.Parameters.Add("@Collection", SqlDbType.VarChar).Value = Collection
            cmd.Parameters.Add("@Dimension_Length", SqlDbType.VarChar).Value = Dimension_Length
            cmd.Parameters.Add("@Dimension_Width", SqlDbType.VarChar).Value = Dimension_Width
            cmd.Parameters.Add("@Dimension_Depth", SqlDbType.VarChar).Value = Dimension_Depth
            con.Open()
            ' ExecuteScalar returns the identity from SELECT SCOPE_IDENTITY(), which links this
            ' detail row to the inventory row created further down.
            Dim POD_ID = cmd.ExecuteScalar
            con.Close()
            ' Per-row flag taken from the same checkbox as before the loop; this local value is
            ' what the Stones_Inventory insert stores as Secondary_Currency_Flag.
            Dim Secondary_Currency As String
            If CB_Prices_Secondary_Currency.Checked = True Then
                Secondary_Currency = "1"
            Else
                Secondary_Currency = "0"
            End If

            Dim Inventory_Barcode_Exists As String
            ' Merging into existing stock only happens with the grid's own barcodes: a live
            ' Stones_Inventory row with the same barcode in the selected warehouse turns this row
            ' into an addition to that stone. Generated barcodes always create a new inventory
            ' row.
            If CB_USE_REF_BARCODE.Checked = True Then
                sql = " Select Count(ID) From Stones_Inventory
                Where Barcode=@Barcode and Warehouse=@Warehouse
                and Delete_Flag='0' "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = Barcode
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim Data_Numbers As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Data_Numbers)
                con.Close()
                ' ItemArray(0) is the COUNT result; any count above zero means the barcode is
                ' already held in this warehouse.
                If Data_Numbers.Rows(0).ItemArray(0) > 0 Then
                    Inventory_Barcode_Exists = "1"
                Else
                    Inventory_Barcode_Exists = "0"
                End If

            Else
                Inventory_Barcode_Exists = "0"
            End If

            If Inventory_Barcode_Exists = "1" Then
                ' Reads the stored carat, quantity and cost figures of the existing stone. The
                ' filter is by barcode and Delete_Flag only, and the first row returned is the one
                ' merged.
                sql = " Select Carat,Purchase_Price_Carat, Discount_Cost, 
                  Purchase_Price_Carat_After_Discount,Stones_Qty from Stones_Inventory  
                Where Barcode=@Barcode
                and Delete_Flag='0' "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = Barcode
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim Data_Numbers As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Data_Numbers)
                con.Close()
                Dim Current_Inventory_Carat As String = Data_Numbers.Rows(0).Item("Carat")
                Dim Current_Inventory_Stones_Qty As String = Data_Numbers.Rows(0).Item("Stones_Qty")
                Dim Current_Inventory_Purchase_Price_Carat As String = Data_Numbers.Rows(0).Item("Purchase_Price_Carat")
                Dim Current_Inventory_Discount_Cost As String = Data_Numbers.Rows(0).Item("Discount_Cost")
                Dim Current_Inventory_Purchase_Price_Carat_After_Discount As String = Data_Numbers.Rows(0).Item("Purchase_Price_Carat_After_Discount")
                Dim New_Carat As String

                ' Carat and stone quantity are added together: 2 ct in stock plus 3 ct imported
                ' gives 5 ct.
                New_Carat = CDbl(Carat) + CDbl(Current_Inventory_Carat)
                Dim New_Qty As String
                New_Qty = CDbl(Stones_Qty) + CDbl(Current_Inventory_Stones_Qty)
                Dim New_Purchase_Price_Carat As String
                New_Purchase_Price_Carat = CDbl(Current_Inventory_Purchase_Price_Carat) + CDbl(Purchase_Price_Carat)
                Dim New_Discount_Cost As String
                New_Discount_Cost = CDbl(Current_Inventory_Discount_Cost) + CDbl(Discount_Cost)

                Dim New_Purchase_Price_Carat_After_Discount As String
                New_Purchase_Price_Carat_After_Discount = CDbl(Current_Inventory_Purchase_Price_Carat_After_Discount) +
                    CDbl(Purchase_Price_Carat_After_Discount)

                Dim New_Selling_Price_Carat As String
                ' Carat-weighted average of the stored and imported purchase prices per carat: 2
                ' ct at 1000 and 3 ct at 800 give (2000 + 2400) / 5 = 880. This value is written
                ' back as the stone's Purchase_Price_Carat.
                New_Selling_Price_Carat = (CDbl(Current_Inventory_Purchase_Price_Carat) * CDbl(Current_Inventory_Carat) +
                    CDbl(Purchase_Price_Carat) * CDbl(Carat)) / CDbl(New_Carat)

                Dim New_Discount_Selling As String
                ' The cost discount is averaged by carat weight the same way: 2 ct at 10 and 3 ct
                ' at 5 give (20 + 15) / 5 = 7.
                New_Discount_Selling = (CDbl(Current_Inventory_Discount_Cost) * CDbl(Current_Inventory_Carat) +
                    CDbl(Discount_Cost) * CDbl(Carat)) / CDbl(New_Carat)

                Dim New_Selling_Price_Carat_After_Discount As String
                ' The discounted cost per carat is averaged by carat weight as well, and is stored
                ' as the stone's Purchase_Price_Carat_After_Discount.
                New_Selling_Price_Carat_After_Discount = (CDbl(Current_Inventory_Purchase_Price_Carat_After_Discount) *
                                                 CDbl(Current_Inventory_Carat) +
                    CDbl(Purchase_Price_Carat_After_Discount) * CDbl(Carat)) / CDbl(New_Carat)
                ' Updates every live row with this barcode, replacing the grading and measurement
                ' fields with the imported values and the carat, quantity and cost fields with the
                ' merged figures. Selling prices, certificate data and dimensions are not changed.
                sql = " Update Stones_Inventory set TD_Percentage=@TD_Percentage, Table_Percentage=@Table_Percentage, Laser=@Laser,Collection =@Collection,
                Sell_Stone_Per_Piece=@Sell_Stone_Per_Piece,
                  Carat=@Carat, Stones_Qty=@Stones_Qty,Purchase_Price_Carat=@Purchase_Price_Carat, Discount_Cost=@Discount_Cost, 
                  Purchase_Price_Carat_After_Discount =@Purchase_Price_Carat_After_Discount,
                     FL=@FL, Finish_Cut=@Finish_Cut, Finish_Polish=@Finish_Polish,
            Finish_Symmetry= @Finish_Symmetry,Shades= @Shades
                    Where Barcode=@Barcode and Delete_Flag='0' "


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = TD_Percentage
                cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = Table_Percentage
                cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = Laser
                cmd.Parameters.Add("@Collection", SqlDbType.VarChar).Value = Collection
                cmd.Parameters.Add("@Sell_Stone_Per_Piece", SqlDbType.VarChar).Value = Sell_Stone_Per_Piece
                cmd.Parameters.Add("@Carat", SqlDbType.VarChar).Value = New_Carat
                cmd.Parameters.Add("@Stones_Qty", SqlDbType.VarChar).Value = New_Qty
                cmd.Parameters.Add("@Purchase_Price_Carat", SqlDbType.VarChar).Value = New_Selling_Price_Carat
                cmd.Parameters.Add("@Discount_Cost", SqlDbType.VarChar).Value = New_Discount_Selling
                cmd.Parameters.Add("@Purchase_Price_Carat_After_Discount", SqlDbType.VarChar).Value = New_Selling_Price_Carat_After_Discount
                cmd.Parameters.Add("@FL", SqlDbType.VarChar).Value = FL
                cmd.Parameters.Add("@Finish_Cut", SqlDbType.VarChar).Value = Finish_Cut
                cmd.Parameters.Add("@Finish_Polish", SqlDbType.VarChar).Value = Finish_Polish
                cmd.Parameters.Add("@Finish_Symmetry", SqlDbType.VarChar).Value = Finish_Symmetry
                cmd.Parameters.Add("@Shades", SqlDbType.VarChar).Value = Shades
                cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = Barcode
                con.Open()

                ' The UPDATE returns no result set, so ExecuteScalar only runs it.
                cmd.ExecuteScalar()
                con.Close()

                'Fill Gems_Audit_Log
                sql = " Insert into Gems_Audit_Log (TD_Percentage, Table_Percentage, Laser,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@TD_Percentage, @Table_Percentage, @Laser,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)
                ' Entry_Date is Now converted to text with the current culture's format.
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Add To Existing Purchase Order"
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Carat
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Stones_Qty
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = New_Carat
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = New_Qty

                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text

                cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = TD_Percentage
                cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = Table_Percentage
                cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = Laser


                cmd.ExecuteNonQuery()
                con.Close()

            Else
                ' Creates a new stock record for the stone with QTY '1', Parcel '0', empty
                ' Remarks, PO_ID '0' and nothing pending. POD_ID ties it to the purchase order
                ' detail inserted above, and Prefix and Ref_Number hold the values chosen for the
                ' barcode.
                sql = "Insert into Stones_Inventory (TD_Percentage, Table_Percentage, Laser,Parcel,Unit,Remarks,Carat_Pending, Stones_Qty_Pending,Sell_Stone_Per_Piece,Stone_Type,Secondary_Currency_Flag,Warehouse,
                QTY,POD_ID,
                    PO_ID, S_ID, Entry_Date, Prefix,Ref_Number,Barcode, Carat, Cut, 
                Clarity, Color, CT_ID, Category, Description,  Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, 
                Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type, 
                Certificate_Number, Cachette_Number, Image_File_Name, Image_File_Directory,Delete_Flag
              ,NoStones_Flag,FL,Finish_Cut,Finish_Polish,Finish_Symmetry,Shades,Shape_Directory,Collection, 
                  Dimension_Length, Dimension_Width, Dimension_Depth) 
                  values (@TD_Percentage,@Table_Percentage,@Laser, '0','ct','','0','0',@Sell_Stone_Per_Piece, @Stone_Type,@Secondary_Currency_Flag,
                  @Warehouse,'1',@POD_ID,'0',@S_ID,@Entry_Date,
                  @Prefix,
              @Ref_Number,@Barcode,@Carat,@Cut
              ,@Clarity,@Color,@CT_ID,@Category,
              @Description,
              @Stone_Size,'0',@Stones_Qty, 
              @Purchase_Price_Carat,@Discount_Cost,
            @Purchase_Price_Carat_After_Discount,
            @Selling_Price_Carat,
            @Discount_Selling, 
             @Selling_Price_Carat_After_Discount,
             @Certificate_Flag,@Certificate_Type,@Certificate_Number,
             '0','','','0',@NoStones_Flag,  @FL, @Finish_Cut, @Finish_Polish,
             @Finish_Symmetry, @Shades, @Shape_Directory, 
             @Collection, @Dimension_Length, @Dimension_Width, 
             @Dimension_Depth ) ; SELECT SCOPE_IDENTITY()"


                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = TD_Percentage
                cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = Table_Percentage
                cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = Laser.Trim
                cmd.Parameters.Add("@Sell_Stone_Per_Piece", SqlDbType.VarChar).Value = Sell_Stone_Per_Piece
                cmd.Parameters.Add("@Stone_Type", SqlDbType.VarChar).Value = Stone_Type
                cmd.Parameters.Add("@Secondary_Currency_Flag", SqlDbType.VarChar).Value = Secondary_Currency
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@POD_ID", SqlDbType.VarChar).Value = CStr(POD_ID)
                cmd.Parameters.Add("@S_ID", SqlDbType.VarChar).Value = If(S_ID, "")
                cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = Entry_Date
                cmd.Parameters.Add("@Prefix", SqlDbType.VarChar).Value = Prefix
                cmd.Parameters.Add("@Ref_Number", SqlDbType.VarChar).Value = Ref_Number
                cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = Barcode
                cmd.Parameters.Add("@Carat", SqlDbType.VarChar).Value = Carat
                cmd.Parameters.Add("@Cut", SqlDbType.VarChar).Value = Cut
                cmd.Parameters.Add("@Clarity", SqlDbType.VarChar).Value = Clarity
                cmd.Parameters.Add("@Color", SqlDbType.VarChar).Value = Color
                cmd.Parameters.Add("@CT_ID", SqlDbType.VarChar).Value = CT_ID
                cmd.Parameters.Add("@Category", SqlDbType.VarChar).Value = Category
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Stone_Size", SqlDbType.VarChar).Value = Stone_Size
                cmd.Parameters.Add("@Stones_Qty", SqlDbType.VarChar).Value = Stones_Qty
                cmd.Parameters.Add("@Purchase_Price_Carat", SqlDbType.VarChar).Value = Purchase_Price_Carat
                cmd.Parameters.Add("@Discount_Cost", SqlDbType.VarChar).Value = Discount_Cost
                cmd.Parameters.Add("@Purchase_Price_Carat_After_Discount", SqlDbType.VarChar).Value = Purchase_Price_Carat_After_Discount
                cmd.Parameters.Add("@Selling_Price_Carat", SqlDbType.VarChar).Value = Selling_Price_Carat
                cmd.Parameters.Add("@Discount_Selling", SqlDbType.VarChar).Value = Discount_Selling
                cmd.Parameters.Add("@Selling_Price_Carat_After_Discount", SqlDbType.VarChar).Value = Selling_Price_Carat_After_Discount
                cmd.Parameters.Add("@Certificate_Flag", SqlDbType.VarChar).Value = Certificate_Flag
                cmd.Parameters.Add("@Certificate_Type", SqlDbType.VarChar).Value = Certificate_Type
                cmd.Parameters.Add("@Certificate_Number", SqlDbType.VarChar).Value = Certificate_Number
                cmd.Parameters.Add("@NoStones_Flag", SqlDbType.VarChar).Value = NoStones_Flag
                cmd.Parameters.Add("@FL", SqlDbType.VarChar).Value = FL
                cmd.Parameters.Add("@Finish_Cut", SqlDbType.VarChar).Value = Finish_Cut
                cmd.Parameters.Add("@Finish_Polish", SqlDbType.VarChar).Value = Finish_Polish
                cmd.Parameters.Add("@Finish_Symmetry", SqlDbType.VarChar).Value = Finish_Symmetry
                cmd.Parameters.Add("@Shades", SqlDbType.VarChar).Value = Shades
                cmd.Parameters.Add("@Shape_Directory", SqlDbType.VarChar).Value = If(Shape_Directory, "")
                cmd.Parameters.Add("@Collection", SqlDbType.VarChar).Value = Collection
                cmd.Parameters.Add("@Dimension_Length", SqlDbType.VarChar).Value = Dimension_Length
                cmd.Parameters.Add("@Dimension_Width", SqlDbType.VarChar).Value = Dimension_Width
                cmd.Parameters.Add("@Dimension_Depth", SqlDbType.VarChar).Value = Dimension_Depth

                con.Open()
                ' The new inventory ID from SCOPE_IDENTITY is kept in the form field Inventory_ID;
                ' after the loop it holds the ID of the last stone inserted.
                Inventory_ID = cmd.ExecuteScalar()
                con.Close()

                'Fill Gems_Audit_Log
                sql = " Insert into Gems_Audit_Log (TD_Percentage, Table_Percentage, Laser,Warehouse,Description,Barcode,Entry_Date,Modified_By,Action,CT,Stones,CT_Balance,Stones_Balance) 
            Values (@TD_Percentage, @Table_Percentage, @Laser,@Warehouse,@Description,@Barcode,@Entry_Date,@Modified_By,@Action,@CT,@Stones,@CT_Balance,@Stones_Balance) 
            "
                con.Open()
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = Barcode
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Supplier_Name.Text
                cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Purchase Order"
                cmd.Parameters.Add("@CT", SqlDbType.NVarChar).Value = Carat
                cmd.Parameters.Add("@Stones", SqlDbType.VarChar).Value = Stones_Qty
                cmd.Parameters.Add("@CT_Balance", SqlDbType.VarChar).Value = Carat
                cmd.Parameters.Add("@Stones_Balance", SqlDbType.VarChar).Value = Stones_Qty
                cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text

                cmd.Parameters.Add("@TD_Percentage", SqlDbType.VarChar).Value = TD_Percentage
                cmd.Parameters.Add("@Table_Percentage", SqlDbType.VarChar).Value = Table_Percentage
                cmd.Parameters.Add("@Laser", SqlDbType.VarChar).Value = Laser


                cmd.ExecuteNonQuery()
                con.Close()
            End If
            ' Queues a label for this stone under the session Counter; the labels are printed
            ' together once the loop ends.
            If CB_PRINT_BARCODE.Checked = True Then

                Dim Dimension_Complete As String = Dimension_Length
                ' Builds the size text from whichever dimensions are filled, joined with " x ":
                ' length 6.5, no width and depth 4 give "6.5 x 4", and only a width of 3 gives
                ' "3".
                If Dimension_Complete <> "" And Dimension_Width <> "" Then
                    Dimension_Complete = Dimension_Complete & " x " & Dimension_Width
                ElseIf Dimension_Width <> "" Then
                    Dimension_Complete = Dimension_Width
                End If

                If Dimension_Complete <> "" And Dimension_Depth <> "" Then
                    Dimension_Complete = Dimension_Complete & " x " & Dimension_Depth
                ElseIf Dimension_Depth <> "" Then
                    Dimension_Complete = Dimension_Depth
                End If

                ' The label row uses the generic Z_Barcode columns: Line1 to Line7 hold cut,
                ' clarity, colour, certificate type, certificate number, selling price per carat
                ' and size, while External_URL, Virtual_Cost_Price and Weight_Colored_Stone hold
                ' stone type, stone size and purchase price per carat.
                sql = "insert into Z_Barcode (Collection,Counter,Type, Barcode,Price,Weight_Diamond,
Description,Set_pieces,
Line1,Line2,Line3,Line4,Line5,Line6,Line7,
External_URL, Virtual_Cost_Price,Weight_Colored_Stone) values (@Collection,@Counter,'Gems',@Barcode,@Price,
              @Weight_Diamond,@Description,@Set_pieces,@Line1,
              @Line2,@Line3,
              @Line4,@Line5,@Line6,@Line7,
              @External_URL,@Virtual_Cost_Price,@Weight_Colored_Stone)"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.Add("@Collection", SqlDbType.VarChar).Value = Collection
                cmd.Parameters.Add("@Counter", SqlDbType.VarChar).Value = If(Frm_Main.Counter, "")
                cmd.Parameters.Add("@Barcode", SqlDbType.VarChar).Value = Barcode
                ' The label price is the discounted selling price per carat, not the total.
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = Selling_Price_Carat_After_Discount
                cmd.Parameters.Add("@Weight_Diamond", SqlDbType.VarChar).Value = Carat
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description
                cmd.Parameters.Add("@Set_pieces", SqlDbType.VarChar).Value = Stones_Qty
                cmd.Parameters.Add("@Line1", SqlDbType.VarChar).Value = Cut
                cmd.Parameters.Add("@Line2", SqlDbType.VarChar).Value = Clarity
                cmd.Parameters.Add("@Line3", SqlDbType.VarChar).Value = Color
                cmd.Parameters.Add("@Line4", SqlDbType.VarChar).Value = Certificate_Type
                cmd.Parameters.Add("@Line5", SqlDbType.VarChar).Value = Certificate_Number
                cmd.Parameters.Add("@Line6", SqlDbType.VarChar).Value = Selling_Price_Carat
                cmd.Parameters.Add("@Line7", SqlDbType.VarChar).Value = Dimension_Complete
                cmd.Parameters.Add("@External_URL", SqlDbType.VarChar).Value = Stone_Type
                cmd.Parameters.Add("@Virtual_Cost_Price", SqlDbType.VarChar).Value = Stone_Size
                cmd.Parameters.Add("@Weight_Colored_Stone", SqlDbType.VarChar).Value = Purchase_Price_Carat
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            I = I + 1
        Loop

        ' Runs once, after all rows are saved. Receiver is set before Show so the monitor has the
        ' template choice, "Stone" or "Stone2", when it is shown.
        If CB_PRINT_BARCODE.Checked = True Then
            If CB_Template2.Checked = False Then
                PrintJobStatusMonitor.Receiver = "Stone"
            Else
                PrintJobStatusMonitor.Receiver = "Stone2"
            End If

            PrintJobStatusMonitor.Show()
            PrintJobStatusMonitor.Hide()
        End If

        ' The message and Close are reached only when every row went through; an exception from a
        ' row stops the handler there, with the earlier rows already saved.
        Cls_Other_Functions.LocalizedMsgBox("Gems Imported successfully!")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Compares the current row's prices, held in the form fields, with the Rappaport price for the
    ''' same shape, colour, clarity and size. It logs and reports a mismatch but never changes the
    ''' prices being imported.
    ''' </summary>
    Sub Retrieve_Rappaport_Price()
        ' Runs only when automatic Rappaport retrieval is switched on in Frm_Main and the stone
        ' has certificate data.
        If Frm_Main.Retrieve_Rappaport_Price_Automatically = "1" And
            Certificate_Flag = "1" Then
            'get the fixed price from the rappaport
            Dim Shape As String
            ' Only two shapes are looked up: any cut containing "ROUND", in any letter case, uses
            ' "round", and every other cut uses "pear".
            If Cut.ToUpper.Contains("ROUND") Then Shape = "round" Else Shape = "pear"
            Dim Retrieve_By_Size As String = Stone_Size
            ' Sizes written with a leading dot get a zero in front, so ".50" is sent as "0.50".
            If Retrieve_By_Size.StartsWith(".") = True Then Retrieve_By_Size = "0" + Retrieve_By_Size
            ' Colour and clarity are sent in lower case, and the size must fall within a row's
            ' low_size to high_size range; the 1=1 term has no effect on the result.
            sql = " Select caratprice from Gems_Rappaport where 1=1 
                   and shape=@Shape and color=@Color and clarity=@Clarity 
                   and @Size between low_size and high_size 
                "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.Add("@Shape", SqlDbType.VarChar).Value = Shape
            cmd.Parameters.Add("@Color", SqlDbType.VarChar).Value = Color.ToLower
            cmd.Parameters.Add("@Clarity", SqlDbType.VarChar).Value = Clarity.ToLower
            cmd.Parameters.Add("@Size", SqlDbType.VarChar).Value = Retrieve_By_Size


            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim Data_PRICES As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(Data_PRICES)

            con.Close()

            ' When no price row matches, nothing is logged or shown. When several rows match, only
            ' the first is used.
            If Data_PRICES.Rows.Count > 0 Then
                RapNet_Price = Data_PRICES.Rows(0).Item("caratprice").ToString
                ' A mismatch with either price is reported. Example: a RapNet price of 5000, a
                ' purchase price of 5000 and a selling price of 6000 is still reported, because
                ' the selling price differs.
                If CDbl(RapNet_Price) <> CDbl(Purchase_Price_Carat) Or
                    CDbl(RapNet_Price) <> CDbl(Selling_Price_Carat) Then

                    'inform for the discrepancy and insert into the discrepancy table
                    sql = "insert into Bulk_Gems_Entry_Discrepancy (Entry_Date, Modified_By, Discrepancy)
                        values(@Entry_Date, @Modified_By, @Discrepancy)

                         "
                    con.Open()
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@Discrepancy", SqlDbType.NVarChar).Value = "Barcode: " + Barcode +
                        "" & vbCrLf & "Clarity: " + Clarity +
                        "" & vbCrLf & "Color: " + Color +
                        "" & vbCrLf & "Purchase Price / Carat: " + Purchase_Price_Carat +
                         "" & vbCrLf & "Selling Price / Carat: " + Selling_Price_Carat +
                           "" & vbCrLf & "RapNet Price: " + RapNet_Price

                    cmd.ExecuteNonQuery()
                    con.Close()
                    ' Shown once for each mismatched stone, inside the import loop; the import
                    ' then goes on with the next row.
                    Cls_Other_Functions.LocalizedMsgBox("There is a difference between the Rapnet Price and the Provided price in the excel" & vbCrLf +
                        "Barcode: " + Barcode +
                         vbCrLf + "Clarity: " + Clarity +
                        vbCrLf + "Color: " + Color +
                        vbCrLf + "Purchase Price / Carat: " + Purchase_Price_Carat +
                         vbCrLf + "Selling Price / Carat: " + Selling_Price_Carat +
                           vbCrLf + "RapNet Price: " + RapNet_Price +
                        vbCrLf + " The system will continue with the remaning Bulk")

                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Runs Save_Gold_Stock when Button14 is clicked.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Save_Gold_Stock()
    End Sub


End Class
