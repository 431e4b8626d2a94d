Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Purchase_OrderRow)
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnTotal_Cost_Price As Global.System.Data.DataColumn
        
        Private columnPO_Type As Global.System.Data.DataColumn
        
        Private columnPO_TOTAL_COST As Global.System.Data.DataColumn
        
        Private columnPO_TOTAL_SELLING As Global.System.Data.DataColumn
        
        Private columnTotal_Labor_Cost_Price As Global.System.Data.DataColumn
        
        Private columnSupplier_Invoice As Global.System.Data.DataColumn
        
        Private columnPO_REMARKS As Global.System.Data.DataColumn
        
        Private columnPO_PO_ID As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnPO_ID As Global.System.Data.DataColumn
        
        Private columnS_ID As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnRef_Number As Global.System.Data.DataColumn
        
        Private columnCarat As Global.System.Data.DataColumn
        
        Private columnCut As Global.System.Data.DataColumn
        
        Private columnClarity As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnCT_ID As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStone_Type As Global.System.Data.DataColumn
        
        Private columnStone_Size As Global.System.Data.DataColumn
        
        Private columnST_A_ID As Global.System.Data.DataColumn
        
        Private columnStones_Qty As Global.System.Data.DataColumn
        
        Private columnPurchase_Price_Carat As Global.System.Data.DataColumn
        
        Private columnDiscount_Cost As Global.System.Data.DataColumn
        
        Private columnPurchase_Price_Carat_After_Discount As Global.System.Data.DataColumn
        
        Private columnStone_Cost_Price As Global.System.Data.DataColumn
        
        Private columnTotal_Cost_Price1 As Global.System.Data.DataColumn
        
        Private columnSelling_Price_Carat As Global.System.Data.DataColumn
        
        Private columnDiscount_Selling As Global.System.Data.DataColumn
        
        Private columnSelling_Price_Carat_After_Discount As Global.System.Data.DataColumn
        
        Private columnStone_Selling_Price As Global.System.Data.DataColumn
        
        Private columnTotal_Selling_Price As Global.System.Data.DataColumn
        
        Private columnCertificate_Flag As Global.System.Data.DataColumn
        
        Private columnCertificate_Type As Global.System.Data.DataColumn
        
        Private columnCertificate_Number As Global.System.Data.DataColumn
        
        Private columnCachette_Number As Global.System.Data.DataColumn
        
        Private columnImage_File_Name As Global.System.Data.DataColumn
        
        Private columnImage_File_Directory As Global.System.Data.DataColumn
        
        Private columnDelete_Flag As Global.System.Data.DataColumn
        
        Private columnDelete_Date As Global.System.Data.DataColumn
        
        Private columnModified_By As Global.System.Data.DataColumn
        
        Private columnWeight_Gold As Global.System.Data.DataColumn
        
        Private columnStock_Type As Global.System.Data.DataColumn
        
        Private columnSize As Global.System.Data.DataColumn
        
        Private columnItem_Type As Global.System.Data.DataColumn
        
        Private columnLabor_Cost_Price As Global.System.Data.DataColumn
        
        Private columnLabor_Selling_Price As Global.System.Data.DataColumn
        
        Private columnMargin_Profit As Global.System.Data.DataColumn
        
        Private columnSet_Pieces As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnTotal_Gold As Global.System.Data.DataColumn
        
        Private columnTotal_Labor As Global.System.Data.DataColumn
        
        Private columnloss As Global.System.Data.DataColumn
        
        Private columnLabor_Cost_Fixed As Global.System.Data.DataColumn
        
        Private columnLabor_Selling_Fixed As Global.System.Data.DataColumn
        
        Private columnG_Stock_Type As Global.System.Data.DataColumn
        
        Private columnG_Weight_Gold As Global.System.Data.DataColumn
        
        Private columnG_Loss As Global.System.Data.DataColumn
        
        Private columnG_Stock_Type2 As Global.System.Data.DataColumn
        
        Private columnG_Weight_Gold2 As Global.System.Data.DataColumn
        
        Private columnG_Loss2 As Global.System.Data.DataColumn
        
        Private columnG_Size As Global.System.Data.DataColumn
        
        Private columnG_Color As Global.System.Data.DataColumn
        
        Private columnMD_Carat As Global.System.Data.DataColumn
        
        Private columnMD_Stones_Qty As Global.System.Data.DataColumn
        
        Private columnOD_Carat As Global.System.Data.DataColumn
        
        Private columnOD_Stones_Qty As Global.System.Data.DataColumn
        
        Private columnCS_Carat As Global.System.Data.DataColumn
        
        Private columnCS_Stones_Qty As Global.System.Data.DataColumn
        
        Private columnT_Equivalent_Gold_18K As Global.System.Data.DataColumn
        
        Private columnT_Equivalent_Silver_952 As Global.System.Data.DataColumn
        
        Private columnT_Total_Labor As Global.System.Data.DataColumn
        
        Private columnT_Total_Diamonds_Stones As Global.System.Data.DataColumn
        
        Private columnT_Overall_Cost As Global.System.Data.DataColumn
        
        Private columnT_Total_Cost As Global.System.Data.DataColumn
        
        Private columnT_Profit_Percentage As Global.System.Data.DataColumn
        
        Private columnT_Total_Selling As Global.System.Data.DataColumn
        
        Private columnMD_Carat_Price As Global.System.Data.DataColumn
        
        Private columnOD_Carat_Price As Global.System.Data.DataColumn
        
        Private columnCS_Carat_Price As Global.System.Data.DataColumn
        
        Private columnPrefix1 As Global.System.Data.DataColumn
        
        Private columnPrefix2 As Global.System.Data.DataColumn
        
        Private columnPrefix3 As Global.System.Data.DataColumn
        
        Private columnT_Polish As Global.System.Data.DataColumn
        
        Private columnT_Settings As Global.System.Data.DataColumn
        
        Private columnT_Other1 As Global.System.Data.DataColumn
        
        Private columnT_Other2 As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnwarehouse As Global.System.Data.DataColumn
        
        Private columnMD_Specs As Global.System.Data.DataColumn
        
        Private columnOD_Specs As Global.System.Data.DataColumn
        
        Private columnCS_Specs As Global.System.Data.DataColumn
        
        Private columnExisting_Barcode_Flag As Global.System.Data.DataColumn
        
        Private columnLabor_Gram_A As Global.System.Data.DataColumn
        
        Private columnLabor_Gram_B As Global.System.Data.DataColumn
        
        Private columnFL As Global.System.Data.DataColumn
        
        Private columnFinish_Cut As Global.System.Data.DataColumn
        
        Private columnShades As Global.System.Data.DataColumn
        
        Private columnFinish_Polish As Global.System.Data.DataColumn
        
        Private columnFinish_Symmetry As Global.System.Data.DataColumn
        
        Private columnNoStones_Flag As Global.System.Data.DataColumn
        
        Private columnShape_Directory As Global.System.Data.DataColumn
        
        Private columnExternal_URL As Global.System.Data.DataColumn
        
        Private columnExternal_Ref_Number As Global.System.Data.DataColumn
        
        Private columnPlatinum_Ounce As Global.System.Data.DataColumn
        
        Private columnT_Equivalent_Platinum As Global.System.Data.DataColumn
        
        Private columnCollection As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnShopify_Product_ID As Global.System.Data.DataColumn
        
        Private columnShopify_Variant_ID As Global.System.Data.DataColumn
        
        Private columnImage_DB As Global.System.Data.DataColumn
        
        Private columnSecondary_Currency_Flag As Global.System.Data.DataColumn
        
        Private columnT_Other3 As Global.System.Data.DataColumn
        
        Private columnT_Other4 As Global.System.Data.DataColumn
        
        Private columnT_Other5 As Global.System.Data.DataColumn
        
        Private columnT_Other6 As Global.System.Data.DataColumn
        
        Private columnT_Other7 As Global.System.Data.DataColumn
        
        Private columnDefault_Discount As Global.System.Data.DataColumn
        
        Private columnDimension_Length As Global.System.Data.DataColumn
        
        Private columnDimension_Width As Global.System.Data.DataColumn
        
        Private columnDimension_Depth As Global.System.Data.DataColumn
        
        Private columnDimensions As Global.System.Data.DataColumn
        
        Private columnDimensions1 As Global.System.Data.DataColumn
        
        Private columnDimensions2 As Global.System.Data.DataColumn
        
        Private columnDimensions3 As Global.System.Data.DataColumn
        
        Private columnT_Profit_Percentage_WS As Global.System.Data.DataColumn
        
        Private columnT_Total_Selling_WS As Global.System.Data.DataColumn
        
        Private columnTotal_Weight_Gold_995 As Global.System.Data.DataColumn
        
        Private columnSell_Stone_Per_Piece As Global.System.Data.DataColumn
        
        Private columnVirtual_Cost_Price As Global.System.Data.DataColumn
        
        Private columnVirtual_Cost_Perecentage As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnParcel As Global.System.Data.DataColumn
        
        Private columnWeight_Before_Loss As Global.System.Data.DataColumn
        
        Private columnEntry_Date1 As Global.System.Data.DataColumn
        
        Private columnTD_Percentage As Global.System.Data.DataColumn
        
        Private columnTable_Percentage As Global.System.Data.DataColumn
        
        Private columnLaser As Global.System.Data.DataColumn
        
        Private columnOrigin As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_OrderRowDeleting As Purchase_OrderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_OrderRowDeleted As Purchase_OrderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPurchase_OrderRow(ByVal row As Purchase_OrderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPurchase_OrderRow( _
                    ByVal Name As String,  _
                    ByVal Total_Cost_Price As Decimal,  _
                    ByVal PO_Type As String,  _
                    ByVal PO_TOTAL_COST As Decimal,  _
                    ByVal PO_TOTAL_SELLING As Decimal,  _
                    ByVal Total_Labor_Cost_Price As Decimal,  _
                    ByVal Supplier_Invoice As String,  _
                    ByVal PO_REMARKS As String,  _
                    ByVal PO_PO_ID As Decimal,  _
                    ByVal PO_ID As Decimal,  _
                    ByVal S_ID As Decimal,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Ref_Number As String,  _
                    ByVal Carat As String,  _
                    ByVal Cut As String,  _
                    ByVal Clarity As String,  _
                    ByVal Color As String,  _
                    ByVal CT_ID As Decimal,  _
                    ByVal Category As String,  _
                    ByVal Description As String,  _
                    ByVal Stone_Type As String,  _
                    ByVal Stone_Size As String,  _
                    ByVal ST_A_ID As Decimal,  _
                    ByVal Stones_Qty As String,  _
                    ByVal Purchase_Price_Carat As Decimal,  _
                    ByVal Discount_Cost As Decimal,  _
                    ByVal Purchase_Price_Carat_After_Discount As Decimal,  _
                    ByVal Stone_Cost_Price As Decimal,  _
                    ByVal Total_Cost_Price1 As Decimal,  _
                    ByVal Selling_Price_Carat As Decimal,  _
                    ByVal Discount_Selling As Decimal,  _
                    ByVal Selling_Price_Carat_After_Discount As Decimal,  _
                    ByVal Stone_Selling_Price As Decimal,  _
                    ByVal Total_Selling_Price As Decimal,  _
                    ByVal Certificate_Flag As String,  _
                    ByVal Certificate_Type As String,  _
                    ByVal Certificate_Number As String,  _
                    ByVal Cachette_Number As String,  _
                    ByVal Image_File_Name As String,  _
                    ByVal Image_File_Directory As String,  _
                    ByVal Delete_Flag As String,  _
                    ByVal Delete_Date As Date,  _
                    ByVal Modified_By As String,  _
                    ByVal Weight_Gold As Decimal,  _
                    ByVal Stock_Type As String,  _
                    ByVal Size As String,  _
                    ByVal Item_Type As String,  _
                    ByVal Labor_Cost_Price As Decimal,  _
                    ByVal Labor_Selling_Price As Decimal,  _
                    ByVal Margin_Profit As Decimal,  _
                    ByVal Set_Pieces As String,  _
                    ByVal Qty As Decimal,  _
                    ByVal Total_Gold As Decimal,  _
                    ByVal Total_Labor As Decimal,  _
                    ByVal loss As Decimal,  _
                    ByVal Labor_Cost_Fixed As Decimal,  _
                    ByVal Labor_Selling_Fixed As Decimal,  _
                    ByVal G_Stock_Type As String,  _
                    ByVal G_Weight_Gold As Decimal,  _
                    ByVal G_Loss As Decimal,  _
                    ByVal G_Stock_Type2 As String,  _
                    ByVal G_Weight_Gold2 As Decimal,  _
                    ByVal G_Loss2 As Decimal,  _
                    ByVal G_Size As String,  _
                    ByVal G_Color As String,  _
                    ByVal MD_Carat As String,  _
                    ByVal MD_Stones_Qty As String,  _
                    ByVal OD_Carat As String,  _
                    ByVal OD_Stones_Qty As String,  _
                    ByVal CS_Carat As String,  _
                    ByVal CS_Stones_Qty As String,  _
                    ByVal T_Equivalent_Gold_18K As Decimal,  _
                    ByVal T_Equivalent_Silver_952 As Decimal,  _
                    ByVal T_Total_Labor As Decimal,  _
                    ByVal T_Total_Diamonds_Stones As Decimal,  _
                    ByVal T_Overall_Cost As Decimal,  _
                    ByVal T_Total_Cost As Decimal,  _
                    ByVal T_Profit_Percentage As Decimal,  _
                    ByVal T_Total_Selling As Decimal,  _
                    ByVal MD_Carat_Price As Decimal,  _
                    ByVal OD_Carat_Price As Decimal,  _
                    ByVal CS_Carat_Price As Decimal,  _
                    ByVal Prefix1 As String,  _
                    ByVal Prefix2 As String,  _
                    ByVal Prefix3 As String,  _
                    ByVal T_Polish As Decimal,  _
                    ByVal T_Settings As Decimal,  _
                    ByVal T_Other1 As Decimal,  _
                    ByVal T_Other2 As Decimal,  _
                    ByVal Remarks As String,  _
                    ByVal warehouse As String,  _
                    ByVal MD_Specs As String,  _
                    ByVal OD_Specs As String,  _
                    ByVal CS_Specs As String,  _
                    ByVal Existing_Barcode_Flag As String,  _
                    ByVal Labor_Gram_A As String,  _
                    ByVal Labor_Gram_B As String,  _
                    ByVal FL As String,  _
                    ByVal Finish_Cut As String,  _
                    ByVal Shades As String,  _
                    ByVal Finish_Polish As String,  _
                    ByVal Finish_Symmetry As String,  _
                    ByVal NoStones_Flag As String,  _
                    ByVal Shape_Directory As String,  _
                    ByVal External_URL As String,  _
                    ByVal External_Ref_Number As String,  _
                    ByVal Platinum_Ounce As Decimal,  _
                    ByVal T_Equivalent_Platinum As Decimal,  _
                    ByVal Collection As String,  _
                    ByVal Model As String,  _
                    ByVal Shopify_Product_ID As String,  _
                    ByVal Shopify_Variant_ID As String,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Secondary_Currency_Flag As String,  _
                    ByVal T_Other3 As Decimal,  _
                    ByVal T_Other4 As Decimal,  _
                    ByVal T_Other5 As Decimal,  _
                    ByVal T_Other6 As Decimal,  _
                    ByVal T_Other7 As Decimal,  _
                    ByVal Default_Discount As Decimal,  _
                    ByVal Dimension_Length As String,  _
                    ByVal Dimension_Width As String,  _
                    ByVal Dimension_Depth As String,  _
                    ByVal Dimensions As String,  _
                    ByVal Dimensions1 As String,  _
                    ByVal Dimensions2 As String,  _
                    ByVal Dimensions3 As String,  _
                    ByVal T_Profit_Percentage_WS As Decimal,  _
                    ByVal T_Total_Selling_WS As Decimal,  _
                    ByVal Total_Weight_Gold_995 As Decimal,  _
                    ByVal Sell_Stone_Per_Piece As String,  _
                    ByVal Virtual_Cost_Price As Decimal,  _
                    ByVal Virtual_Cost_Perecentage As Decimal,  _
                    ByVal Unit As String,  _
                    ByVal Parcel As String,  _
                    ByVal Weight_Before_Loss As Decimal,  _
                    ByVal Entry_Date1 As Date,  _
                    ByVal TD_Percentage As String,  _
                    ByVal Table_Percentage As String,  _
                    ByVal Laser As String,  _
                    ByVal Origin As String,  _
                    ByVal Location As String) As Purchase_OrderRow
            Dim rowPurchase_OrderRow As Purchase_OrderRow = CType(Me.NewRow,Purchase_OrderRow)
            Dim columnValuesArray() As Object = New Object() {Name, Total_Cost_Price, PO_Type, PO_TOTAL_COST, PO_TOTAL_SELLING, Total_Labor_Cost_Price, Supplier_Invoice, PO_REMARKS, PO_PO_ID, Nothing, PO_ID, S_ID, Entry_Date, Ref_Number, Carat, Cut, Clarity, Color, CT_ID, Category, Description, Stone_Type, Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, Stone_Cost_Price, Total_Cost_Price1, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Stone_Selling_Price, Total_Selling_Price, Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, Image_File_Name, Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Weight_Gold, Stock_Type, Size, Item_Type, Labor_Cost_Price, Labor_Selling_Price, Margin_Profit, Set_Pieces, Qty, Total_Gold, Total_Labor, loss, Labor_Cost_Fixed, Labor_Selling_Fixed, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, G_Color, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, MD_Carat_Price, OD_Carat_Price, CS_Carat_Price, Prefix1, Prefix2, Prefix3, T_Polish, T_Settings, T_Other1, T_Other2, Remarks, warehouse, MD_Specs, OD_Specs, CS_Specs, Existing_Barcode_Flag, Labor_Gram_A, Labor_Gram_B, FL, Finish_Cut, Shades, Finish_Polish, Finish_Symmetry, NoStones_Flag, Shape_Directory, External_URL, External_Ref_Number, Platinum_Ounce, T_Equivalent_Platinum, Collection, Model, Shopify_Product_ID, Shopify_Variant_ID, Image_DB, Secondary_Currency_Flag, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, Default_Discount, Dimension_Length, Dimension_Width, Dimension_Depth, Dimensions, Dimensions1, Dimensions2, Dimensions3, T_Profit_Percentage_WS, T_Total_Selling_WS, Total_Weight_Gold_995, Sell_Stone_Per_Piece, Virtual_Cost_Price, Virtual_Cost_Perecentage, Unit, Parcel, Weight_Before_Loss, Entry_Date1, TD_Percentage, Table_Percentage, Laser, Origin, Location}
            rowPurchase_OrderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPurchase_OrderRow)
            Return rowPurchase_OrderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Purchase_OrderDataTable = CType(MyBase.Clone,Purchase_OrderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Purchase_OrderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnName = MyBase.Columns("Name")
            Me.columnTotal_Cost_Price = MyBase.Columns("Total_Cost_Price")
            Me.columnPO_Type = MyBase.Columns("PO_Type")
            Me.columnPO_TOTAL_COST = MyBase.Columns("PO_TOTAL_COST")
            Me.columnPO_TOTAL_SELLING = MyBase.Columns("PO_TOTAL_SELLING")
            Me.columnTotal_Labor_Cost_Price = MyBase.Columns("Total_Labor_Cost_Price")
            Me.columnSupplier_Invoice = MyBase.Columns("Supplier_Invoice")
            Me.columnPO_REMARKS = MyBase.Columns("PO_REMARKS")
            Me.columnPO_PO_ID = MyBase.Columns("PO_PO_ID")
            Me.columnID = MyBase.Columns("ID")
            Me.columnPO_ID = MyBase.Columns("PO_ID")
            Me.columnS_ID = MyBase.Columns("S_ID")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnRef_Number = MyBase.Columns("Ref_Number")
            Me.columnCarat = MyBase.Columns("Carat")
            Me.columnCut = MyBase.Columns("Cut")
            Me.columnClarity = MyBase.Columns("Clarity")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnCT_ID = MyBase.Columns("CT_ID")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStone_Type = MyBase.Columns("Stone_Type")
            Me.columnStone_Size = MyBase.Columns("Stone_Size")
            Me.columnST_A_ID = MyBase.Columns("ST_A_ID")
            Me.columnStones_Qty = MyBase.Columns("Stones_Qty")
            Me.columnPurchase_Price_Carat = MyBase.Columns("Purchase_Price_Carat")
            Me.columnDiscount_Cost = MyBase.Columns("Discount_Cost")
            Me.columnPurchase_Price_Carat_After_Discount = MyBase.Columns("Purchase_Price_Carat_After_Discount")
            Me.columnStone_Cost_Price = MyBase.Columns("Stone_Cost_Price")
            Me.columnTotal_Cost_Price1 = MyBase.Columns("Total_Cost_Price1")
            Me.columnSelling_Price_Carat = MyBase.Columns("Selling_Price_Carat")
            Me.columnDiscount_Selling = MyBase.Columns("Discount_Selling")
            Me.columnSelling_Price_Carat_After_Discount = MyBase.Columns("Selling_Price_Carat_After_Discount")
            Me.columnStone_Selling_Price = MyBase.Columns("Stone_Selling_Price")
            Me.columnTotal_Selling_Price = MyBase.Columns("Total_Selling_Price")
            Me.columnCertificate_Flag = MyBase.Columns("Certificate_Flag")
            Me.columnCertificate_Type = MyBase.Columns("Certificate_Type")
            Me.columnCertificate_Number = MyBase.Columns("Certificate_Number")
            Me.columnCachette_Number = MyBase.Columns("Cachette_Number")
            Me.columnImage_File_Name = MyBase.Columns("Image_File_Name")
            Me.columnImage_File_Directory = MyBase.Columns("Image_File_Directory")
            Me.columnDelete_Flag = MyBase.Columns("Delete_Flag")
            Me.columnDelete_Date = MyBase.Columns("Delete_Date")
            Me.columnModified_By = MyBase.Columns("Modified_By")
            Me.columnWeight_Gold = MyBase.Columns("Weight_Gold")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnSize = MyBase.Columns("Size")
            Me.columnItem_Type = MyBase.Columns("Item_Type")
            Me.columnLabor_Cost_Price = MyBase.Columns("Labor_Cost_Price")
            Me.columnLabor_Selling_Price = MyBase.Columns("Labor_Selling_Price")
            Me.columnMargin_Profit = MyBase.Columns("Margin_Profit")
            Me.columnSet_Pieces = MyBase.Columns("Set_Pieces")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTotal_Gold = MyBase.Columns("Total_Gold")
            Me.columnTotal_Labor = MyBase.Columns("Total_Labor")
            Me.columnloss = MyBase.Columns("loss")
            Me.columnLabor_Cost_Fixed = MyBase.Columns("Labor_Cost_Fixed")
            Me.columnLabor_Selling_Fixed = MyBase.Columns("Labor_Selling_Fixed")
            Me.columnG_Stock_Type = MyBase.Columns("G_Stock_Type")
            Me.columnG_Weight_Gold = MyBase.Columns("G_Weight_Gold")
            Me.columnG_Loss = MyBase.Columns("G_Loss")
            Me.columnG_Stock_Type2 = MyBase.Columns("G_Stock_Type2")
            Me.columnG_Weight_Gold2 = MyBase.Columns("G_Weight_Gold2")
            Me.columnG_Loss2 = MyBase.Columns("G_Loss2")
            Me.columnG_Size = MyBase.Columns("G_Size")
            Me.columnG_Color = MyBase.Columns("G_Color")
            Me.columnMD_Carat = MyBase.Columns("MD_Carat")
            Me.columnMD_Stones_Qty = MyBase.Columns("MD_Stones_Qty")
            Me.columnOD_Carat = MyBase.Columns("OD_Carat")
            Me.columnOD_Stones_Qty = MyBase.Columns("OD_Stones_Qty")
            Me.columnCS_Carat = MyBase.Columns("CS_Carat")
            Me.columnCS_Stones_Qty = MyBase.Columns("CS_Stones_Qty")
            Me.columnT_Equivalent_Gold_18K = MyBase.Columns("T_Equivalent_Gold_18K")
            Me.columnT_Equivalent_Silver_952 = MyBase.Columns("T_Equivalent_Silver_952")
            Me.columnT_Total_Labor = MyBase.Columns("T_Total_Labor")
            Me.columnT_Total_Diamonds_Stones = MyBase.Columns("T_Total_Diamonds_Stones")
            Me.columnT_Overall_Cost = MyBase.Columns("T_Overall_Cost")
            Me.columnT_Total_Cost = MyBase.Columns("T_Total_Cost")
            Me.columnT_Profit_Percentage = MyBase.Columns("T_Profit_Percentage")
            Me.columnT_Total_Selling = MyBase.Columns("T_Total_Selling")
            Me.columnMD_Carat_Price = MyBase.Columns("MD_Carat_Price")
            Me.columnOD_Carat_Price = MyBase.Columns("OD_Carat_Price")
            Me.columnCS_Carat_Price = MyBase.Columns("CS_Carat_Price")
            Me.columnPrefix1 = MyBase.Columns("Prefix1")
            Me.columnPrefix2 = MyBase.Columns("Prefix2")
            Me.columnPrefix3 = MyBase.Columns("Prefix3")
            Me.columnT_Polish = MyBase.Columns("T_Polish")
            Me.columnT_Settings = MyBase.Columns("T_Settings")
            Me.columnT_Other1 = MyBase.Columns("T_Other1")
            Me.columnT_Other2 = MyBase.Columns("T_Other2")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnwarehouse = MyBase.Columns("warehouse")
            Me.columnMD_Specs = MyBase.Columns("MD_Specs")
            Me.columnOD_Specs = MyBase.Columns("OD_Specs")
            Me.columnCS_Specs = MyBase.Columns("CS_Specs")
            Me.columnExisting_Barcode_Flag = MyBase.Columns("Existing_Barcode_Flag")
            Me.columnLabor_Gram_A = MyBase.Columns("Labor_Gram_A")
            Me.columnLabor_Gram_B = MyBase.Columns("Labor_Gram_B")
            Me.columnFL = MyBase.Columns("FL")
            Me.columnFinish_Cut = MyBase.Columns("Finish_Cut")
            Me.columnShades = MyBase.Columns("Shades")
            Me.columnFinish_Polish = MyBase.Columns("Finish_Polish")
            Me.columnFinish_Symmetry = MyBase.Columns("Finish_Symmetry")
            Me.columnNoStones_Flag = MyBase.Columns("NoStones_Flag")
            Me.columnShape_Directory = MyBase.Columns("Shape_Directory")
            Me.columnExternal_URL = MyBase.Columns("External_URL")
            Me.columnExternal_Ref_Number = MyBase.Columns("External_Ref_Number")
            Me.columnPlatinum_Ounce = MyBase.Columns("Platinum_Ounce")
            Me.columnT_Equivalent_Platinum = MyBase.Columns("T_Equivalent_Platinum")
            Me.columnCollection = MyBase.Columns("Collection")
            Me.columnModel = MyBase.Columns("Model")
            Me.columnShopify_Product_ID = MyBase.Columns("Shopify_Product_ID")
            Me.columnShopify_Variant_ID = MyBase.Columns("Shopify_Variant_ID")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnSecondary_Currency_Flag = MyBase.Columns("Secondary_Currency_Flag")
            Me.columnT_Other3 = MyBase.Columns("T_Other3")
            Me.columnT_Other4 = MyBase.Columns("T_Other4")
            Me.columnT_Other5 = MyBase.Columns("T_Other5")
            Me.columnT_Other6 = MyBase.Columns("T_Other6")
            Me.columnT_Other7 = MyBase.Columns("T_Other7")
            Me.columnDefault_Discount = MyBase.Columns("Default_Discount")
            Me.columnDimension_Length = MyBase.Columns("Dimension_Length")
            Me.columnDimension_Width = MyBase.Columns("Dimension_Width")
            Me.columnDimension_Depth = MyBase.Columns("Dimension_Depth")
            Me.columnDimensions = MyBase.Columns("Dimensions")
            Me.columnDimensions1 = MyBase.Columns("Dimensions1")
            Me.columnDimensions2 = MyBase.Columns("Dimensions2")
            Me.columnDimensions3 = MyBase.Columns("Dimensions3")
            Me.columnT_Profit_Percentage_WS = MyBase.Columns("T_Profit_Percentage_WS")
            Me.columnT_Total_Selling_WS = MyBase.Columns("T_Total_Selling_WS")
            Me.columnTotal_Weight_Gold_995 = MyBase.Columns("Total_Weight_Gold_995")
            Me.columnSell_Stone_Per_Piece = MyBase.Columns("Sell_Stone_Per_Piece")
            Me.columnVirtual_Cost_Price = MyBase.Columns("Virtual_Cost_Price")
            Me.columnVirtual_Cost_Perecentage = MyBase.Columns("Virtual_Cost_Perecentage")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnParcel = MyBase.Columns("Parcel")
            Me.columnWeight_Before_Loss = MyBase.Columns("Weight_Before_Loss")
            Me.columnEntry_Date1 = MyBase.Columns("Entry_Date1")
            Me.columnTD_Percentage = MyBase.Columns("TD_Percentage")
            Me.columnTable_Percentage = MyBase.Columns("Table_Percentage")
            Me.columnLaser = MyBase.Columns("Laser")
            Me.columnOrigin = MyBase.Columns("Origin")
            Me.columnLocation = MyBase.Columns("Location")
        End Sub
        
    End Class
    
End Class
