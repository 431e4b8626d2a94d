Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Purchase_Order_InventoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of Purchase_Order_InventoryRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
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
            Me.columnTotal_Weight_Gold_995 = New Global.System.Data.DataColumn("Total_Weight_Gold_995", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Weight_Gold_995)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnS_ID = New Global.System.Data.DataColumn("S_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_ID)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnPrefix = New Global.System.Data.DataColumn("Prefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrefix)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnCT_ID = New Global.System.Data.DataColumn("CT_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCT_ID)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnSub_Category = New Global.System.Data.DataColumn("Sub_Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSub_Category)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnFixed_Selling_Price = New Global.System.Data.DataColumn("Fixed_Selling_Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixed_Selling_Price)
            Me.columnItem_Type = New Global.System.Data.DataColumn("Item_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_Type)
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
            Me.columnInventory_Type = New Global.System.Data.DataColumn("Inventory_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInventory_Type)
            Me.columnG_Item_Type = New Global.System.Data.DataColumn("G_Item_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Item_Type)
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
            Me.columnG_Labor_Cost_Fixed = New Global.System.Data.DataColumn("G_Labor_Cost_Fixed", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Labor_Cost_Fixed)
            Me.columnG_Labor_Cost_Price = New Global.System.Data.DataColumn("G_Labor_Cost_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Labor_Cost_Price)
            Me.columnG_Labor_Selling_Fixed = New Global.System.Data.DataColumn("G_Labor_Selling_Fixed", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Labor_Selling_Fixed)
            Me.columnG_Labor_Selling_Price = New Global.System.Data.DataColumn("G_Labor_Selling_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Labor_Selling_Price)
            Me.columnG_Set_Pieces = New Global.System.Data.DataColumn("G_Set_Pieces", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Set_Pieces)
            Me.columnG_Margin_Profit = New Global.System.Data.DataColumn("G_Margin_Profit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Margin_Profit)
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
            Me.columnT_Ounce = New Global.System.Data.DataColumn("T_Ounce", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Ounce)
            Me.columnPOD_ID = New Global.System.Data.DataColumn("POD_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOD_ID)
            Me.columnPO_ID = New Global.System.Data.DataColumn("PO_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPO_ID)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnReturn_Flag = New Global.System.Data.DataColumn("Return_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturn_Flag)
            Me.columndelete_by = New Global.System.Data.DataColumn("delete_by", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndelete_by)
            Me.columnCounter = New Global.System.Data.DataColumn("Counter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCounter)
            Me.columnEmployee = New Global.System.Data.DataColumn("Employee", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee)
            Me.columnLast_Modified = New Global.System.Data.DataColumn("Last_Modified", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLast_Modified)
            Me.columnGold_Ounce = New Global.System.Data.DataColumn("Gold_Ounce", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGold_Ounce)
            Me.columnSilver_Ounce = New Global.System.Data.DataColumn("Silver_Ounce", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSilver_Ounce)
            Me.columnHighlight = New Global.System.Data.DataColumn("Highlight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHighlight)
            Me.columnFixed_Cost_Price = New Global.System.Data.DataColumn("Fixed_Cost_Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFixed_Cost_Price)
            Me.columnQty_Inv = New Global.System.Data.DataColumn("Qty_Inv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Inv)
            Me.columnMD_Carat_Price = New Global.System.Data.DataColumn("MD_Carat_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_Carat_Price)
            Me.columnOD_Carat_Price = New Global.System.Data.DataColumn("OD_Carat_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOD_Carat_Price)
            Me.columnCS_Carat_Price = New Global.System.Data.DataColumn("CS_Carat_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCS_Carat_Price)
            Me.columnLine1 = New Global.System.Data.DataColumn("Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine1)
            Me.columnLine2 = New Global.System.Data.DataColumn("Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine2)
            Me.columnLine3 = New Global.System.Data.DataColumn("Line3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine3)
            Me.columnLine4 = New Global.System.Data.DataColumn("Line4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine4)
            Me.columnLine5 = New Global.System.Data.DataColumn("Line5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine5)
            Me.columnLine6 = New Global.System.Data.DataColumn("Line6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine6)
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
            Me.columnImage2 = New Global.System.Data.DataColumn("Image2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2)
            Me.columnLabor_Gram_A = New Global.System.Data.DataColumn("Labor_Gram_A", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Gram_A)
            Me.columnLabor_Gram_B = New Global.System.Data.DataColumn("Labor_Gram_B", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor_Gram_B)
            Me.columnExternal_Ref_Number = New Global.System.Data.DataColumn("External_Ref_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternal_Ref_Number)
            Me.columnExternal_URL = New Global.System.Data.DataColumn("External_URL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternal_URL)
            Me.columnEquivalent_Platinum = New Global.System.Data.DataColumn("Equivalent_Platinum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalent_Platinum)
            Me.columnPlatinum_Ounce = New Global.System.Data.DataColumn("Platinum_Ounce", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPlatinum_Ounce)
            Me.columnT_Equivalent_Platinum = New Global.System.Data.DataColumn("T_Equivalent_Platinum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Equivalent_Platinum)
            Me.columnShow_Catalog = New Global.System.Data.DataColumn("Show_Catalog", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShow_Catalog)
            Me.columnT_Overall_Selling = New Global.System.Data.DataColumn("T_Overall_Selling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Overall_Selling)
            Me.columnCollection = New Global.System.Data.DataColumn("Collection", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollection)
            Me.columnShopify_Post = New Global.System.Data.DataColumn("Shopify_Post", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShopify_Post)
            Me.columnShopify_Product_ID = New Global.System.Data.DataColumn("Shopify_Product_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShopify_Product_ID)
            Me.columnModel = New Global.System.Data.DataColumn("Model", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModel)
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
            Me.columnG_Tagged_Weight_Gold = New Global.System.Data.DataColumn("G_Tagged_Weight_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Tagged_Weight_Gold)
            Me.columnG_Tagged_Weight_Gold2 = New Global.System.Data.DataColumn("G_Tagged_Weight_Gold2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Tagged_Weight_Gold2)
            Me.columnDefault_Discount = New Global.System.Data.DataColumn("Default_Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefault_Discount)
            Me.columnQty_Pending = New Global.System.Data.DataColumn("Qty_Pending", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Pending)
            Me.columnWeight_Pending = New Global.System.Data.DataColumn("Weight_Pending", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Pending)
            Me.columnInvoice_Text_Line1 = New Global.System.Data.DataColumn("Invoice_Text_Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Line1)
            Me.columnInvoice_Text_Line2 = New Global.System.Data.DataColumn("Invoice_Text_Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Line2)
            Me.columnInvoice_Text_Line3 = New Global.System.Data.DataColumn("Invoice_Text_Line3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Line3)
            Me.columnInvoice_Text_Line4 = New Global.System.Data.DataColumn("Invoice_Text_Line4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Line4)
            Me.columnInvoice_Text_Stock_Type1 = New Global.System.Data.DataColumn("Invoice_Text_Stock_Type1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Stock_Type1)
            Me.columnInvoice_Text_Weight1 = New Global.System.Data.DataColumn("Invoice_Text_Weight1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Weight1)
            Me.columnInvoice_Text_Stock_Type2 = New Global.System.Data.DataColumn("Invoice_Text_Stock_Type2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Stock_Type2)
            Me.columnInvoice_Text_Weight2 = New Global.System.Data.DataColumn("Invoice_Text_Weight2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text_Weight2)
            Me.columnDimensions1 = New Global.System.Data.DataColumn("Dimensions1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensions1)
            Me.columnDimensions2 = New Global.System.Data.DataColumn("Dimensions2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensions2)
            Me.columnDimensions3 = New Global.System.Data.DataColumn("Dimensions3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDimensions3)
            Me.columnInv_ST_MID = New Global.System.Data.DataColumn("Inv_ST_MID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInv_ST_MID)
            Me.columnSkip_Weight_Calculations = New Global.System.Data.DataColumn("Skip_Weight_Calculations", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSkip_Weight_Calculations)
            Me.columnT_Profit_Percentage_WS = New Global.System.Data.DataColumn("T_Profit_Percentage_WS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Profit_Percentage_WS)
            Me.columnT_Total_Selling_WS = New Global.System.Data.DataColumn("T_Total_Selling_WS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Selling_WS)
            Me.columnAppraisal_Remarks = New Global.System.Data.DataColumn("Appraisal_Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppraisal_Remarks)
            Me.columnAppraisal_Details = New Global.System.Data.DataColumn("Appraisal_Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAppraisal_Details)
            Me.columnVirtual_Cost_Price = New Global.System.Data.DataColumn("Virtual_Cost_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVirtual_Cost_Price)
            Me.columnVirtual_Cost_Perecentage = New Global.System.Data.DataColumn("Virtual_Cost_Perecentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVirtual_Cost_Perecentage)
            Me.columnImage_DB2 = New Global.System.Data.DataColumn("Image_DB2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB2)
            Me.columnImage_DB_Image = New Global.System.Data.DataColumn("Image_DB_Image", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB_Image)
            Me.columnGold_External_Calculation = New Global.System.Data.DataColumn("Gold_External_Calculation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGold_External_Calculation)
            Me.columnWeight_Before_Loss = New Global.System.Data.DataColumn("Weight_Before_Loss", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Before_Loss)
            Me.columnOrigin = New Global.System.Data.DataColumn("Origin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrigin)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnImage2_DB = New Global.System.Data.DataColumn("Image2_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage2_DB)
            Me.columnImage3_DB = New Global.System.Data.DataColumn("Image3_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage3_DB)
            Me.columnBrand = New Global.System.Data.DataColumn("Brand", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBrand)
            Me.columnItem_Group = New Global.System.Data.DataColumn("Item_Group", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_Group)
            Me.columnT_Total_Cost_before_Margin = New Global.System.Data.DataColumn("T_Total_Cost_before_Margin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Cost_before_Margin)
            Me.columnT_Total_Cost_Margin_Increase = New Global.System.Data.DataColumn("T_Total_Cost_Margin_Increase", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Total_Cost_Margin_Increase)
            Me.columnRef_Number = New Global.System.Data.DataColumn("Ref_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef_Number)
            Me.columnName.MaxLength = 50
            Me.columnPO_Type.MaxLength = 50
            Me.columnSupplier_Invoice.MaxLength = 50
            Me.columnPO_REMARKS.MaxLength = 350
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnPrefix.MaxLength = 50
            Me.columnBarcode.MaxLength = 50
            Me.columnCategory.MaxLength = 500
            Me.columnSub_Category.MaxLength = 500
            Me.columnDescription.MaxLength = 500
            Me.columnFixed_Selling_Price.MaxLength = 10
            Me.columnItem_Type.MaxLength = 50
            Me.columnImage_File_Name.MaxLength = 1000
            Me.columnImage_File_Directory.MaxLength = 500
            Me.columnDelete_Flag.MaxLength = 10
            Me.columnModified_By.MaxLength = 50
            Me.columnInventory_Type.MaxLength = 50
            Me.columnG_Item_Type.MaxLength = 50
            Me.columnG_Stock_Type.MaxLength = 50
            Me.columnG_Stock_Type2.MaxLength = 50
            Me.columnG_Size.MaxLength = 50
            Me.columnG_Color.MaxLength = 50
            Me.columnG_Set_Pieces.MaxLength = 50
            Me.columnMD_Carat.MaxLength = 50
            Me.columnMD_Stones_Qty.MaxLength = 50
            Me.columnOD_Carat.MaxLength = 50
            Me.columnOD_Stones_Qty.MaxLength = 50
            Me.columnCS_Carat.MaxLength = 50
            Me.columnCS_Stones_Qty.MaxLength = 50
            Me.columnReturn_Flag.MaxLength = 50
            Me.columndelete_by.MaxLength = 50
            Me.columnCounter.MaxLength = 50
            Me.columnEmployee.MaxLength = 50
            Me.columnHighlight.MaxLength = 50
            Me.columnFixed_Cost_Price.MaxLength = 10
            Me.columnLine1.MaxLength = 50
            Me.columnLine2.MaxLength = 50
            Me.columnLine3.MaxLength = 50
            Me.columnLine4.MaxLength = 50
            Me.columnLine5.MaxLength = 50
            Me.columnLine6.MaxLength = 50
            Me.columnPrefix1.MaxLength = 50
            Me.columnPrefix2.MaxLength = 50
            Me.columnPrefix3.MaxLength = 50
            Me.columnRemarks.MaxLength = 350
            Me.columnwarehouse.MaxLength = 50
            Me.columnMD_Specs.MaxLength = 50
            Me.columnOD_Specs.MaxLength = 50
            Me.columnCS_Specs.MaxLength = 50
            Me.columnImage2.MaxLength = 50
            Me.columnLabor_Gram_A.MaxLength = 50
            Me.columnLabor_Gram_B.MaxLength = 50
            Me.columnExternal_Ref_Number.MaxLength = 50
            Me.columnExternal_URL.MaxLength = 500
            Me.columnShow_Catalog.MaxLength = 10
            Me.columnCollection.MaxLength = 50
            Me.columnShopify_Post.MaxLength = 10
            Me.columnShopify_Product_ID.MaxLength = 50
            Me.columnModel.MaxLength = 50
            Me.columnShopify_Variant_ID.MaxLength = 50
            Me.columnSecondary_Currency_Flag.MaxLength = 10
            Me.columnInvoice_Text_Line1.MaxLength = 50
            Me.columnInvoice_Text_Line2.MaxLength = 50
            Me.columnInvoice_Text_Line3.MaxLength = 50
            Me.columnInvoice_Text_Line4.MaxLength = 50
            Me.columnInvoice_Text_Stock_Type1.MaxLength = 50
            Me.columnInvoice_Text_Weight1.MaxLength = 50
            Me.columnInvoice_Text_Stock_Type2.MaxLength = 50
            Me.columnInvoice_Text_Weight2.MaxLength = 50
            Me.columnDimensions1.MaxLength = 50
            Me.columnDimensions2.MaxLength = 50
            Me.columnDimensions3.MaxLength = 50
            Me.columnSkip_Weight_Calculations.MaxLength = 10
            Me.columnAppraisal_Remarks.MaxLength = 1000
            Me.columnAppraisal_Details.MaxLength = 1000
            Me.columnGold_External_Calculation.MaxLength = 10
            Me.columnOrigin.MaxLength = 50
            Me.columnLocation.MaxLength = 50
            Me.columnBrand.MaxLength = 50
            Me.columnItem_Group.MaxLength = 50
            Me.columnRef_Number.ReadOnly = true
            Me.columnRef_Number.MaxLength = 1
        End Sub
        
    End Class
    
End Class
