Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Purchase_OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Purchase_OrderRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_OrderRowChanging As Purchase_OrderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_OrderRowChanged As Purchase_OrderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_OrderRowDeleting As Purchase_OrderRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Purchase_OrderRowDeleted As Purchase_OrderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PO_PO_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_PO_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Purchase_OrderRow
            Get
                Return CType(Me.Rows(index),Purchase_OrderRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddPurchase_OrderRow(ByVal row As Purchase_OrderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddPurchase_OrderRow( _
                    ByVal PO_Type As String,  _
                    ByVal Total_Labor_Cost_Price As Decimal,  _
                    ByVal Supplier_Invoice As String,  _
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
                    ByVal Total_Cost_Price As Decimal,  _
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
                    ByVal PO_TOTAL_COST As Decimal,  _
                    ByVal PO_TOTAL_SELLING As Decimal,  _
                    ByVal PO_REMARKS As String,  _
                    ByVal PO_PO_ID As Decimal) As Purchase_OrderRow
            Dim rowPurchase_OrderRow As Purchase_OrderRow = CType(Me.NewRow,Purchase_OrderRow)
            Dim columnValuesArray() As Object = New Object() {PO_Type, Total_Labor_Cost_Price, Supplier_Invoice, Nothing, PO_ID, S_ID, Entry_Date, Ref_Number, Carat, Cut, Clarity, Color, CT_ID, Category, Description, Stone_Type, Stone_Size, ST_A_ID, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, Stone_Cost_Price, Total_Cost_Price, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Stone_Selling_Price, Total_Selling_Price, Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, Image_File_Name, Image_File_Directory, Delete_Flag, Delete_Date, Modified_By, Weight_Gold, Stock_Type, Size, Item_Type, Labor_Cost_Price, Labor_Selling_Price, Margin_Profit, Set_Pieces, Qty, Total_Gold, Total_Labor, loss, Labor_Cost_Fixed, Labor_Selling_Fixed, G_Stock_Type, G_Weight_Gold, G_Loss, G_Stock_Type2, G_Weight_Gold2, G_Loss2, G_Size, G_Color, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty, CS_Carat, CS_Stones_Qty, T_Equivalent_Gold_18K, T_Equivalent_Silver_952, T_Total_Labor, T_Total_Diamonds_Stones, T_Overall_Cost, T_Total_Cost, T_Profit_Percentage, T_Total_Selling, MD_Carat_Price, OD_Carat_Price, CS_Carat_Price, Prefix1, Prefix2, Prefix3, T_Polish, T_Settings, T_Other1, T_Other2, Remarks, warehouse, MD_Specs, OD_Specs, CS_Specs, Existing_Barcode_Flag, Labor_Gram_A, Labor_Gram_B, FL, Finish_Cut, Shades, Finish_Polish, Finish_Symmetry, NoStones_Flag, Shape_Directory, External_URL, External_Ref_Number, Platinum_Ounce, T_Equivalent_Platinum, Collection, Model, Shopify_Product_ID, Shopify_Variant_ID, PO_TOTAL_COST, PO_TOTAL_SELLING, PO_REMARKS, PO_PO_ID}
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
            Me.columnPO_Type = MyBase.Columns("PO_Type")
            Me.columnTotal_Labor_Cost_Price = MyBase.Columns("Total_Labor_Cost_Price")
            Me.columnSupplier_Invoice = MyBase.Columns("Supplier_Invoice")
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
            Me.columnTotal_Cost_Price = MyBase.Columns("Total_Cost_Price")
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
            Me.columnPO_TOTAL_COST = MyBase.Columns("PO_TOTAL_COST")
            Me.columnPO_TOTAL_SELLING = MyBase.Columns("PO_TOTAL_SELLING")
            Me.columnPO_REMARKS = MyBase.Columns("PO_REMARKS")
            Me.columnPO_PO_ID = MyBase.Columns("PO_PO_ID")
        End Sub
        
    End Class
    
End Class
