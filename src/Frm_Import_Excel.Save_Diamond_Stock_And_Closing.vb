' Reads each filled row of the DG grid as one jewellery item and inserts it into the Inventory
' table as a "Diamond PO" record, then closes the form. Grid cells are read by fixed column
' position, from 0 to 44. Blank numeric cells become "0". Gold weights are converted to an 18K
' equivalent and silver weights are kept apart. Per-row totals are stored next to the raw cost
' fields. The command, SQL text and connection live in shared variables outside this method, so
' each row builds a fresh command against the same connection.
Imports System.Data.SqlClient

Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when Button3 is clicked, through a Handles clause with no parameters, which VB's
    ''' relaxed delegate binding allows. Rows are inserted one at a time with no transaction around
    ''' them. If any row fails, the rows already inserted stay in the table and the loop stops
    ''' there.
    ''' </summary>
    Public Sub Save_Diamond_Stock_Old() Handles Button3.Click
        Dim i As Integer = 0
        ' Now is converted to text once, in the current culture's date format, so every row
        ' imported in one click gets the same Entry_Date string.
        Dim Entry_Date As String = Now
        Dim X_Total_Labor, Y_Total_Diamond_Stones, Y_Polish, Y_Settings, Y_Other1, Y_Other2, X_Subtotal_1, X_Total_Cost_Gold_Stock, Y_Profit_Percentage, Y_Total_Selling As String
        Dim X_Fixed_Cost_Price, X_Fixed_Selling_Price As String
        Dim G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Size, G_Color, G_Labor_Cost_Price, G_Labor_Selling_Price As String
        Dim G_Labor_Cost_Fixed, G_Labor_Selling_Fixed As String
        Dim G_Stock_Type2, G_Weight_Gold2, G_Loss2 As String
        Dim Qty As String
        ' Stops before the last grid row. A DataGridView that allows adding rows shows a blank
        ' new-entry row at the bottom, and this limit keeps it out. With 5 rows shown, i runs from
        ' 0 to 3.
        Do While i < (DG.RowCount - 1)
            ' Lists 67 columns with a matching parameter name for each. The command needs every
            ' one of these parameters added below, or it fails when executed.
            sql = " Insert into Inventory (Origin,Location,Gold_External_Calculation,Qty_Pending,Weight_Pending,Default_Discount, S_ID, Entry_Date, Prefix, Ref_Number, Barcode, CT_ID, Category, Description, Image_File_Name,
Image_File_Directory , Delete_Flag, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold,
G_Loss, G_Size, G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed,
G_Stock_Type2,	G_Weight_Gold2,	G_Loss2,
  G_Labor_Selling_Price, G_Set_Pieces, POD_ID,
