Option Strict Off
Option Explicit On

Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT_InventoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT_InventoryRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event DT_InventoryRowDeleted As DT_InventoryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddDT_InventoryRow(ByVal row As DT_InventoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddDT_InventoryRow( _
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
                    ByVal Image_DB2() As Byte,  _
                    ByVal Covnerted_Price As Decimal,  _
                    ByVal Covnerted_WS_Price As Decimal,  _
                    ByVal External_Ref_Number As String,  _
                    ByVal MD_Carat As String,  _
                    ByVal G_Tagged_Weight_Gold As String,  _
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal Name As String) As DT_InventoryRow
            Dim rowDT_InventoryRow As DT_InventoryRow = CType(Me.NewRow,DT_InventoryRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Image, Barcode1, Barcode, Category, Description, Inventory_Type, Item_Type, QTY, Equivalent_18K, Equivalent_952, Total_Labor, Total_Stones, Total_Cost, Selling_Price, T_18K, T_952, T_Labor, T_Stones, T_Cost, T_Qty, Image_Loc, Details, Specs, Equivalent_Platinum, Image_DB, Stock_Type, Entry_Date, Selling_Price_WS, Gross_Weight, Collection, Image_DB2, Covnerted_Price, Covnerted_WS_Price, External_Ref_Number, MD_Carat, G_Tagged_Weight_Gold, Logo_Small, Logo_Big, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, Name}
            rowDT_InventoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT_InventoryRow)
            Return rowDT_InventoryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT_InventoryDataTable = CType(MyBase.Clone,DT_InventoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT_InventoryDataTable()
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
            Me.columnImage_DB2 = MyBase.Columns("Image_DB2")
            Me.columnCovnerted_Price = MyBase.Columns("Covnerted_Price")
            Me.columnCovnerted_WS_Price = MyBase.Columns("Covnerted_WS_Price")
            Me.columnExternal_Ref_Number = MyBase.Columns("External_Ref_Number")
            Me.columnMD_Carat = MyBase.Columns("MD_Carat")
            Me.columnG_Tagged_Weight_Gold = MyBase.Columns("G_Tagged_Weight_Gold")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnName = MyBase.Columns("Name")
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
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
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
            Me.columnExternal_Ref_Number.MaxLength = 50
            Me.columnMD_Carat.MaxLength = 50
            Me.columnG_Tagged_Weight_Gold.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 250
            Me.columnLogo_Big.MaxLength = 250
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
            Me.columnName.MaxLength = 250
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewDT_InventoryRow() As DT_InventoryRow
            Return CType(Me.NewRow,DT_InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT_InventoryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT_InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DT_InventoryRowChangedEvent) Is Nothing) Then
                RaiseEvent DT_InventoryRowChanged(Me, New DT_InventoryRowChangeEvent(CType(e.Row,DT_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DT_InventoryRowChangingEvent) Is Nothing) Then
                RaiseEvent DT_InventoryRowChanging(Me, New DT_InventoryRowChangeEvent(CType(e.Row,DT_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DT_InventoryRowDeletedEvent) Is Nothing) Then
                RaiseEvent DT_InventoryRowDeleted(Me, New DT_InventoryRowChangeEvent(CType(e.Row,DT_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DT_InventoryRowDeletingEvent) Is Nothing) Then
                RaiseEvent DT_InventoryRowDeleting(Me, New DT_InventoryRowChangeEvent(CType(e.Row,DT_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveDT_InventoryRow(ByVal row As DT_InventoryRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSet3 = New DataSet3()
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
            attribute2.FixedValue = "DT_InventoryDataTable"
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
    Partial Public Class Z_Certificate_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_Certificate_DTRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnDate As Global.System.Data.DataColumn
        
        Private columnRef_Number As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnMobile As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnCertificate_Text As Global.System.Data.DataColumn
        
        Private columnImage As Global.System.Data.DataColumn
        
        Private columnPrefix As Global.System.Data.DataColumn
        
        Private columnCarat As Global.System.Data.DataColumn
        
        Private columnCut As Global.System.Data.DataColumn
        
        Private columnClarity As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnStone_Type As Global.System.Data.DataColumn
        
        Private columnStone_Size As Global.System.Data.DataColumn
        
        Private columnStones_Qty As Global.System.Data.DataColumn
        
        Private columnCounter As Global.System.Data.DataColumn
        
        Private columnImage_DB As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnIngredients As Global.System.Data.DataColumn
        
        Private columnIngredients2 As Global.System.Data.DataColumn
        
        Private columnAppraisal_Details As Global.System.Data.DataColumn
        
        Private columnStock_Type As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnAppraisal_Remarks As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnG_Tagged_Weight_Gold As Global.System.Data.DataColumn
        
        Private columnTotal_Carat As Global.System.Data.DataColumn
        
        Private columnCollection As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnEmployee As Global.System.Data.DataColumn
        
        Private columnSales_Source As Global.System.Data.DataColumn
        
        Private columnInvoice_Remarks As Global.System.Data.DataColumn
        
        Private columnExternal_Ref_Number As Global.System.Data.DataColumn
        
        Private columnPrice_Text As Global.System.Data.DataColumn
        
        Private columnLogo_Small As Global.System.Data.DataColumn
        
        Private columnLogo_Big As Global.System.Data.DataColumn
        
        Private columnLine1 As Global.System.Data.DataColumn
        
        Private columnLine2 As Global.System.Data.DataColumn
        
        Private columnLine3 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line1 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Z_Certificate_DT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Ref_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_Number
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property
        
    End Class
    
End Class
