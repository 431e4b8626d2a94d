Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Gems_InventoryDataTable
        Inherits Global.System.Data.TypedTableBase(Of Gems_InventoryRow)
        
        Private columnImage_File_Name As Global.System.Data.DataColumn
        
        Private columnImage_File_Directory As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnCarat As Global.System.Data.DataColumn
        
        Private columnShape As Global.System.Data.DataColumn
        
        Private columnClarity As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnFL As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnStone_Size As Global.System.Data.DataColumn
        
        Private columnStones_Qty As Global.System.Data.DataColumn
        
        Private columnNoStones_Flag As Global.System.Data.DataColumn
        
        Private columnFinish_Cut As Global.System.Data.DataColumn
        
        Private columnFinish_Polish As Global.System.Data.DataColumn
        
        Private columnFinish_Symmetry As Global.System.Data.DataColumn
        
        Private columnShades As Global.System.Data.DataColumn
        
        Private columnPurchase_Price_Carat As Global.System.Data.DataColumn
        
        Private columnDiscount_Cost As Global.System.Data.DataColumn
        
        Private columnPurchase_Price_Carat_After_Discount As Global.System.Data.DataColumn
        
        Private columnSelling_Price_Carat As Global.System.Data.DataColumn
        
        Private columnDiscount_Selling As Global.System.Data.DataColumn
        
        Private columnSelling_Price_Carat_After_Discount As Global.System.Data.DataColumn
        
        Private columnCertificate_Flag As Global.System.Data.DataColumn
        
        Private columnCertificate_Type As Global.System.Data.DataColumn
        
        Private columnCertificate_Number As Global.System.Data.DataColumn
        
        Private columnCachette_Number As Global.System.Data.DataColumn
        
        Private columnLogo_Small As Global.System.Data.DataColumn
        
        Private columnShape_Directory As Global.System.Data.DataColumn
        
        Private columnTotal_Selling As Global.System.Data.DataColumn
        
        Private columnImage_DB As Global.System.Data.DataColumn
        
        Private columnTotal_Cost As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_CostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Cost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Gems_InventoryRow
            Get
                Return CType(Me.Rows(index),Gems_InventoryRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Gems_InventoryRowChanging As Gems_InventoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Gems_InventoryRowChanged As Gems_InventoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Gems_InventoryRowDeleting As Gems_InventoryRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Gems_InventoryRowDeleted As Gems_InventoryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddGems_InventoryRow(ByVal row As Gems_InventoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddGems_InventoryRow( _
                    ByVal Image_File_Name As String,  _
                    ByVal Image_File_Directory As String,  _
                    ByVal Barcode As String,  _
                    ByVal Carat As Decimal,  _
                    ByVal Shape As String,  _
                    ByVal Clarity As String,  _
                    ByVal Color As String,  _
                    ByVal FL As String,  _
                    ByVal Category As String,  _
                    ByVal Description As String,  _
                    ByVal Stone_Size As String,  _
                    ByVal Stones_Qty As Decimal,  _
                    ByVal NoStones_Flag As String,  _
                    ByVal Finish_Cut As String,  _
                    ByVal Finish_Polish As String,  _
                    ByVal Finish_Symmetry As String,  _
                    ByVal Shades As String,  _
                    ByVal Purchase_Price_Carat As Decimal,  _
                    ByVal Discount_Cost As Decimal,  _
                    ByVal Purchase_Price_Carat_After_Discount As Decimal,  _
                    ByVal Selling_Price_Carat As Decimal,  _
                    ByVal Discount_Selling As Decimal,  _
                    ByVal Selling_Price_Carat_After_Discount As Decimal,  _
                    ByVal Certificate_Flag As String,  _
                    ByVal Certificate_Type As String,  _
                    ByVal Certificate_Number As String,  _
                    ByVal Cachette_Number As String,  _
                    ByVal Logo_Small As String,  _
                    ByVal Shape_Directory As String,  _
                    ByVal Total_Selling As Decimal,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Total_Cost As Decimal,  _
                    ByVal Name As String) As Gems_InventoryRow
            Dim rowGems_InventoryRow As Gems_InventoryRow = CType(Me.NewRow,Gems_InventoryRow)
            Dim columnValuesArray() As Object = New Object() {Image_File_Name, Image_File_Directory, Nothing, Barcode, Carat, Shape, Clarity, Color, FL, Category, Description, Stone_Size, Stones_Qty, NoStones_Flag, Finish_Cut, Finish_Polish, Finish_Symmetry, Shades, Purchase_Price_Carat, Discount_Cost, Purchase_Price_Carat_After_Discount, Selling_Price_Carat, Discount_Selling, Selling_Price_Carat_After_Discount, Certificate_Flag, Certificate_Type, Certificate_Number, Cachette_Number, Logo_Small, Shape_Directory, Total_Selling, Image_DB, Total_Cost, Name}
            rowGems_InventoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGems_InventoryRow)
            Return rowGems_InventoryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Gems_InventoryDataTable = CType(MyBase.Clone,Gems_InventoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Gems_InventoryDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnImage_File_Name = MyBase.Columns("Image_File_Name")
            Me.columnImage_File_Directory = MyBase.Columns("Image_File_Directory")
            Me.columnID = MyBase.Columns("ID")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnCarat = MyBase.Columns("Carat")
            Me.columnShape = MyBase.Columns("Shape")
            Me.columnClarity = MyBase.Columns("Clarity")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnFL = MyBase.Columns("FL")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnStone_Size = MyBase.Columns("Stone_Size")
            Me.columnStones_Qty = MyBase.Columns("Stones_Qty")
            Me.columnNoStones_Flag = MyBase.Columns("NoStones_Flag")
            Me.columnFinish_Cut = MyBase.Columns("Finish_Cut")
            Me.columnFinish_Polish = MyBase.Columns("Finish_Polish")
            Me.columnFinish_Symmetry = MyBase.Columns("Finish_Symmetry")
            Me.columnShades = MyBase.Columns("Shades")
            Me.columnPurchase_Price_Carat = MyBase.Columns("Purchase_Price_Carat")
            Me.columnDiscount_Cost = MyBase.Columns("Discount_Cost")
            Me.columnPurchase_Price_Carat_After_Discount = MyBase.Columns("Purchase_Price_Carat_After_Discount")
            Me.columnSelling_Price_Carat = MyBase.Columns("Selling_Price_Carat")
            Me.columnDiscount_Selling = MyBase.Columns("Discount_Selling")
            Me.columnSelling_Price_Carat_After_Discount = MyBase.Columns("Selling_Price_Carat_After_Discount")
            Me.columnCertificate_Flag = MyBase.Columns("Certificate_Flag")
            Me.columnCertificate_Type = MyBase.Columns("Certificate_Type")
            Me.columnCertificate_Number = MyBase.Columns("Certificate_Number")
            Me.columnCachette_Number = MyBase.Columns("Cachette_Number")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnShape_Directory = MyBase.Columns("Shape_Directory")
            Me.columnTotal_Selling = MyBase.Columns("Total_Selling")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnTotal_Cost = MyBase.Columns("Total_Cost")
            Me.columnName = MyBase.Columns("Name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnImage_File_Name = New Global.System.Data.DataColumn("Image_File_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_Name)
            Me.columnImage_File_Directory = New Global.System.Data.DataColumn("Image_File_Directory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_Directory)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnCarat = New Global.System.Data.DataColumn("Carat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarat)
            Me.columnShape = New Global.System.Data.DataColumn("Shape", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShape)
            Me.columnClarity = New Global.System.Data.DataColumn("Clarity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClarity)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnFL = New Global.System.Data.DataColumn("FL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFL)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnStone_Size = New Global.System.Data.DataColumn("Stone_Size", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStone_Size)
            Me.columnStones_Qty = New Global.System.Data.DataColumn("Stones_Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStones_Qty)
            Me.columnNoStones_Flag = New Global.System.Data.DataColumn("NoStones_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoStones_Flag)
            Me.columnFinish_Cut = New Global.System.Data.DataColumn("Finish_Cut", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish_Cut)
            Me.columnFinish_Polish = New Global.System.Data.DataColumn("Finish_Polish", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish_Polish)
            Me.columnFinish_Symmetry = New Global.System.Data.DataColumn("Finish_Symmetry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinish_Symmetry)
            Me.columnShades = New Global.System.Data.DataColumn("Shades", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShades)
            Me.columnPurchase_Price_Carat = New Global.System.Data.DataColumn("Purchase_Price_Carat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchase_Price_Carat)
            Me.columnDiscount_Cost = New Global.System.Data.DataColumn("Discount_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Cost)
            Me.columnPurchase_Price_Carat_After_Discount = New Global.System.Data.DataColumn("Purchase_Price_Carat_After_Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchase_Price_Carat_After_Discount)
            Me.columnSelling_Price_Carat = New Global.System.Data.DataColumn("Selling_Price_Carat", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelling_Price_Carat)
            Me.columnDiscount_Selling = New Global.System.Data.DataColumn("Discount_Selling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount_Selling)
            Me.columnSelling_Price_Carat_After_Discount = New Global.System.Data.DataColumn("Selling_Price_Carat_After_Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelling_Price_Carat_After_Discount)
            Me.columnCertificate_Flag = New Global.System.Data.DataColumn("Certificate_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertificate_Flag)
            Me.columnCertificate_Type = New Global.System.Data.DataColumn("Certificate_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertificate_Type)
            Me.columnCertificate_Number = New Global.System.Data.DataColumn("Certificate_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCertificate_Number)
            Me.columnCachette_Number = New Global.System.Data.DataColumn("Cachette_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCachette_Number)
            Me.columnLogo_Small = New Global.System.Data.DataColumn("Logo_Small", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Small)
            Me.columnShape_Directory = New Global.System.Data.DataColumn("Shape_Directory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShape_Directory)
            Me.columnTotal_Selling = New Global.System.Data.DataColumn("Total_Selling", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Selling)
            Me.columnImage_DB = New Global.System.Data.DataColumn("Image_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB)
            Me.columnTotal_Cost = New Global.System.Data.DataColumn("Total_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Cost)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnImage_File_Name.MaxLength = 50
            Me.columnImage_File_Directory.MaxLength = 500
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnBarcode.MaxLength = 50
            Me.columnShape.MaxLength = 50
            Me.columnClarity.MaxLength = 50
            Me.columnColor.MaxLength = 50
            Me.columnFL.MaxLength = 50
            Me.columnCategory.MaxLength = 50
            Me.columnDescription.MaxLength = 500
            Me.columnStone_Size.MaxLength = 50
            Me.columnNoStones_Flag.MaxLength = 10
            Me.columnFinish_Cut.MaxLength = 50
            Me.columnFinish_Polish.MaxLength = 50
            Me.columnFinish_Symmetry.MaxLength = 50
            Me.columnShades.MaxLength = 50
            Me.columnCertificate_Flag.MaxLength = 10
            Me.columnCertificate_Type.MaxLength = 50
            Me.columnCertificate_Number.MaxLength = 50
            Me.columnCachette_Number.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 250
            Me.columnShape_Directory.MaxLength = 500
            Me.columnTotal_Selling.ReadOnly = true
            Me.columnTotal_Cost.ReadOnly = true
            Me.columnName.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewGems_InventoryRow() As Gems_InventoryRow
            Return CType(Me.NewRow,Gems_InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Gems_InventoryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Gems_InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Gems_InventoryRowChangedEvent) Is Nothing) Then
                RaiseEvent Gems_InventoryRowChanged(Me, New Gems_InventoryRowChangeEvent(CType(e.Row,Gems_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Gems_InventoryRowChangingEvent) Is Nothing) Then
                RaiseEvent Gems_InventoryRowChanging(Me, New Gems_InventoryRowChangeEvent(CType(e.Row,Gems_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Gems_InventoryRowDeletedEvent) Is Nothing) Then
                RaiseEvent Gems_InventoryRowDeleted(Me, New Gems_InventoryRowChangeEvent(CType(e.Row,Gems_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Gems_InventoryRowDeletingEvent) Is Nothing) Then
                RaiseEvent Gems_InventoryRowDeleting(Me, New Gems_InventoryRowChangeEvent(CType(e.Row,Gems_InventoryRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveGems_InventoryRow(ByVal row As Gems_InventoryRow)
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
            attribute2.FixedValue = "Gems_InventoryDataTable"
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
    
End Class
