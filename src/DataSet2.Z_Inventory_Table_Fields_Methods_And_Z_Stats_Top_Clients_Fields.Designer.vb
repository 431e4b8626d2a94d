Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_InventoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_InventoryRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnImage_Loc As Global.System.Data.DataColumn
        
        Private columnBarcode1 As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnInventory_Type As Global.System.Data.DataColumn
        
        Private columnItem_Type As Global.System.Data.DataColumn
        
        Private columnQTY As Global.System.Data.DataColumn
        
        Private columnEquivalent_18K As Global.System.Data.DataColumn
        
        Private columnEquivalent_952 As Global.System.Data.DataColumn
        
        Private columnTotal_Labor As Global.System.Data.DataColumn
        
        Private columnTotal_Stones As Global.System.Data.DataColumn
        
        Private columnTotal_Cost As Global.System.Data.DataColumn
        
        Private columnSelling_Price As Global.System.Data.DataColumn
        
        Private columnT_18K As Global.System.Data.DataColumn
        
        Private columnT_952 As Global.System.Data.DataColumn
        
        Private columnT_Labor As Global.System.Data.DataColumn
        
        Private columnT_Stones As Global.System.Data.DataColumn
        
        Private columnT_Cost As Global.System.Data.DataColumn
        
        Private columnT_Qty As Global.System.Data.DataColumn
        
        Private columnLogo_Small As Global.System.Data.DataColumn
        
        Private columnImage As Global.System.Data.DataColumn
        
        Private columnQTY1 As Global.System.Data.DataColumn
        
        Private columnEquivalent_18K1 As Global.System.Data.DataColumn
        
        Private columnEquivalent_9521 As Global.System.Data.DataColumn
        
        Private columnDetails As Global.System.Data.DataColumn
        
        Private columnSpecs As Global.System.Data.DataColumn
        
        Private columnEquivalent_Platinum As Global.System.Data.DataColumn
        
        Private columnImage_DB As Global.System.Data.DataColumn
        
        Private columnStock_Type As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnLogo_Big As Global.System.Data.DataColumn
        
        Private columnLine1 As Global.System.Data.DataColumn
        
        Private columnLine2 As Global.System.Data.DataColumn
        
        Private columnLine3 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line1 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line2 As Global.System.Data.DataColumn
        
        Private columnSelling_Price_WS As Global.System.Data.DataColumn
        
        Private columnGross_Weight As Global.System.Data.DataColumn
        
        Private columnCollection As Global.System.Data.DataColumn
        
        Private columnImage_DB2 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InventoryRowChanging As Z_InventoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InventoryRowChanged As Z_InventoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InventoryRowDeleting As Z_InventoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InventoryRowDeleted As Z_InventoryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddZ_InventoryRow(ByVal row As Z_InventoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddZ_InventoryRow( _
                    ByVal Image_Loc As String,  _
                    ByVal Barcode1 As String,  _
                    ByVal Barcode As String,  _
                    ByVal Category As String,  _
                    ByVal Description As String,  _
                    ByVal Inventory_Type As String,  _
                    ByVal Item_Type As String,  _
                    ByVal QTY As Decimal,  _
                    ByVal Equivalent_18K As Decimal,  _
                    ByVal Equivalent_952 As Decimal,  _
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
                    ByVal Logo_Small As String,  _
                    ByVal Image As String,  _
                    ByVal QTY1 As String,  _
                    ByVal Equivalent_18K1 As String,  _
                    ByVal Equivalent_9521 As String,  _
                    ByVal Details As String,  _
                    ByVal Specs As String,  _
                    ByVal Equivalent_Platinum As Decimal,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Stock_Type As String,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Logo_Big As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal Selling_Price_WS As Decimal,  _
                    ByVal Gross_Weight As Decimal,  _
                    ByVal Collection As String,  _
                    ByVal Image_DB2() As Byte) As Z_InventoryRow
            Dim rowZ_InventoryRow As Z_InventoryRow = CType(Me.NewRow,Z_InventoryRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Image_Loc, Barcode1, Barcode, Category, Description, Inventory_Type, Item_Type, QTY, Equivalent_18K, Equivalent_952, Total_Labor, Total_Stones, Total_Cost, Selling_Price, T_18K, T_952, T_Labor, T_Stones, T_Cost, T_Qty, Logo_Small, Image, QTY1, Equivalent_18K1, Equivalent_9521, Details, Specs, Equivalent_Platinum, Image_DB, Stock_Type, Entry_Date, Logo_Big, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, Selling_Price_WS, Gross_Weight, Collection, Image_DB2}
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
            Me.columnImage_Loc = MyBase.Columns("Image_Loc")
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
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnImage = MyBase.Columns("Image")
            Me.columnQTY1 = MyBase.Columns("QTY1")
            Me.columnEquivalent_18K1 = MyBase.Columns("Equivalent_18K1")
            Me.columnEquivalent_9521 = MyBase.Columns("Equivalent_9521")
            Me.columnDetails = MyBase.Columns("Details")
            Me.columnSpecs = MyBase.Columns("Specs")
            Me.columnEquivalent_Platinum = MyBase.Columns("Equivalent_Platinum")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnSelling_Price_WS = MyBase.Columns("Selling_Price_WS")
            Me.columnGross_Weight = MyBase.Columns("Gross_Weight")
            Me.columnCollection = MyBase.Columns("Collection")
            Me.columnImage_DB2 = MyBase.Columns("Image_DB2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnImage_Loc = New Global.System.Data.DataColumn("Image_Loc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_Loc)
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
            Me.columnQTY = New Global.System.Data.DataColumn("QTY", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQTY)
            Me.columnEquivalent_18K = New Global.System.Data.DataColumn("Equivalent_18K", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalent_18K)
            Me.columnEquivalent_952 = New Global.System.Data.DataColumn("Equivalent_952", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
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
            Me.columnLogo_Small = New Global.System.Data.DataColumn("Logo_Small", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Small)
            Me.columnImage = New Global.System.Data.DataColumn("Image", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage)
            Me.columnQTY1 = New Global.System.Data.DataColumn("QTY1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQTY1)
            Me.columnEquivalent_18K1 = New Global.System.Data.DataColumn("Equivalent_18K1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalent_18K1)
            Me.columnEquivalent_9521 = New Global.System.Data.DataColumn("Equivalent_9521", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEquivalent_9521)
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
            Me.columnSelling_Price_WS = New Global.System.Data.DataColumn("Selling_Price_WS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelling_Price_WS)
            Me.columnGross_Weight = New Global.System.Data.DataColumn("Gross_Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGross_Weight)
            Me.columnCollection = New Global.System.Data.DataColumn("Collection", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollection)
            Me.columnImage_DB2 = New Global.System.Data.DataColumn("Image_DB2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB2)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnImage_Loc.MaxLength = 250
            Me.columnBarcode1.MaxLength = 50
            Me.columnBarcode.MaxLength = 50
            Me.columnCategory.MaxLength = 50
            Me.columnDescription.MaxLength = 110
            Me.columnInventory_Type.MaxLength = 50
            Me.columnItem_Type.MaxLength = 50
            Me.columnT_18K.MaxLength = 50
            Me.columnT_952.MaxLength = 50
            Me.columnT_Labor.MaxLength = 50
            Me.columnT_Stones.MaxLength = 50
            Me.columnT_Cost.MaxLength = 50
            Me.columnT_Qty.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 250
            Me.columnImage.MaxLength = 250
            Me.columnQTY1.Caption = "QTY"
            Me.columnQTY1.MaxLength = 50
            Me.columnEquivalent_18K1.Caption = "Equivalent_18K"
            Me.columnEquivalent_18K1.MaxLength = 50
            Me.columnEquivalent_9521.Caption = "Equivalent_952"
            Me.columnEquivalent_9521.MaxLength = 50
            Me.columnDetails.MaxLength = 500
            Me.columnSpecs.MaxLength = 900
            Me.columnStock_Type.MaxLength = 50
            Me.columnLogo_Big.MaxLength = 250
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
            Me.columnCollection.MaxLength = 50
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Z_InventoryRowDeletedEvent) Is Nothing) Then
                RaiseEvent Z_InventoryRowDeleted(Me, New Z_InventoryRowChangeEvent(CType(e.Row,Z_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Z_InventoryRowDeletingEvent) Is Nothing) Then
                RaiseEvent Z_InventoryRowDeleting(Me, New Z_InventoryRowChangeEvent(CType(e.Row,Z_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveZ_InventoryRow(ByVal row As Z_InventoryRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet2 = New DataSet2()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Z_InventoryDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Z_Stats_Top_ClientsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_Stats_Top_ClientsRow)
        
        Private columnClient As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Z_Stats_Top_Clients"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