Prefix1,MD_Carat,MD_Stones_Qty,MD_Carat_Price,MD_Specs,
Prefix2,OD_Carat,OD_Stones_Qty,OD_Carat_Price,OD_Specs,
Prefix3,CS_Carat,CS_Stones_Qty,CS_Carat_Price,CS_Specs,
T_Total_Labor,T_Total_Diamonds_Stones,T_Polish,T_Settings,T_Other1,T_Other2,
T_Equivalent_Gold_18K,T_Equivalent_Silver_952,T_Overall_Cost,T_Total_Cost,T_Profit_Percentage,T_Total_Selling,
Fixed_Cost_Price,Fixed_Selling_Price,
PO_ID , Qty, Return_Flag, Gold_Ounce, Silver_Ounce, Remarks, warehouse) 
values (@Origin,@Location,@Gold_External_Calculation,@Qty_Pending,@Weight_Pending,@Default_Discount,@S_ID, @Entry_Date, @Prefix, @Ref_Number, @Barcode, @CT_ID, @Category, @Description, @Image_File_Name,
@Image_File_Directory , @Delete_Flag, @Inventory_Type, @G_Item_Type, @G_Stock_Type, @G_Weight_Gold,
@G_Loss, @G_Size, @G_Color, @G_Labor_Cost_Fixed, @G_Labor_Cost_Price, @G_Labor_Selling_Fixed,
@G_Stock_Type2,	@G_Weight_Gold2,	@G_Loss2,
  @G_Labor_Selling_Price, @G_Set_Pieces, @POD_ID,
@Prefix1,@MD_Carat,@MD_Stones_Qty,@MD_Carat_Price,@MD_Specs,
@Prefix2,@OD_Carat,@OD_Stones_Qty,@OD_Carat_Price,@OD_Specs,
@Prefix3,@CS_Carat,@CS_Stones_Qty,@CS_Carat_Price,@CS_Specs,
@T_Total_Labor,@T_Total_Diamonds_Stones,@T_Polish,@T_Settings,@T_Other1,@T_Other2,
@T_Equivalent_Gold_18K,@T_Equivalent_Silver_952,@T_Overall_Cost,@T_Total_Cost,@T_Profit_Percentage,@T_Total_Selling,
@Fixed_Cost_Price,@Fixed_Selling_Price,
@PO_ID , @Qty, @Return_Flag, @Gold_Ounce, @Silver_Ounce, @Remarks, @warehouse)
"


            ' A new command is created on every pass, so parameters added on earlier rows never
            ' carry over to this one.
            cmd = New SqlCommand(sql, con)
            ' S_ID, CT_ID and Category come from outside this method. They must hold the intended
            ' values when the button is clicked, because every row gets the same ones.
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
            ' Cells are read by column index, so the grid's column order must match this mapping
            ' exactly. An empty cell whose Value is Nothing makes ToString throw instead of giving
            ' an empty string.
            cmd.Parameters.Add("@Prefix", SqlDbType.NVarChar).Value = DG.Item(0, i).Value.ToString
            cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
            ' The barcode is upper-cased, so "ab12" is stored as "AB12".
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item(2, i).Value.ToString.ToUpper
            cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = Category
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item(3, i).Value.ToString
            ' Each imported item starts with the same placeholder image and with zero for origin,
            ' location, pending quantities and discount.
            cmd.Parameters.Add("@Image_File_Name", SqlDbType.NVarChar).Value = "Empty.jpg"
            cmd.Parameters.Add("@Origin", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Location", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Qty_Pending", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Weight_Pending", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Default_Discount", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Gold_External_Calculation", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Image_File_Directory", SqlDbType.NVarChar).Value = "C:\Backoffice\Gallery\Empty.jpg"
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Inventory_Type", SqlDbType.NVarChar).Value = "Diamond PO"

            G_Item_Type = DG.Item(4, i).Value.ToString
            ' Blank item type defaults to "Piece" and blank stock type to "18K". This means a row
            ' with no metal given is still priced as 18K gold in the equivalence step below.
            If G_Item_Type = "" Then G_Item_Type = "Piece"
            G_Stock_Type = DG.Item(5, i).Value.ToString
            If G_Stock_Type = "" Then G_Stock_Type = "18K"
            G_Weight_Gold = DG.Item(6, i).Value.ToString
            If G_Weight_Gold = "" Then G_Weight_Gold = "0"
            cmd.Parameters.Add("@G_Item_Type", SqlDbType.NVarChar).Value = G_Item_Type
            cmd.Parameters.Add("@G_Stock_Type", SqlDbType.NVarChar).Value = G_Stock_Type
            cmd.Parameters.Add("@G_Weight_Gold", SqlDbType.NVarChar).Value = G_Weight_Gold

            G_Loss = DG.Item(7, i).Value.ToString
            If G_Loss = "" Then G_Loss = "0"

            ' Size and color are read from columns 11 and 12, out of sequence with the loss column
            ' read just before them. Unlike most fields, they stay empty when blank.
            G_Size = DG.Item(11, i).Value.ToString
            G_Color = DG.Item(12, i).Value.ToString
            cmd.Parameters.Add("@G_Loss", SqlDbType.NVarChar).Value = G_Loss
            cmd.Parameters.Add("@G_Size", SqlDbType.NVarChar).Value = G_Size
            cmd.Parameters.Add("@G_Color", SqlDbType.NVarChar).Value = G_Color

            G_Stock_Type2 = DG.Item(8, i).Value.ToString
            G_Weight_Gold2 = DG.Item(9, i).Value.ToString
            If G_Weight_Gold2 = "" Then G_Weight_Gold2 = "0"
            ' The second metal is given "18K" only when its weight text is not exactly "0". A
            ' weight typed as "0.00" still gets 18K, but it then adds nothing to the total.
            If G_Stock_Type2 = "" And G_Weight_Gold2 <> "0" Then
                G_Stock_Type2 = "18K"
            End If
            G_Loss2 = DG.Item(10, i).Value.ToString
            If G_Loss2 = "" Then G_Loss2 = "0"
            ' Columns 13 to 16 hold the four labor values, and each one defaults to "0" when
            ' blank.
            G_Labor_Cost_Fixed = DG.Item(13, i).Value.ToString
            If G_Labor_Cost_Fixed = "" Then G_Labor_Cost_Fixed = "0"
            G_Labor_Cost_Price = DG.Item(14, i).Value.ToString
            If G_Labor_Cost_Price = "" Then G_Labor_Cost_Price = "0"
            G_Labor_Selling_Fixed = DG.Item(15, i).Value.ToString
            If G_Labor_Selling_Fixed = "" Then G_Labor_Selling_Fixed = "0"
            G_Labor_Selling_Price = DG.Item(16, i).Value.ToString
            If G_Labor_Selling_Price = "" Then G_Labor_Selling_Price = "0"
            cmd.Parameters.Add("@G_Labor_Cost_Fixed", SqlDbType.NVarChar).Value = G_Labor_Cost_Fixed
            cmd.Parameters.Add("@G_Labor_Cost_Price", SqlDbType.NVarChar).Value = G_Labor_Cost_Price
            cmd.Parameters.Add("@G_Labor_Selling_Fixed", SqlDbType.NVarChar).Value = G_Labor_Selling_Fixed
            cmd.Parameters.Add("@G_Labor_Selling_Price", SqlDbType.NVarChar).Value = G_Labor_Selling_Price
            ' Set pieces, return flag and the purchase-order links are written as fixed empty or
            ' zero values, not read from the sheet.
            cmd.Parameters.Add("@G_Set_Pieces", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@POD_ID", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@PO_ID", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@G_Stock_Type2", SqlDbType.NVarChar).Value = G_Stock_Type2
            cmd.Parameters.Add("@G_Weight_Gold2", SqlDbType.NVarChar).Value = G_Weight_Gold2
            cmd.Parameters.Add("@G_Loss2", SqlDbType.NVarChar).Value = G_Loss2

            Dim MD_Prefix, MD_Carat, MD_Stones_Qty, MD_Carat_Price, MD_Specs As String
            Dim OD_Prefix, OD_Carat, OD_Stones_Qty, OD_Carat_Price, OD_Specs As String
            Dim CS_Prefix, CS_Carat, CS_Stones_Qty, CS_Carat_Price, CS_Specs As String
            ' The main, other and colored stone groups each take five consecutive columns,
            ' starting at 17, 22 and 27. In each group, carat, quantity and carat price default to
            ' "0", while prefix and specs stay as typed.
            MD_Prefix = DG.Item(17, i).Value.ToString
            MD_Carat = DG.Item(18, i).Value.ToString
            If MD_Carat = "" Then MD_Carat = "0"
            MD_Stones_Qty = DG.Item(19, i).Value.ToString
            If MD_Stones_Qty = "" Then MD_Stones_Qty = "0"
            MD_Carat_Price = DG.Item(20, i).Value.ToString
            If MD_Carat_Price = "" Then MD_Carat_Price = "0"
            MD_Specs = DG.Item(21, i).Value.ToString

            cmd.Parameters.Add("@Prefix1", SqlDbType.NVarChar).Value = MD_Prefix
            cmd.Parameters.Add("@MD_Carat", SqlDbType.NVarChar).Value = MD_Carat
            cmd.Parameters.Add("@MD_Stones_Qty", SqlDbType.NVarChar).Value = MD_Stones_Qty
            cmd.Parameters.Add("@MD_Carat_Price", SqlDbType.NVarChar).Value = MD_Carat_Price
            cmd.Parameters.Add("@MD_Specs", SqlDbType.NVarChar).Value = MD_Specs

            OD_Prefix = DG.Item(22, i).Value.ToString
            OD_Carat = DG.Item(23, i).Value.ToString
            If OD_Carat = "" Then OD_Carat = "0"
            OD_Stones_Qty = DG.Item(24, i).Value.ToString
            If OD_Stones_Qty = "" Then OD_Stones_Qty = "0"
            OD_Carat_Price = DG.Item(25, i).Value.ToString
            If OD_Carat_Price = "" Then OD_Carat_Price = "0"
            OD_Specs = DG.Item(26, i).Value.ToString

            cmd.Parameters.Add("@Prefix2", SqlDbType.NVarChar).Value = OD_Prefix
            cmd.Parameters.Add("@OD_Carat", SqlDbType.NVarChar).Value = OD_Carat
            cmd.Parameters.Add("@OD_Stones_Qty", SqlDbType.NVarChar).Value = OD_Stones_Qty
            cmd.Parameters.Add("@OD_Carat_Price", SqlDbType.NVarChar).Value = OD_Carat_Price
            cmd.Parameters.Add("@OD_Specs", SqlDbType.NVarChar).Value = OD_Specs

            CS_Prefix = DG.Item(27, i).Value.ToString
            CS_Carat = DG.Item(28, i).Value.ToString
            If CS_Carat = "" Then CS_Carat = "0"
            CS_Stones_Qty = DG.Item(29, i).Value.ToString
            If CS_Stones_Qty = "" Then CS_Stones_Qty = "0"
            CS_Carat_Price = DG.Item(30, i).Value.ToString
            If CS_Carat_Price = "" Then CS_Carat_Price = "0"
            CS_Specs = DG.Item(31, i).Value.ToString

            cmd.Parameters.Add("@Prefix3", SqlDbType.NVarChar).Value = CS_Prefix
            cmd.Parameters.Add("@CS_Carat", SqlDbType.NVarChar).Value = CS_Carat
            cmd.Parameters.Add("@CS_Stones_Qty", SqlDbType.NVarChar).Value = CS_Stones_Qty
            cmd.Parameters.Add("@CS_Carat_Price", SqlDbType.NVarChar).Value = CS_Carat_Price
            cmd.Parameters.Add("@CS_Specs", SqlDbType.NVarChar).Value = CS_Specs

            ' Quantity sits in column 32, right after the last stone group, and defaults to "0".
            Qty = DG.Item(32, i).Value.ToString
            If Qty = "" Then Qty = "0"
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = Qty
            cmd.Parameters.Add("@Return_Flag", SqlDbType.NVarChar).Value = ""
            cmd.Parameters.Add("@Gold_Ounce", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Silver_Ounce", SqlDbType.NVarChar).Value = "0"

            ' Every row goes to whichever warehouse is showing in CB_Warehouse when the button is
            ' clicked.
            cmd.Parameters.Add("@warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text

            Dim W_Gold_18K_Cost, W_Gold_Others_Cost As String


            ' Temporary copies are converted so that the original weights, already bound to
            ' parameters above, keep their typed values.
            Dim Temp_Weight_Gold, Temp_Weight_Gold2 As String
            Temp_Weight_Gold = G_Weight_Gold
            Temp_Weight_Gold2 = G_Weight_Gold2

            W_Gold_18K_Cost = "0"
            W_Gold_Others_Cost = "0"

            'For Cost
            If G_Stock_Type = "18K" Then
                W_Gold_18K_Cost = CDbl(G_Weight_Gold) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type = "14K" Then
                ' The string weight is implicitly turned into a number for the arithmetic, and the
                ' result is stored back as text.
                Temp_Weight_Gold = ((Temp_Weight_Gold * 585) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type = "9K" Then
                Temp_Weight_Gold = ((Temp_Weight_Gold * 375) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type = "21K" Then
                Temp_Weight_Gold = ((Temp_Weight_Gold * 875) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type = "22K" Then
                Temp_Weight_Gold = ((Temp_Weight_Gold * 916) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type = "24K" Then
                Temp_Weight_Gold = ((Temp_Weight_Gold * 999.99) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type = "Silver" Then
                W_Gold_Others_Cost = CDbl(W_Gold_Others_Cost) + CDbl(Temp_Weight_Gold)
            End If

            ' The second metal goes through the same conversion and is added to the same running
            ' totals. For example, 10 g of 18K plus 3 g of 9K gives 10 + 3*375/750 = 11.5.
            If G_Stock_Type2 = "18K" Then
                W_Gold_18K_Cost = CDbl(G_Weight_Gold2) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type2 = "14K" Then
                Temp_Weight_Gold2 = ((Temp_Weight_Gold2 * 585) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold2) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type2 = "9K" Then
                Temp_Weight_Gold2 = ((Temp_Weight_Gold2 * 375) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold2) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type2 = "21K" Then
                Temp_Weight_Gold2 = ((Temp_Weight_Gold2 * 875) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold2) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type2 = "22K" Then
                Temp_Weight_Gold2 = ((Temp_Weight_Gold2 * 916) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold2) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type2 = "24K" Then
                Temp_Weight_Gold2 = ((Temp_Weight_Gold2 * 999.99) / 750)
                W_Gold_18K_Cost = CDbl(Temp_Weight_Gold2) + CDbl(W_Gold_18K_Cost)
            ElseIf G_Stock_Type2 = "Silver" Then
                W_Gold_Others_Cost = CDbl(W_Gold_Others_Cost) + CDbl(Temp_Weight_Gold2)
            End If

            ' Both totals are saved as text. They are 0 when neither metal type matched.
            cmd.Parameters.Add("@T_Equivalent_Gold_18K", SqlDbType.NVarChar).Value = W_Gold_18K_Cost
            cmd.Parameters.Add("@T_Equivalent_Silver_952", SqlDbType.NVarChar).Value = W_Gold_Others_Cost

            ' Columns 33 to 38 are the cost parts, and each defaults to "0" so it can be summed
            ' safely.
            X_Total_Labor = DG.Item(33, i).Value.ToString
            If X_Total_Labor = "" Then X_Total_Labor = "0"
            Y_Total_Diamond_Stones = DG.Item(34, i).Value.ToString
            If Y_Total_Diamond_Stones = "" Then Y_Total_Diamond_Stones = "0"
            Y_Polish = DG.Item(35, i).Value.ToString
            If Y_Polish = "" Then Y_Polish = "0"
            Y_Settings = DG.Item(36, i).Value.ToString
            If Y_Settings = "" Then Y_Settings = "0"
            Y_Other1 = DG.Item(37, i).Value.ToString
            If Y_Other1 = "" Then Y_Other1 = "0"
            Y_Other2 = DG.Item(38, i).Value.ToString
            If Y_Other2 = "" Then Y_Other2 = "0"
            ' Adds up the six cost parts. For example, labor 100, stones 250.5, polish 20,
            ' settings 0, other1 0 and other2 0 give 370.5. A non-numeric entry stops the import
            ' with a conversion error.
            X_Subtotal_1 = (CDbl(X_Total_Labor) + CDbl(Y_Total_Diamond_Stones) + CDbl(Y_Polish) + CDbl(Y_Settings) + CDbl(Y_Other1) + CDbl(Y_Other2))
            cmd.Parameters.Add("@T_Total_Labor", SqlDbType.NVarChar).Value = X_Total_Labor
            cmd.Parameters.Add("@T_Total_Diamonds_Stones", SqlDbType.NVarChar).Value = Y_Total_Diamond_Stones
            cmd.Parameters.Add("@T_Polish", SqlDbType.NVarChar).Value = Y_Polish
            cmd.Parameters.Add("@T_Settings", SqlDbType.NVarChar).Value = Y_Settings
            cmd.Parameters.Add("@T_Other1", SqlDbType.NVarChar).Value = Y_Other1
            cmd.Parameters.Add("@T_Other2", SqlDbType.NVarChar).Value = Y_Other2
            ' The computed sum is stored as the overall cost, while the six parts are stored as
            ' typed.
            cmd.Parameters.Add("@T_Overall_Cost", SqlDbType.NVarChar).Value = X_Subtotal_1

            ' Total cost, profit percentage and total selling are taken from the sheet as given,
            ' with blanks as "0". They are not worked out again from the overall cost.
            X_Total_Cost_Gold_Stock = DG.Item(39, i).Value.ToString
            If X_Total_Cost_Gold_Stock = "" Then X_Total_Cost_Gold_Stock = "0"
            Y_Profit_Percentage = DG.Item(40, i).Value.ToString
            If Y_Profit_Percentage = "" Then Y_Profit_Percentage = "0"
            Y_Total_Selling = DG.Item(41, i).Value.ToString
            If Y_Total_Selling = "" Then Y_Total_Selling = "0"
            cmd.Parameters.Add("@T_Total_Cost", SqlDbType.NVarChar).Value = X_Total_Cost_Gold_Stock
            cmd.Parameters.Add("@T_Profit_Percentage", SqlDbType.NVarChar).Value = Y_Profit_Percentage
            cmd.Parameters.Add("@T_Total_Selling", SqlDbType.NVarChar).Value = Y_Total_Selling

            ' The fixed prices and remarks are not defaulted, so blank cells are stored as empty
            ' strings.
            X_Fixed_Cost_Price = DG.Item(42, i).Value.ToString
            X_Fixed_Selling_Price = DG.Item(43, i).Value.ToString
            cmd.Parameters.Add("@Fixed_Cost_Price", SqlDbType.NVarChar).Value = X_Fixed_Cost_Price
            cmd.Parameters.Add("@Fixed_Selling_Price", SqlDbType.NVarChar).Value = X_Fixed_Selling_Price
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = DG.Item(44, i).Value.ToString

            ' The connection is opened for each row separately. The Finally block closes it even
            ' when the insert throws, so the next click starts with a closed connection, and the
            ' exception still ends the import.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            i = i + 1
        Loop
        ' This is reached only if every row inserted without an exception. Closing the form then
        ' runs the FormClosing handler below.
        Cls_Other_Functions.LocalizedMsgBox("Import successfully Done")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disposes the form from within its own closing event, which releases the grid and the other
    ''' controls once the window shuts. GC.Collect asks for a full garbage collection right away.
    ''' </summary>
    Private Sub Frm_Import_Excel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        GC.Collect()
        MyBase.Dispose()
    End Sub

End Class
