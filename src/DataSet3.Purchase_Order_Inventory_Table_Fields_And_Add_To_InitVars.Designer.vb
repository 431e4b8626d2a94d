Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_Order_InventoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of Purchase_Order_InventoryRow)
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnPO_Type As Global.System.Data.DataColumn
        
        Private columnPO_TOTAL_COST As Global.System.Data.DataColumn
        
        Private columnPO_TOTAL_SELLING As Global.System.Data.DataColumn
        
        Private columnTotal_Labor_Cost_Price As Global.System.Data.DataColumn
        
        Private columnSupplier_Invoice As Global.System.Data.DataColumn
        
        Private columnPO_REMARKS As Global.System.Data.DataColumn
        
        Private columnPO_PO_ID As Global.System.Data.DataColumn
        
        Private columnTotal_Weight_Gold_995 As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnS_ID As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnPrefix As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnCT_ID As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnSub_Category As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnFixed_Selling_Price As Global.System.Data.DataColumn
        
        Private columnItem_Type As Global.System.Data.DataColumn
        
        Private columnImage_File_Name As Global.System.Data.DataColumn
        
        Private columnImage_File_Directory As Global.System.Data.DataColumn
        
        Private columnDelete_Flag As Global.System.Data.DataColumn
        
        Private columnDelete_Date As Global.System.Data.DataColumn
        
        Private columnModified_By As Global.System.Data.DataColumn
        
        Private columnInventory_Type As Global.System.Data.DataColumn
        
        Private columnG_Item_Type As Global.System.Data.DataColumn
        
        Private columnG_Stock_Type As Global.System.Data.DataColumn
        
        Private columnG_Weight_Gold As Global.System.Data.DataColumn
        
        Private columnG_Loss As Global.System.Data.DataColumn
        
        Private columnG_Stock_Type2 As Global.System.Data.DataColumn
        
        Private columnG_Weight_Gold2 As Global.System.Data.DataColumn
        
        Private columnG_Loss2 As Global.System.Data.DataColumn
        
        Private columnG_Size As Global.System.Data.DataColumn
        
        Private columnG_Color As Global.System.Data.DataColumn
        
        Private columnG_Labor_Cost_Fixed As Global.System.Data.DataColumn
        
        Private columnG_Labor_Cost_Price As Global.System.Data.DataColumn
        
        Private columnG_Labor_Selling_Fixed As Global.System.Data.DataColumn
        
        Private columnG_Labor_Selling_Price As Global.System.Data.DataColumn
        
        Private columnG_Set_Pieces As Global.System.Data.DataColumn
        
        Private columnG_Margin_Profit As Global.System.Data.DataColumn
        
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
        
        Private columnT_Ounce As Global.System.Data.DataColumn
        
        Private columnPOD_ID As Global.System.Data.DataColumn
        
        Private columnPO_ID As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnReturn_Flag As Global.System.Data.DataColumn
        
        Private columndelete_by As Global.System.Data.DataColumn
        
        Private columnCounter As Global.System.Data.DataColumn
        
        Private columnEmployee As Global.System.Data.DataColumn
        
        Private columnLast_Modified As Global.System.Data.DataColumn
        
        Private columnGold_Ounce As Global.System.Data.DataColumn
        
        Private columnSilver_Ounce As Global.System.Data.DataColumn
        
        Private columnHighlight As Global.System.Data.DataColumn
        
        Private columnFixed_Cost_Price As Global.System.Data.DataColumn
        
        Private columnQty_Inv As Global.System.Data.DataColumn
        
        Private columnMD_Carat_Price As Global.System.Data.DataColumn
        
        Private columnOD_Carat_Price As Global.System.Data.DataColumn
        
        Private columnCS_Carat_Price As Global.System.Data.DataColumn
        
        Private columnLine1 As Global.System.Data.DataColumn
        
        Private columnLine2 As Global.System.Data.DataColumn
        
        Private columnLine3 As Global.System.Data.DataColumn
        
        Private columnLine4 As Global.System.Data.DataColumn
        
        Private columnLine5 As Global.System.Data.DataColumn
        
        Private columnLine6 As Global.System.Data.DataColumn
        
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
        
        Private columnImage2 As Global.System.Data.DataColumn
        
        Private columnLabor_Gram_A As Global.System.Data.DataColumn
        
        Private columnLabor_Gram_B As Global.System.Data.DataColumn
        
        Private columnExternal_Ref_Number As Global.System.Data.DataColumn
        
        Private columnExternal_URL As Global.System.Data.DataColumn
        
        Private columnEquivalent_Platinum As Global.System.Data.DataColumn
        
        Private columnPlatinum_Ounce As Global.System.Data.DataColumn
        
        Private columnT_Equivalent_Platinum As Global.System.Data.DataColumn
        
        Private columnShow_Catalog As Global.System.Data.DataColumn
        
        Private columnT_Overall_Selling As Global.System.Data.DataColumn
        
        Private columnCollection As Global.System.Data.DataColumn
        
        Private columnShopify_Post As Global.System.Data.DataColumn
        
        Private columnShopify_Product_ID As Global.System.Data.DataColumn
        
        Private columnModel As Global.System.Data.DataColumn
        
        Private columnShopify_Variant_ID As Global.System.Data.DataColumn
        
        Private columnImage_DB As Global.System.Data.DataColumn
        
        Private columnSecondary_Currency_Flag As Global.System.Data.DataColumn
        
        Private columnT_Other3 As Global.System.Data.DataColumn
        
        Private columnT_Other4 As Global.System.Data.DataColumn
        
        Private columnT_Other5 As Global.System.Data.DataColumn
        
        Private columnT_Other6 As Global.System.Data.DataColumn
        
        Private columnT_Other7 As Global.System.Data.DataColumn
        
        Private columnG_Tagged_Weight_Gold As Global.System.Data.DataColumn
        
        Private columnG_Tagged_Weight_Gold2 As Global.System.Data.DataColumn
        
        Private columnDefault_Discount As Global.System.Data.DataColumn
        
        Private columnQty_Pending As Global.System.Data.DataColumn
        
        Private columnWeight_Pending As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Line1 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Line2 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Line3 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Line4 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Stock_Type1 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Weight1 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Stock_Type2 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text_Weight2 As Global.System.Data.DataColumn
        
        Private columnDimensions1 As Global.System.Data.DataColumn
        
        Private columnDimensions2 As Global.System.Data.DataColumn
        
        Private columnDimensions3 As Global.System.Data.DataColumn
        
        Private columnInv_ST_MID As Global.System.Data.DataColumn
        
        Private columnSkip_Weight_Calculations As Global.System.Data.DataColumn
        
        Private columnT_Profit_Percentage_WS As Global.System.Data.DataColumn
        
        Private columnT_Total_Selling_WS As Global.System.Data.DataColumn
        
        Private columnAppraisal_Remarks As Global.System.Data.DataColumn
        
        Private columnAppraisal_Details As Global.System.Data.DataColumn
        
        Private columnVirtual_Cost_Price As Global.System.Data.DataColumn
        
        Private columnVirtual_Cost_Perecentage As Global.System.Data.DataColumn
        
        Private columnImage_DB2 As Global.System.Data.DataColumn
        
        Private columnImage_DB_Image As Global.System.Data.DataColumn
        
        Private columnGold_External_Calculation As Global.System.Data.DataColumn
        
        Private columnWeight_Before_Loss As Global.System.Data.DataColumn
        
        Private columnOrigin As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnImage2_DB As Global.System.Data.DataColumn
        
        Private columnImage3_DB As Global.System.Data.DataColumn
        
        Private columnBrand As Global.System.Data.DataColumn
        
        Private columnItem_Group As Global.System.Data.DataColumn
        
        Private columnT_Total_Cost_before_Margin As Global.System.Data.DataColumn
        
        Private columnT_Total_Cost_Margin_Increase As Global.System.Data.DataColumn
        
        Private columnRef_Number As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_Order_InventoryRowDeleting As Purchase_Order_InventoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_Order_InventoryRowDeleted As Purchase_Order_InventoryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPurchase_Order_InventoryRow(ByVal row As Purchase_Order_InventoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPurchase_Order_InventoryRow( _
                    ByVal Name As String,  _
                    ByVal PO_Type As String,  _
                    ByVal PO_TOTAL_COST As Decimal,  _
                    ByVal PO_TOTAL_SELLING As Decimal,  _
                    ByVal Total_Labor_Cost_Price As Decimal,  _
                    ByVal Supplier_Invoice As String,  _
                    ByVal PO_REMARKS As String,  _
                    ByVal PO_PO_ID As Decimal,  _
                    ByVal Total_Weight_Gold_995 As Decimal,  _
                    ByVal S_ID As Decimal,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Prefix As String,  _
                    ByVal Barcode As String,  _
                    ByVal CT_ID As Decimal,  _
                    ByVal Category As String,  _
                    ByVal Sub_Category As String,  _
                    ByVal Description As String,  _
                    ByVal Fixed_Selling_Price As String,  _
                    ByVal Item_Type As String,  _
                    ByVal Image_File_Name As String,  _
                    ByVal Image_File_Directory As String,  _
                    ByVal Delete_Flag As String,  _
                    ByVal Delete_Date As Date,  _
                    ByVal Modified_By As String,  _
                    ByVal Inventory_Type As String,  _
                    ByVal G_Item_Type As String,  _
                    ByVal G_Stock_Type As String,  _
                    ByVal G_Weight_Gold As Decimal,  _
                    ByVal G_Loss As Decimal,  _
                    ByVal G_Stock_Type2 As String,  _
                    ByVal G_Weight_Gold2 As Decimal,  _
                    ByVal G_Loss2 As Decimal,  _
                    ByVal G_Size As String,  _
                    ByVal G_Color As String,  _
                    ByVal G_Labor_Cost_Fixed As Decimal,  _
                    ByVal G_Labor_Cost_Price As Decimal,  _
                    ByVal G_Labor_Selling_Fixed As Decimal,  _
                    ByVal G_Labor_Selling_Price As Decimal,  _
                    ByVal G_Set_Pieces As String,  _
                    ByVal G_Margin_Profit As Decimal,  _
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
                    ByVal T_Ounce As Decimal,  _
                    ByVal POD_ID As Decimal,  _
                    ByVal PO_ID As Decimal,  _
                    ByVal Qty As Decimal,  _
                    ByVal Return_Flag As String,  _
                    ByVal delete_by As String,  _
                    ByVal Counter As String,  _
                    ByVal Employee As String,  _
                    ByVal Last_Modified As Date,  _
                    ByVal Gold_Ounce As Decimal,  _
                    ByVal Silver_Ounce As Decimal,  _
                    ByVal Highlight As String,  _
                    ByVal Fixed_Cost_Price As String,  _
                    ByVal Qty_Inv As Decimal,  _
                    ByVal MD_Carat_Price As Decimal,  _
                    ByVal OD_Carat_Price As Decimal,  _
                    ByVal CS_Carat_Price As Decimal,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Line4 As String,  _
                    ByVal Line5 As String,  _
                    ByVal Line6 As String,  _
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
                    ByVal Image2 As String,  _
                    ByVal Labor_Gram_A As String,  _
                    ByVal Labor_Gram_B As String,  _
                    ByVal External_Ref_Number As String,  _
                    ByVal External_URL As String,  _
                    ByVal Equivalent_Platinum As Decimal,  _
                    ByVal Platinum_Ounce As Decimal,  _
                    ByVal T_Equivalent_Platinum As Decimal,  _
                    ByVal Show_Catalog As String,  _
                    ByVal T_Overall_Selling As Decimal,  _
                    ByVal Collection As String,  _
                    ByVal Shopify_Post As String,  _
                    ByVal Shopify_Product_ID As String,  _
                    ByVal Model As String,  _
                    ByVal Shopify_Variant_ID As String,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Secondary_Currency_Flag As String,  _
                    ByVal T_Other3 As Decimal,  _
                    ByVal T_Other4 As Decimal,  _
                    ByVal T_Other5 As Decimal,  _
                    ByVal T_Other6 As Decimal,  _
                    ByVal T_Other7 As Decimal,  _
                    ByVal G_Tagged_Weight_Gold As Decimal,  _
                    ByVal G_Tagged_Weight_Gold2 As Decimal,  _
                    ByVal Default_Discount As Decimal,  _
                    ByVal Qty_Pending As Decimal,  _
                    ByVal Weight_Pending As Decimal,  _
                    ByVal Invoice_Text_Line1 As String,  _
                    ByVal Invoice_Text_Line2 As String,  _
                    ByVal Invoice_Text_Line3 As String,  _
                    ByVal Invoice_Text_Line4 As String,  _
                    ByVal Invoice_Text_Stock_Type1 As String,  _
                    ByVal Invoice_Text_Weight1 As String,  _
                    ByVal Invoice_Text_Stock_Type2 As String,  _
                    ByVal Invoice_Text_Weight2 As String,  _
                    ByVal Dimensions1 As String,  _
                    ByVal Dimensions2 As String,  _
                    ByVal Dimensions3 As String,  _
                    ByVal Inv_ST_MID As Decimal,  _
                    ByVal Skip_Weight_Calculations As String,  _
                    ByVal T_Profit_Percentage_WS As Decimal,  _
                    ByVal T_Total_Selling_WS As Decimal,  _
                    ByVal Appraisal_Remarks As String,  _
                    ByVal Appraisal_Details As String,  _
                    ByVal Virtual_Cost_Price As Decimal,  _
                    ByVal Virtual_Cost_Perecentage As Decimal,  _
                    ByVal Image_DB2() As Byte,  _
                    ByVal Image_DB_Image() As Byte,  _
                    ByVal Gold_External_Calculation As String,  _
                    ByVal Weight_Before_Loss As Decimal,  _
                    ByVal Origin As String,  _
                    ByVal Location As String,  _
                    ByVal Image2_DB() As Byte,  _
                    ByVal Image3_DB() As Byte,  _
                    ByVal Brand As String,  _
                    ByVal Item_Group As String,  _
                    ByVal T_Total_Cost_before_Margin As Decimal,  _
                    ByVal T_Total_Cost_Margin_Increase As Decimal,  _
                    ByVal Ref_Number As String) As Purchase_Order_InventoryRow
            Dim rowPurchase_Order_InventoryRow As Purchase_Order_InventoryRow = CType(Me.NewRow,Purchase_Order_InventoryRow)
            Dim columnValuesArray() As Object = New Object() {Name, PO_Type, PO_TOTAL_COST, PO_TOTAL_SELLING, Total_Labor_Cost_Price, Supplier_Invoice, PO_REMARKS, PO_PO_ID, Total_Weight_Gold_995, Nothing, S_ID, Entry_Date, Prefix, Barcode, CT_ID, Category, Sub_Category, Description, Fixed_Selling_Price, Item_Type, Image_File_Name, Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Inventory_Type, G_Item_Type, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, G_Color, G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Set_Pieces, G_Margin_Profit, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, T_Ounce, POD_ID, PO_ID, Qty, Return_Flag, delete_by, Counter, Employee, Last_Modified, Gold_Ounce, Silver_Ounce, Highlight, Fixed_Cost_Price, Qty_Inv, MD_Carat_Price, OD_Carat_Price, CS_Carat_Price, Line1, Line2, Line3, Line4, Line5, Line6, Prefix1, Prefix2, Prefix3, T_Polish, T_Settings, T_Other1, T_Other2, Remarks, warehouse, MD_Specs, OD_Specs, CS_Specs, Image2, Labor_Gram_A, Labor_Gram_B, External_Ref_Number, External_URL, Equivalent_Platinum, Platinum_Ounce, T_Equivalent_Platinum, Show_Catalog, T_Overall_Selling, Collection, Shopify_Post, Shopify_Product_ID, Model, Shopify_Variant_ID, Image_DB, Secondary_Currency_Flag, T_Other3, T_Other4, T_Other5, T_Other6, T_Other7, G_Tagged_Weight_Gold, G_Tagged_Weight_Gold2, Default_Discount, Qty_Pending, Weight_Pending, Invoice_Text_Line1, Invoice_Text_Line2, Invoice_Text_Line3, Invoice_Text_Line4, Invoice_Text_Stock_Type1, Invoice_Text_Weight1, Invoice_Text_Stock_Type2, Invoice_Text_Weight2, Dimensions1, Dimensions2, Dimensions3, Inv_ST_MID, Skip_Weight_Calculations, T_Profit_Percentage_WS, T_Total_Selling_WS, Appraisal_Remarks, Appraisal_Details, Virtual_Cost_Price, Virtual_Cost_Perecentage, Image_DB2, Image_DB_Image, Gold_External_Calculation, Weight_Before_Loss, Origin, Location, Image2_DB, Image3_DB, Brand, Item_Group, T_Total_Cost_before_Margin, T_Total_Cost_Margin_Increase, Ref_Number}
            rowPurchase_Order_InventoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPurchase_Order_InventoryRow)
            Return rowPurchase_Order_InventoryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Purchase_Order_InventoryDataTable = CType(MyBase.Clone,Purchase_Order_InventoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Purchase_Order_InventoryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnName = Me.Columns("Name")
            Me.columnPO_Type = Me.Columns("PO_Type")
            Me.columnPO_TOTAL_COST = Me.Columns("PO_TOTAL_COST")
            Me.columnPO_TOTAL_SELLING = Me.Columns("PO_TOTAL_SELLING")
            Me.columnTotal_Labor_Cost_Price = Me.Columns("Total_Labor_Cost_Price")
            Me.columnSupplier_Invoice = Me.Columns("Supplier_Invoice")
            Me.columnPO_REMARKS = Me.Columns("PO_REMARKS")
            Me.columnPO_PO_ID = Me.Columns("PO_PO_ID")
            Me.columnTotal_Weight_Gold_995 = Me.Columns("Total_Weight_Gold_995")
            Me.columnID = Me.Columns("ID")
            Me.columnS_ID = Me.Columns("S_ID")
            Me.columnEntry_Date = Me.Columns("Entry_Date")
            Me.columnPrefix = Me.Columns("Prefix")
            Me.columnBarcode = Me.Columns("Barcode")
            Me.columnCT_ID = Me.Columns("CT_ID")
            Me.columnCategory = Me.Columns("Category")
            Me.columnSub_Category = Me.Columns("Sub_Category")
            Me.columnDescription = Me.Columns("Description")
            Me.columnFixed_Selling_Price = Me.Columns("Fixed_Selling_Price")
            Me.columnItem_Type = Me.Columns("Item_Type")
            Me.columnImage_File_Name = Me.Columns("Image_File_Name")
            Me.columnImage_File_Directory = Me.Columns("Image_File_Directory")
            Me.columnDelete_Flag = Me.Columns("Delete_Flag")
            Me.columnDelete_Date = Me.Columns("Delete_Date")
            Me.columnModified_By = Me.Columns("Modified_By")
            Me.columnInventory_Type = Me.Columns("Inventory_Type")
            Me.columnG_Item_Type = Me.Columns("G_Item_Type")
            Me.columnG_Stock_Type = Me.Columns("G_Stock_Type")
            Me.columnG_Weight_Gold = Me.Columns("G_Weight_Gold")
            Me.columnG_Loss = Me.Columns("G_Loss")
            Me.columnG_Stock_Type2 = Me.Columns("G_Stock_Type2")
            Me.columnG_Weight_Gold2 = Me.Columns("G_Weight_Gold2")
            Me.columnG_Loss2 = Me.Columns("G_Loss2")
            Me.columnG_Size = Me.Columns("G_Size")
            Me.columnG_Color = Me.Columns("G_Color")
            Me.columnG_Labor_Cost_Fixed = Me.Columns("G_Labor_Cost_Fixed")
            Me.columnG_Labor_Cost_Price = Me.Columns("G_Labor_Cost_Price")
            Me.columnG_Labor_Selling_Fixed = Me.Columns("G_Labor_Selling_Fixed")
            Me.columnG_Labor_Selling_Price = Me.Columns("G_Labor_Selling_Price")
            Me.columnG_Set_Pieces = Me.Columns("G_Set_Pieces")
            Me.columnG_Margin_Profit = Me.Columns("G_Margin_Profit")
            Me.columnMD_Carat = Me.Columns("MD_Carat")
            Me.columnMD_Stones_Qty = Me.Columns("MD_Stones_Qty")
            Me.columnOD_Carat = Me.Columns("OD_Carat")
            Me.columnOD_Stones_Qty = Me.Columns("OD_Stones_Qty")
            Me.columnCS_Carat = Me.Columns("CS_Carat")
            Me.columnCS_Stones_Qty = Me.Columns("CS_Stones_Qty")
            Me.columnT_Equivalent_Gold_18K = Me.Columns("T_Equivalent_Gold_18K")
            Me.columnT_Equivalent_Silver_952 = Me.Columns("T_Equivalent_Silver_952")
            Me.columnT_Total_Labor = Me.Columns("T_Total_Labor")
            Me.columnT_Total_Diamonds_Stones = Me.Columns("T_Total_Diamonds_Stones")
            Me.columnT_Overall_Cost = Me.Columns("T_Overall_Cost")
            Me.columnT_Total_Cost = Me.Columns("T_Total_Cost")
            Me.columnT_Profit_Percentage = Me.Columns("T_Profit_Percentage")
            Me.columnT_Total_Selling = Me.Columns("T_Total_Selling")
            Me.columnT_Ounce = Me.Columns("T_Ounce")
            Me.columnPOD_ID = Me.Columns("POD_ID")
            Me.columnPO_ID = Me.Columns("PO_ID")
            Me.columnQty = Me.Columns("Qty")
            Me.columnReturn_Flag = Me.Columns("Return_Flag")
            Me.columndelete_by = Me.Columns("delete_by")
            Me.columnCounter = Me.Columns("Counter")
            Me.columnEmployee = Me.Columns("Employee")
            Me.columnLast_Modified = Me.Columns("Last_Modified")
            Me.columnGold_Ounce = Me.Columns("Gold_Ounce")
            Me.columnSilver_Ounce = Me.Columns("Silver_Ounce")
            Me.columnHighlight = Me.Columns("Highlight")
            Me.columnFixed_Cost_Price = Me.Columns("Fixed_Cost_Price")
            Me.columnQty_Inv = Me.Columns("Qty_Inv")
            Me.columnMD_Carat_Price = Me.Columns("MD_Carat_Price")
            Me.columnOD_Carat_Price = Me.Columns("OD_Carat_Price")
            Me.columnCS_Carat_Price = Me.Columns("CS_Carat_Price")
            Me.columnLine1 = Me.Columns("Line1")
            Me.columnLine2 = Me.Columns("Line2")
            Me.columnLine3 = Me.Columns("Line3")
            Me.columnLine4 = Me.Columns("Line4")
            Me.columnLine5 = Me.Columns("Line5")
            Me.columnLine6 = Me.Columns("Line6")
            Me.columnPrefix1 = Me.Columns("Prefix1")
            Me.columnPrefix2 = Me.Columns("Prefix2")
            Me.columnPrefix3 = Me.Columns("Prefix3")
            Me.columnT_Polish = Me.Columns("T_Polish")
            Me.columnT_Settings = Me.Columns("T_Settings")
            Me.columnT_Other1 = Me.Columns("T_Other1")
            Me.columnT_Other2 = Me.Columns("T_Other2")
            Me.columnRemarks = Me.Columns("Remarks")
            Me.columnwarehouse = Me.Columns("warehouse")
            Me.columnMD_Specs = Me.Columns("MD_Specs")
            Me.columnOD_Specs = Me.Columns("OD_Specs")
            Me.columnCS_Specs = Me.Columns("CS_Specs")
            Me.columnImage2 = Me.Columns("Image2")
            Me.columnLabor_Gram_A = Me.Columns("Labor_Gram_A")
            Me.columnLabor_Gram_B = Me.Columns("Labor_Gram_B")
            Me.columnExternal_Ref_Number = Me.Columns("External_Ref_Number")
            Me.columnExternal_URL = Me.Columns("External_URL")
            Me.columnEquivalent_Platinum = Me.Columns("Equivalent_Platinum")
            Me.columnPlatinum_Ounce = Me.Columns("Platinum_Ounce")
            Me.columnT_Equivalent_Platinum = Me.Columns("T_Equivalent_Platinum")
            Me.columnShow_Catalog = Me.Columns("Show_Catalog")
            Me.columnT_Overall_Selling = Me.Columns("T_Overall_Selling")
            Me.columnCollection = Me.Columns("Collection")
            Me.columnShopify_Post = Me.Columns("Shopify_Post")
            Me.columnShopify_Product_ID = Me.Columns("Shopify_Product_ID")
            Me.columnModel = Me.Columns("Model")
            Me.columnShopify_Variant_ID = Me.Columns("Shopify_Variant_ID")
            Me.columnImage_DB = Me.Columns("Image_DB")
            Me.columnSecondary_Currency_Flag = Me.Columns("Secondary_Currency_Flag")
            Me.columnT_Other3 = Me.Columns("T_Other3")
            Me.columnT_Other4 = Me.Columns("T_Other4")
            Me.columnT_Other5 = Me.Columns("T_Other5")
            Me.columnT_Other6 = Me.Columns("T_Other6")
            Me.columnT_Other7 = Me.Columns("T_Other7")
            Me.columnG_Tagged_Weight_Gold = Me.Columns("G_Tagged_Weight_Gold")
            Me.columnG_Tagged_Weight_Gold2 = Me.Columns("G_Tagged_Weight_Gold2")
            Me.columnDefault_Discount = Me.Columns("Default_Discount")
            Me.columnQty_Pending = Me.Columns("Qty_Pending")
            Me.columnWeight_Pending = Me.Columns("Weight_Pending")
            Me.columnInvoice_Text_Line1 = Me.Columns("Invoice_Text_Line1")
            Me.columnInvoice_Text_Line2 = Me.Columns("Invoice_Text_Line2")
            Me.columnInvoice_Text_Line3 = Me.Columns("Invoice_Text_Line3")
            Me.columnInvoice_Text_Line4 = Me.Columns("Invoice_Text_Line4")
            Me.columnInvoice_Text_Stock_Type1 = Me.Columns("Invoice_Text_Stock_Type1")
            Me.columnInvoice_Text_Weight1 = Me.Columns("Invoice_Text_Weight1")
            Me.columnInvoice_Text_Stock_Type2 = Me.Columns("Invoice_Text_Stock_Type2")
            Me.columnInvoice_Text_Weight2 = Me.Columns("Invoice_Text_Weight2")
            Me.columnDimensions1 = Me.Columns("Dimensions1")
            Me.columnDimensions2 = Me.Columns("Dimensions2")
            Me.columnDimensions3 = Me.Columns("Dimensions3")
            Me.columnInv_ST_MID = Me.Columns("Inv_ST_MID")
            Me.columnSkip_Weight_Calculations = Me.Columns("Skip_Weight_Calculations")
            Me.columnT_Profit_Percentage_WS = Me.Columns("T_Profit_Percentage_WS")
            Me.columnT_Total_Selling_WS = Me.Columns("T_Total_Selling_WS")
            Me.columnAppraisal_Remarks = Me.Columns("Appraisal_Remarks")
            Me.columnAppraisal_Details = Me.Columns("Appraisal_Details")
            Me.columnVirtual_Cost_Price = Me.Columns("Virtual_Cost_Price")
            Me.columnVirtual_Cost_Perecentage = Me.Columns("Virtual_Cost_Perecentage")
            Me.columnImage_DB2 = Me.Columns("Image_DB2")
            Me.columnImage_DB_Image = Me.Columns("Image_DB_Image")
            Me.columnGold_External_Calculation = Me.Columns("Gold_External_Calculation")
            Me.columnWeight_Before_Loss = Me.Columns("Weight_Before_Loss")
            Me.columnOrigin = Me.Columns("Origin")
            Me.columnLocation = Me.Columns("Location")
            Me.columnImage2_DB = Me.Columns("Image2_DB")
            Me.columnImage3_DB = Me.Columns("Image3_DB")
            Me.columnBrand = Me.Columns("Brand")
            Me.columnItem_Group = Me.Columns("Item_Group")
            Me.columnT_Total_Cost_before_Margin = Me.Columns("T_Total_Cost_before_Margin")
            Me.columnT_Total_Cost_Margin_Increase = Me.Columns("T_Total_Cost_Margin_Increase")
            Me.columnRef_Number = Me.Columns("Ref_Number")
        End Sub
        
    End Class
    
End Class
