Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_InventoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_InventoryRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Equivalent_PlatinumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEquivalent_Platinum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Image_DBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage_DB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Stock_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStock_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Entry_DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntry_Date
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Selling_Price_WSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelling_Price_WS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Gross_WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGross_Weight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CollectionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Logo_SmallColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo_Small
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Logo_BigColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo_Big
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Line1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Line2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Line3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLine3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Consignment_Line1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsignment_Line1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Consignment_Line2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsignment_Line2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Image_DB2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage_DB2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Covnerted_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCovnerted_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Covnerted_WS_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCovnerted_WS_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property External_Ref_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExternal_Ref_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MD_CaratColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMD_Carat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property G_Tagged_Weight_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnG_Tagged_Weight_Gold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_InventoryRow
            Get
                Return CType(Me.Rows(index),Z_InventoryRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddZ_InventoryRow(ByVal row As Z_InventoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddZ_InventoryRow( _
                    ByVal Image As String,  _
                    ByVal Barcode1 As String,  _
                    ByVal Barcode As String,  _
                    ByVal Category As String,  _
                    ByVal Description As String,  _
                    ByVal Inventory_Type As String,  _
                    ByVal Item_Type As String,  _
                    ByVal QTY As String,  _
                    ByVal Equivalent_18K As String,  _
                    ByVal Equivalent_952 As String,  _
                    ByVal Total_Labor As Decimal,  _
                    ByVal Total_Stones As Decimal,  _
                    ByVal Total_Cost As Decimal,  _
                    ByVal Selling_Price As Decimal,  _
                    ByVal T_18K As String,  _
                    ByVal T_952 As String,  _
                    ByVal T_Labor As String,  _
                    ByVal T_Stones As String,  _
                    ByVal T_Cost As String,  _
                    ByVal T_Qty As String,  _
                    ByVal Image_Loc As String,  _
                    ByVal Details As String,  _
                    ByVal Specs As String,  _
                    ByVal Equivalent_Platinum As Decimal,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Stock_Type As String,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Selling_Price_WS As Decimal,  _
                    ByVal Gross_Weight As Decimal,  _
                    ByVal Collection As String,  _
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal Image_DB2() As Byte,  _
                    ByVal Covnerted_Price As Decimal,  _
                    ByVal Covnerted_WS_Price As Decimal,  _
                    ByVal External_Ref_Number As String,  _
                    ByVal MD_Carat As String,  _
                    ByVal G_Tagged_Weight_Gold As String) As Z_InventoryRow
            Dim rowZ_InventoryRow As Z_InventoryRow = CType(Me.NewRow,Z_InventoryRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Image, Barcode1, Barcode, Category, Description, Inventory_Type, Item_Type, QTY, Equivalent_18K, Equivalent_952, Total_Labor, Total_Stones, Total_Cost, Selling_Price, T_18K, T_952, T_Labor, T_Stones, T_Cost, T_Qty, Image_Loc, Details, Specs, Equivalent_Platinum, Image_DB, Stock_Type, Entry_Date, Selling_Price_WS, Gross_Weight, Collection, Logo_Small, Logo_Big, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, Image_DB2, Covnerted_Price, Covnerted_WS_Price, External_Ref_Number, MD_Carat, G_Tagged_Weight_Gold}
            rowZ_InventoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_InventoryRow)
            Return rowZ_InventoryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_InventoryDataTable = CType(MyBase.Clone,Z_InventoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_InventoryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnImage = MyBase.Columns("Image")
            Me.columnBarcode1 = MyBase.Columns("Barcode1")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnInventory_Type = MyBase.Columns("Inventory_Type")
            Me.columnItem_Type = MyBase.Columns("Item_Type")
            Me.columnQTY = MyBase.Columns("QTY")
            Me.columnEquivalent_18K = MyBase.Columns("Equivalent_18K")
            Me.columnEquivalent_952 = MyBase.Columns("Equivalent_952")
            Me.columnTotal_Labor = MyBase.Columns("Total_Labor")
            Me.columnTotal_Stones = MyBase.Columns("Total_Stones")
            Me.columnTotal_Cost = MyBase.Columns("Total_Cost")
            Me.columnSelling_Price = MyBase.Columns("Selling_Price")
            Me.columnT_18K = MyBase.Columns("T_18K")
            Me.columnT_952 = MyBase.Columns("T_952")
            Me.columnT_Labor = MyBase.Columns("T_Labor")
            Me.columnT_Stones = MyBase.Columns("T_Stones")
            Me.columnT_Cost = MyBase.Columns("T_Cost")
            Me.columnT_Qty = MyBase.Columns("T_Qty")
            Me.columnImage_Loc = MyBase.Columns("Image_Loc")
            Me.columnDetails = MyBase.Columns("Details")
            Me.columnSpecs = MyBase.Columns("Specs")
            Me.columnEquivalent_Platinum = MyBase.Columns("Equivalent_Platinum")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnSelling_Price_WS = MyBase.Columns("Selling_Price_WS")
            Me.columnGross_Weight = MyBase.Columns("Gross_Weight")
            Me.columnCollection = MyBase.Columns("Collection")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnImage_DB2 = MyBase.Columns("Image_DB2")
            Me.columnCovnerted_Price = MyBase.Columns("Covnerted_Price")
            Me.columnCovnerted_WS_Price = MyBase.Columns("Covnerted_WS_Price")
            Me.columnExternal_Ref_Number = MyBase.Columns("External_Ref_Number")
            Me.columnMD_Carat = MyBase.Columns("MD_Carat")
            Me.columnG_Tagged_Weight_Gold = MyBase.Columns("G_Tagged_Weight_Gold")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnImage = New Global.System.Data.DataColumn("Image", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage)
            Me.columnBarcode1 = New Global.System.Data.DataColumn("Barcode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode1)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnInventory_Type = New Global.System.Data.DataColumn("Inventory_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInventory_Type)
            Me.columnItem_Type = New Global.System.Data.DataColumn("Item_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_Type)
            Me.columnQTY = New Global.System.Data.DataColumn("QTY", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQTY)
            Me.columnEquivalent_18K = New Global.System.Data.DataColumn("Equivalent_18K", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalent_18K)
            Me.columnEquivalent_952 = New Global.System.Data.DataColumn("Equivalent_952", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalent_952)
            Me.columnTotal_Labor = New Global.System.Data.DataColumn("Total_Labor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Labor)
            Me.columnTotal_Stones = New Global.System.Data.DataColumn("Total_Stones", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Stones)
            Me.columnTotal_Cost = New Global.System.Data.DataColumn("Total_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Cost)
            Me.columnSelling_Price = New Global.System.Data.DataColumn("Selling_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelling_Price)
            Me.columnT_18K = New Global.System.Data.DataColumn("T_18K", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_18K)
            Me.columnT_952 = New Global.System.Data.DataColumn("T_952", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_952)
            Me.columnT_Labor = New Global.System.Data.DataColumn("T_Labor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Labor)
            Me.columnT_Stones = New Global.System.Data.DataColumn("T_Stones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Stones)
            Me.columnT_Cost = New Global.System.Data.DataColumn("T_Cost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Cost)
            Me.columnT_Qty = New Global.System.Data.DataColumn("T_Qty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_Qty)
            Me.columnImage_Loc = New Global.System.Data.DataColumn("Image_Loc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_Loc)
            Me.columnDetails = New Global.System.Data.DataColumn("Details", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDetails)
            Me.columnSpecs = New Global.System.Data.DataColumn("Specs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecs)
            Me.columnEquivalent_Platinum = New Global.System.Data.DataColumn("Equivalent_Platinum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalent_Platinum)
            Me.columnImage_DB = New Global.System.Data.DataColumn("Image_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB)
            Me.columnStock_Type = New Global.System.Data.DataColumn("Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStock_Type)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnSelling_Price_WS = New Global.System.Data.DataColumn("Selling_Price_WS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelling_Price_WS)
            Me.columnGross_Weight = New Global.System.Data.DataColumn("Gross_Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGross_Weight)
            Me.columnCollection = New Global.System.Data.DataColumn("Collection", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollection)
            Me.columnLogo_Small = New Global.System.Data.DataColumn("Logo_Small", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Small)
            Me.columnLogo_Big = New Global.System.Data.DataColumn("Logo_Big", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Big)
            Me.columnLine1 = New Global.System.Data.DataColumn("Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine1)
            Me.columnLine2 = New Global.System.Data.DataColumn("Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine2)
            Me.columnLine3 = New Global.System.Data.DataColumn("Line3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLine3)
            Me.columnConsignment_Line1 = New Global.System.Data.DataColumn("Consignment_Line1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsignment_Line1)
            Me.columnConsignment_Line2 = New Global.System.Data.DataColumn("Consignment_Line2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsignment_Line2)
            Me.columnImage_DB2 = New Global.System.Data.DataColumn("Image_DB2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB2)
            Me.columnCovnerted_Price = New Global.System.Data.DataColumn("Covnerted_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCovnerted_Price)
            Me.columnCovnerted_WS_Price = New Global.System.Data.DataColumn("Covnerted_WS_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCovnerted_WS_Price)
            Me.columnExternal_Ref_Number = New Global.System.Data.DataColumn("External_Ref_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternal_Ref_Number)
            Me.columnMD_Carat = New Global.System.Data.DataColumn("MD_Carat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMD_Carat)
            Me.columnG_Tagged_Weight_Gold = New Global.System.Data.DataColumn("G_Tagged_Weight_Gold", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_Tagged_Weight_Gold)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnImage.MaxLength = 2147483647
            Me.columnBarcode1.MaxLength = 50
            Me.columnBarcode.MaxLength = 50
            Me.columnCategory.MaxLength = 50
            Me.columnDescription.MaxLength = 2147483647
            Me.columnInventory_Type.MaxLength = 50
            Me.columnItem_Type.MaxLength = 50
            Me.columnQTY.MaxLength = 50
            Me.columnEquivalent_18K.MaxLength = 50
            Me.columnEquivalent_952.MaxLength = 50
            Me.columnT_18K.MaxLength = 50
            Me.columnT_952.MaxLength = 50
            Me.columnT_Labor.MaxLength = 50
            Me.columnT_Stones.MaxLength = 50
            Me.columnT_Cost.MaxLength = 50
            Me.columnT_Qty.MaxLength = 50
            Me.columnImage_Loc.MaxLength = 200
            Me.columnDetails.MaxLength = 2147483647
            Me.columnSpecs.MaxLength = 2147483647
            Me.columnStock_Type.MaxLength = 50
            Me.columnCollection.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 250
            Me.columnLogo_Big.MaxLength = 250
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
            Me.columnExternal_Ref_Number.MaxLength = 50
            Me.columnMD_Carat.MaxLength = 50
            Me.columnG_Tagged_Weight_Gold.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewZ_InventoryRow() As Z_InventoryRow
            Return CType(Me.NewRow,Z_InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_InventoryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Z_InventoryRowChangedEvent) Is Nothing) Then
                RaiseEvent Z_InventoryRowChanged(Me, New Z_InventoryRowChangeEvent(CType(e.Row,Z_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Z_InventoryRowChangingEvent) Is Nothing) Then
                RaiseEvent Z_InventoryRowChanging(Me, New Z_InventoryRowChangeEvent(CType(e.Row,Z_InventoryRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
