Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Purchase_OrderRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnTotal_Cost_Price = New Global.System.Data.DataColumn("Total_Cost_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Cost_Price)
            Me.columnPO_Type = New Global.System.Data.DataColumn("PO_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_Type)
            Me.columnPO_TOTAL_COST = New Global.System.Data.DataColumn("PO_TOTAL_COST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_TOTAL_COST)
            Me.columnPO_TOTAL_SELLING = New Global.System.Data.DataColumn("PO_TOTAL_SELLING", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_TOTAL_SELLING)
            Me.columnTotal_Labor_Cost_Price = New Global.System.Data.DataColumn("Total_Labor_Cost_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Labor_Cost_Price)
            Me.columnSupplier_Invoice = New Global.System.Data.DataColumn("Supplier_Invoice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplier_Invoice)
            Me.columnPO_REMARKS = New Global.System.Data.DataColumn("PO_REMARKS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_REMARKS)
            Me.columnPO_PO_ID = New Global.System.Data.DataColumn("PO_PO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_PO_ID)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnPO_ID = New Global.System.Data.DataColumn("PO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_ID)
            Me.columnS_ID = New Global.System.Data.DataColumn("S_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_ID)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnRef_Number = New Global.System.Data.DataColumn("Ref_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_Number)
            Me.columnCarat = New Global.System.Data.DataColumn("Carat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarat)
            Me.columnCut = New Global.System.Data.DataColumn("Cut", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCut)
            Me.columnClarity = New Global.System.Data.DataColumn("Clarity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClarity)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnCT_ID = New Global.System.Data.DataColumn("CT_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCT_ID)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStone_Type = New Global.System.Data.DataColumn("Stone_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStone_Type)
            Me.columnStone_Size = New Global.System.Data.DataColumn("Stone_Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStone_Size)
            Me.columnST_A_ID = New Global.System.Data.DataColumn("ST_A_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnST_A_ID)
            Me.columnStones_Qty = New Global.System.Data.DataColumn("Stones_Qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStones_Qty)
            Me.columnPurchase_Price_Carat = New Global.System.Data.DataColumn("Purchase_Price_Carat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchase_Price_Carat)
            Me.columnDiscount_Cost = New Global.System.Data.DataColumn("Discount_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Cost)
            Me.columnPurchase_Price_Carat_After_Discount = New Global.System.Data.DataColumn("Purchase_Price_Carat_After_Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchase_Price_Carat_After_Discount)
            Me.columnStone_Cost_Price = New Global.System.Data.DataColumn("Stone_Cost_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStone_Cost_Price)
            Me.columnTotal_Cost_Price1 = New Global.System.Data.DataColumn("Total_Cost_Price1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Cost_Price1)
            Me.columnSelling_Price_Carat = New Global.System.Data.DataColumn("Selling_Price_Carat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelling_Price_Carat)
            Me.columnDiscount_Selling = New Global.System.Data.DataColumn("Discount_Selling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Selling)
            Me.columnSelling_Price_Carat_After_Discount = New Global.System.Data.DataColumn("Selling_Price_Carat_After_Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelling_Price_Carat_After_Discount)
            Me.columnStone_Selling_Price = New Global.System.Data.DataColumn("Stone_Selling_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStone_Selling_Price)
            Me.columnTotal_Selling_Price = New Global.System.Data.DataColumn("Total_Selling_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Selling_Price)
            Me.columnCertificate_Flag = New Global.System.Data.DataColumn("Certificate_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertificate_Flag)
            Me.columnCertificate_Type = New Global.System.Data.DataColumn("Certificate_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertificate_Type)
            Me.columnCertificate_Number = New Global.System.Data.DataColumn("Certificate_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertificate_Number)
            Me.columnCachette_Number = New Global.System.Data.DataColumn("Cachette_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCachette_Number)
            Me.columnImage_File_Name = New Global.System.Data.DataColumn("Image_File_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_Name)
            Me.columnImage_File_Directory = New Global.System.Data.DataColumn("Image_File_Directory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_Directory)
            Me.columnDelete_Flag = New Global.System.Data.DataColumn("Delete_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Flag)
            Me.columnDelete_Date = New Global.System.Data.DataColumn("Delete_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Date)
            Me.columnModified_By = New Global.System.Data.DataColumn("Modified_By", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModified_By)
            Me.columnWeight_Gold = New Global.System.Data.DataColumn("Weight_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Gold)
            Me.columnStock_Type = New Global.System.Data.DataColumn("Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStock_Type)
            Me.columnSize = New Global.System.Data.DataColumn("Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSize)
            Me.columnItem_Type = New Global.System.Data.DataColumn("Item_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_Type)
            Me.columnLabor_Cost_Price = New Global.System.Data.DataColumn("Labor_Cost_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Cost_Price)
            Me.columnLabor_Selling_Price = New Global.System.Data.DataColumn("Labor_Selling_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Selling_Price)
            Me.columnMargin_Profit = New Global.System.Data.DataColumn("Margin_Profit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMargin_Profit)
            Me.columnSet_Pieces = New Global.System.Data.DataColumn("Set_Pieces", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSet_Pieces)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTotal_Gold = New Global.System.Data.DataColumn("Total_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Gold)
            Me.columnTotal_Labor = New Global.System.Data.DataColumn("Total_Labor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Labor)
            Me.columnloss = New Global.System.Data.DataColumn("loss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloss)
            Me.columnLabor_Cost_Fixed = New Global.System.Data.DataColumn("Labor_Cost_Fixed", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Cost_Fixed)
            Me.columnLabor_Selling_Fixed = New Global.System.Data.DataColumn("Labor_Selling_Fixed", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Selling_Fixed)
            Me.columnG_Stock_Type = New Global.System.Data.DataColumn("G_Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Stock_Type)
            Me.columnG_Weight_Gold = New Global.System.Data.DataColumn("G_Weight_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Weight_Gold)
            Me.columnG_Loss = New Global.System.Data.DataColumn("G_Loss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Loss)
            Me.columnG_Stock_Type2 = New Global.System.Data.DataColumn("G_Stock_Type2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Stock_Type2)
            Me.columnG_Weight_Gold2 = New Global.System.Data.DataColumn("G_Weight_Gold2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Weight_Gold2)
            Me.columnG_Loss2 = New Global.System.Data.DataColumn("G_Loss2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Loss2)
            Me.columnG_Size = New Global.System.Data.DataColumn("G_Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Size)
            Me.columnG_Color = New Global.System.Data.DataColumn("G_Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Color)
            Me.columnMD_Carat = New Global.System.Data.DataColumn("MD_Carat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_Carat)
            Me.columnMD_Stones_Qty = New Global.System.Data.DataColumn("MD_Stones_Qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_Stones_Qty)
            Me.columnOD_Carat = New Global.System.Data.DataColumn("OD_Carat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD_Carat)
            Me.columnOD_Stones_Qty = New Global.System.Data.DataColumn("OD_Stones_Qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD_Stones_Qty)
            Me.columnCS_Carat = New Global.System.Data.DataColumn("CS_Carat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_Carat)
            Me.columnCS_Stones_Qty = New Global.System.Data.DataColumn("CS_Stones_Qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_Stones_Qty)
            Me.columnT_Equivalent_Gold_18K = New Global.System.Data.DataColumn("T_Equivalent_Gold_18K", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Equivalent_Gold_18K)
            Me.columnT_Equivalent_Silver_952 = New Global.System.Data.DataColumn("T_Equivalent_Silver_952", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Equivalent_Silver_952)
            Me.columnT_Total_Labor = New Global.System.Data.DataColumn("T_Total_Labor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Labor)
            Me.columnT_Total_Diamonds_Stones = New Global.System.Data.DataColumn("T_Total_Diamonds_Stones", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Diamonds_Stones)
            Me.columnT_Overall_Cost = New Global.System.Data.DataColumn("T_Overall_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Overall_Cost)
            Me.columnT_Total_Cost = New Global.System.Data.DataColumn("T_Total_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Cost)
            Me.columnT_Profit_Percentage = New Global.System.Data.DataColumn("T_Profit_Percentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Profit_Percentage)
            Me.columnT_Total_Selling = New Global.System.Data.DataColumn("T_Total_Selling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Selling)
            Me.columnMD_Carat_Price = New Global.System.Data.DataColumn("MD_Carat_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_Carat_Price)
            Me.columnOD_Carat_Price = New Global.System.Data.DataColumn("OD_Carat_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD_Carat_Price)
            Me.columnCS_Carat_Price = New Global.System.Data.DataColumn("CS_Carat_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_Carat_Price)
            Me.columnPrefix1 = New Global.System.Data.DataColumn("Prefix1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefix1)
            Me.columnPrefix2 = New Global.System.Data.DataColumn("Prefix2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefix2)
            Me.columnPrefix3 = New Global.System.Data.DataColumn("Prefix3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefix3)
            Me.columnT_Polish = New Global.System.Data.DataColumn("T_Polish", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Polish)
            Me.columnT_Settings = New Global.System.Data.DataColumn("T_Settings", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Settings)
            Me.columnT_Other1 = New Global.System.Data.DataColumn("T_Other1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Other1)
            Me.columnT_Other2 = New Global.System.Data.DataColumn("T_Other2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Other2)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnwarehouse = New Global.System.Data.DataColumn("warehouse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwarehouse)
            Me.columnMD_Specs = New Global.System.Data.DataColumn("MD_Specs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_Specs)
            Me.columnOD_Specs = New Global.System.Data.DataColumn("OD_Specs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD_Specs)
            Me.columnCS_Specs = New Global.System.Data.DataColumn("CS_Specs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_Specs)
            Me.columnExisting_Barcode_Flag = New Global.System.Data.DataColumn("Existing_Barcode_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExisting_Barcode_Flag)
            Me.columnLabor_Gram_A = New Global.System.Data.DataColumn("Labor_Gram_A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Gram_A)
            Me.columnLabor_Gram_B = New Global.System.Data.DataColumn("Labor_Gram_B", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Gram_B)
            Me.columnFL = New Global.System.Data.DataColumn("FL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFL)
            Me.columnFinish_Cut = New Global.System.Data.DataColumn("Finish_Cut", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish_Cut)
            Me.columnShades = New Global.System.Data.DataColumn("Shades", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShades)
            Me.columnFinish_Polish = New Global.System.Data.DataColumn("Finish_Polish", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish_Polish)
            Me.columnFinish_Symmetry = New Global.System.Data.DataColumn("Finish_Symmetry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish_Symmetry)
            Me.columnNoStones_Flag = New Global.System.Data.DataColumn("NoStones_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoStones_Flag)
            Me.columnShape_Directory = New Global.System.Data.DataColumn("Shape_Directory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShape_Directory)
            Me.columnExternal_URL = New Global.System.Data.DataColumn("External_URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternal_URL)
            Me.columnExternal_Ref_Number = New Global.System.Data.DataColumn("External_Ref_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternal_Ref_Number)
            Me.columnPlatinum_Ounce = New Global.System.Data.DataColumn("Platinum_Ounce", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlatinum_Ounce)
            Me.columnT_Equivalent_Platinum = New Global.System.Data.DataColumn("T_Equivalent_Platinum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Equivalent_Platinum)
            Me.columnCollection = New Global.System.Data.DataColumn("Collection", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollection)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
            Me.columnShopify_Product_ID = New Global.System.Data.DataColumn("Shopify_Product_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShopify_Product_ID)
            Me.columnShopify_Variant_ID = New Global.System.Data.DataColumn("Shopify_Variant_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShopify_Variant_ID)
            Me.columnImage_DB = New Global.System.Data.DataColumn("Image_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB)
            Me.columnSecondary_Currency_Flag = New Global.System.Data.DataColumn("Secondary_Currency_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecondary_Currency_Flag)
            Me.columnT_Other3 = New Global.System.Data.DataColumn("T_Other3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Other3)
            Me.columnT_Other4 = New Global.System.Data.DataColumn("T_Other4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Other4)
            Me.columnT_Other5 = New Global.System.Data.DataColumn("T_Other5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Other5)
            Me.columnT_Other6 = New Global.System.Data.DataColumn("T_Other6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Other6)
            Me.columnT_Other7 = New Global.System.Data.DataColumn("T_Other7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Other7)
            Me.columnDefault_Discount = New Global.System.Data.DataColumn("Default_Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefault_Discount)
            Me.columnDimension_Length = New Global.System.Data.DataColumn("Dimension_Length", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimension_Length)
            Me.columnDimension_Width = New Global.System.Data.DataColumn("Dimension_Width", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimension_Width)
            Me.columnDimension_Depth = New Global.System.Data.DataColumn("Dimension_Depth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimension_Depth)
            Me.columnDimensions = New Global.System.Data.DataColumn("Dimensions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensions)
            Me.columnDimensions1 = New Global.System.Data.DataColumn("Dimensions1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensions1)
            Me.columnDimensions2 = New Global.System.Data.DataColumn("Dimensions2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensions2)
            Me.columnDimensions3 = New Global.System.Data.DataColumn("Dimensions3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensions3)
            Me.columnT_Profit_Percentage_WS = New Global.System.Data.DataColumn("T_Profit_Percentage_WS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Profit_Percentage_WS)
            Me.columnT_Total_Selling_WS = New Global.System.Data.DataColumn("T_Total_Selling_WS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Selling_WS)
            Me.columnTotal_Weight_Gold_995 = New Global.System.Data.DataColumn("Total_Weight_Gold_995", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Weight_Gold_995)
            Me.columnSell_Stone_Per_Piece = New Global.System.Data.DataColumn("Sell_Stone_Per_Piece", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSell_Stone_Per_Piece)
            Me.columnVirtual_Cost_Price = New Global.System.Data.DataColumn("Virtual_Cost_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVirtual_Cost_Price)
            Me.columnVirtual_Cost_Perecentage = New Global.System.Data.DataColumn("Virtual_Cost_Perecentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVirtual_Cost_Perecentage)
            Me.columnUnit = New Global.System.Data.DataColumn("Unit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit)
            Me.columnParcel = New Global.System.Data.DataColumn("Parcel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParcel)
            Me.columnWeight_Before_Loss = New Global.System.Data.DataColumn("Weight_Before_Loss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Before_Loss)
            Me.columnEntry_Date1 = New Global.System.Data.DataColumn("Entry_Date1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date1)
            Me.columnTD_Percentage = New Global.System.Data.DataColumn("TD_Percentage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTD_Percentage)
            Me.columnTable_Percentage = New Global.System.Data.DataColumn("Table_Percentage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTable_Percentage)
            Me.columnLaser = New Global.System.Data.DataColumn("Laser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaser)
            Me.columnOrigin = New Global.System.Data.DataColumn("Origin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrigin)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnName.MaxLength = 50
            Me.columnPO_Type.MaxLength = 50
            Me.columnSupplier_Invoice.MaxLength = 50
            Me.columnPO_REMARKS.MaxLength = 350
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnRef_Number.MaxLength = 50
            Me.columnCarat.MaxLength = 50
            Me.columnCut.MaxLength = 50
            Me.columnClarity.MaxLength = 50
            Me.columnColor.MaxLength = 50
            Me.columnCategory.MaxLength = 500
            Me.columnDescription.MaxLength = 500
            Me.columnStone_Type.MaxLength = 50
            Me.columnStone_Size.MaxLength = 50
            Me.columnStones_Qty.MaxLength = 50
            Me.columnCertificate_Flag.MaxLength = 10
            Me.columnCertificate_Type.MaxLength = 50
            Me.columnCertificate_Number.MaxLength = 50
            Me.columnCachette_Number.MaxLength = 50
            Me.columnImage_File_Name.MaxLength = 1000
            Me.columnImage_File_Directory.MaxLength = 500
            Me.columnDelete_Flag.MaxLength = 10
            Me.columnModified_By.MaxLength = 50
            Me.columnStock_Type.MaxLength = 50
            Me.columnSize.MaxLength = 50
            Me.columnItem_Type.MaxLength = 50
            Me.columnSet_Pieces.MaxLength = 50
            Me.columnG_Stock_Type.MaxLength = 50
            Me.columnG_Stock_Type2.MaxLength = 50
            Me.columnG_Size.MaxLength = 50
            Me.columnG_Color.MaxLength = 50
            Me.columnMD_Carat.MaxLength = 50
            Me.columnMD_Stones_Qty.MaxLength = 50
            Me.columnOD_Carat.MaxLength = 50
            Me.columnOD_Stones_Qty.MaxLength = 50
            Me.columnCS_Carat.MaxLength = 50
            Me.columnCS_Stones_Qty.MaxLength = 50
            Me.columnPrefix1.MaxLength = 50
            Me.columnPrefix2.MaxLength = 50
            Me.columnPrefix3.MaxLength = 50
            Me.columnRemarks.MaxLength = 350
            Me.columnwarehouse.MaxLength = 50
            Me.columnMD_Specs.MaxLength = 50
            Me.columnOD_Specs.MaxLength = 50
            Me.columnCS_Specs.MaxLength = 50
            Me.columnExisting_Barcode_Flag.MaxLength = 10
            Me.columnLabor_Gram_A.MaxLength = 50
            Me.columnLabor_Gram_B.MaxLength = 50
            Me.columnFL.MaxLength = 50
            Me.columnFinish_Cut.MaxLength = 50
            Me.columnShades.MaxLength = 50
            Me.columnFinish_Polish.MaxLength = 50
            Me.columnFinish_Symmetry.MaxLength = 50
            Me.columnNoStones_Flag.MaxLength = 10
            Me.columnShape_Directory.MaxLength = 500
            Me.columnExternal_URL.MaxLength = 250
            Me.columnExternal_Ref_Number.MaxLength = 250
            Me.columnCollection.MaxLength = 50
            Me.columnModel.MaxLength = 50
            Me.columnShopify_Product_ID.MaxLength = 50
            Me.columnShopify_Variant_ID.MaxLength = 50
            Me.columnSecondary_Currency_Flag.MaxLength = 10
            Me.columnDimension_Length.MaxLength = 50
            Me.columnDimension_Width.MaxLength = 50
            Me.columnDimension_Depth.MaxLength = 50
            Me.columnDimensions.MaxLength = 50
            Me.columnDimensions1.MaxLength = 50
            Me.columnDimensions2.MaxLength = 50
            Me.columnDimensions3.MaxLength = 50
            Me.columnSell_Stone_Per_Piece.MaxLength = 10
            Me.columnUnit.MaxLength = 50
            Me.columnParcel.MaxLength = 10
            Me.columnTD_Percentage.MaxLength = 50
            Me.columnTable_Percentage.MaxLength = 50
            Me.columnLaser.MaxLength = 10
            Me.columnOrigin.MaxLength = 50
            Me.columnLocation.MaxLength = 50
        End Sub
        
    End Class
    
End Class
