Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Gold_PurchaseDataTable
        Inherits Global.System.Data.TypedTableBase(Of Gold_PurchaseRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Gold_PurchaseRowDeleted As Gold_PurchaseRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddGold_PurchaseRow(ByVal row As Gold_PurchaseRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddGold_PurchaseRow( _
                    ByVal Operation_Day As Date,  _
                    ByVal Operation_Day_Order_ID As Decimal,  _
                    ByVal Shift_ID As Decimal,  _
                    ByVal Counter As String,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Value_Date As Date,  _
                    ByVal GP_ID As Decimal,  _
                    ByVal C_ID As Decimal,  _
                    ByVal Stock_Type As String,  _
                    ByVal Buying_Price_Grams_Real As Decimal,  _
                    ByVal Buying_Price_Grams As Decimal,  _
                    ByVal Weight As Decimal,  _
                    ByVal Buying_Price As Decimal,  _
                    ByVal Revenue As Decimal,  _
                    ByVal Description As String,  _
                    ByVal Remarks As String,  _
                    ByVal Delete_Flag As String,  _
                    ByVal Delete_Date As Date,  _
                    ByVal Delete_User As String,  _
                    ByVal Purchase_Type As String,  _
                    ByVal Buying_Price_Ct As Decimal,  _
                    ByVal Weight_Ct As Decimal,  _
                    ByVal Buying_Price_Diamonds As Decimal,  _
                    ByVal Diamond_Quality As String,  _
                    ByVal Stone_Type As String,  _
                    ByVal Number_Of_Stones As String,  _
                    ByVal Image_File_Directory As String,  _
                    ByVal Image_File As String,  _
                    ByVal Image_File_Name As String,  _
                    ByVal Warehouse As String,  _
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal other_Buying_Price As Decimal,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Name As String,  _
                    ByVal Modified_By As String,  _
                    ByVal Mobile As String,  _
                    ByVal Total_Price As Decimal,  _
                    ByVal Total As Decimal) As Gold_PurchaseRow
            Dim rowGold_PurchaseRow As Gold_PurchaseRow = CType(Me.NewRow,Gold_PurchaseRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Operation_Day, Operation_Day_Order_ID, Shift_ID, Counter, Entry_Date, Value_Date, GP_ID, C_ID, Stock_Type, Buying_Price_Grams_Real, Buying_Price_Grams, Weight, Buying_Price, Revenue, Description, Remarks, Delete_Flag, Delete_Date, Delete_User, Purchase_Type, Buying_Price_Ct, Weight_Ct, Buying_Price_Diamonds, Diamond_Quality, Stone_Type, Number_Of_Stones, Image_File_Directory, Image_File, Image_File_Name, Warehouse, Logo_Small, Logo_Big, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, other_Buying_Price, Image_DB, Name, Modified_By, Mobile, Total_Price, Total}
            rowGold_PurchaseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGold_PurchaseRow)
            Return rowGold_PurchaseRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Gold_PurchaseDataTable = CType(MyBase.Clone,Gold_PurchaseDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Gold_PurchaseDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnOperation_Day = MyBase.Columns("Operation_Day")
            Me.columnOperation_Day_Order_ID = MyBase.Columns("Operation_Day_Order_ID")
            Me.columnShift_ID = MyBase.Columns("Shift_ID")
            Me.columnCounter = MyBase.Columns("Counter")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnValue_Date = MyBase.Columns("Value_Date")
            Me.columnGP_ID = MyBase.Columns("GP_ID")
            Me.columnC_ID = MyBase.Columns("C_ID")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnBuying_Price_Grams_Real = MyBase.Columns("Buying_Price_Grams_Real")
            Me.columnBuying_Price_Grams = MyBase.Columns("Buying_Price_Grams")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnBuying_Price = MyBase.Columns("Buying_Price")
            Me.columnRevenue = MyBase.Columns("Revenue")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnDelete_Flag = MyBase.Columns("Delete_Flag")
            Me.columnDelete_Date = MyBase.Columns("Delete_Date")
            Me.columnDelete_User = MyBase.Columns("Delete_User")
            Me.columnPurchase_Type = MyBase.Columns("Purchase_Type")
            Me.columnBuying_Price_Ct = MyBase.Columns("Buying_Price_Ct")
            Me.columnWeight_Ct = MyBase.Columns("Weight_Ct")
            Me.columnBuying_Price_Diamonds = MyBase.Columns("Buying_Price_Diamonds")
            Me.columnDiamond_Quality = MyBase.Columns("Diamond_Quality")
            Me.columnStone_Type = MyBase.Columns("Stone_Type")
            Me.columnNumber_Of_Stones = MyBase.Columns("Number_Of_Stones")
            Me.columnImage_File_Directory = MyBase.Columns("Image_File_Directory")
            Me.columnImage_File = MyBase.Columns("Image_File")
            Me.columnImage_File_Name = MyBase.Columns("Image_File_Name")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnother_Buying_Price = MyBase.Columns("other_Buying_Price")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnName = MyBase.Columns("Name")
            Me.columnModified_By = MyBase.Columns("Modified_By")
            Me.columnMobile = MyBase.Columns("Mobile")
            Me.columnTotal_Price = MyBase.Columns("Total_Price")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnOperation_Day = New Global.System.Data.DataColumn("Operation_Day", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperation_Day)
            Me.columnOperation_Day_Order_ID = New Global.System.Data.DataColumn("Operation_Day_Order_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperation_Day_Order_ID)
            Me.columnShift_ID = New Global.System.Data.DataColumn("Shift_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShift_ID)
            Me.columnCounter = New Global.System.Data.DataColumn("Counter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCounter)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnValue_Date = New Global.System.Data.DataColumn("Value_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue_Date)
            Me.columnGP_ID = New Global.System.Data.DataColumn("GP_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP_ID)
            Me.columnC_ID = New Global.System.Data.DataColumn("C_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_ID)
            Me.columnStock_Type = New Global.System.Data.DataColumn("Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStock_Type)
            Me.columnBuying_Price_Grams_Real = New Global.System.Data.DataColumn("Buying_Price_Grams_Real", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuying_Price_Grams_Real)
            Me.columnBuying_Price_Grams = New Global.System.Data.DataColumn("Buying_Price_Grams", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuying_Price_Grams)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnBuying_Price = New Global.System.Data.DataColumn("Buying_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuying_Price)
            Me.columnRevenue = New Global.System.Data.DataColumn("Revenue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevenue)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnDelete_Flag = New Global.System.Data.DataColumn("Delete_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Flag)
            Me.columnDelete_Date = New Global.System.Data.DataColumn("Delete_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Date)
            Me.columnDelete_User = New Global.System.Data.DataColumn("Delete_User", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_User)
            Me.columnPurchase_Type = New Global.System.Data.DataColumn("Purchase_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchase_Type)
            Me.columnBuying_Price_Ct = New Global.System.Data.DataColumn("Buying_Price_Ct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuying_Price_Ct)
            Me.columnWeight_Ct = New Global.System.Data.DataColumn("Weight_Ct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Ct)
            Me.columnBuying_Price_Diamonds = New Global.System.Data.DataColumn("Buying_Price_Diamonds", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuying_Price_Diamonds)
            Me.columnDiamond_Quality = New Global.System.Data.DataColumn("Diamond_Quality", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiamond_Quality)
            Me.columnStone_Type = New Global.System.Data.DataColumn("Stone_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStone_Type)
            Me.columnNumber_Of_Stones = New Global.System.Data.DataColumn("Number_Of_Stones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumber_Of_Stones)
            Me.columnImage_File_Directory = New Global.System.Data.DataColumn("Image_File_Directory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_Directory)
            Me.columnImage_File = New Global.System.Data.DataColumn("Image_File", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File)
            Me.columnImage_File_Name = New Global.System.Data.DataColumn("Image_File_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_File_Name)
            Me.columnWarehouse = New Global.System.Data.DataColumn("Warehouse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse)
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
            Me.columnother_Buying_Price = New Global.System.Data.DataColumn("other_Buying_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnother_Buying_Price)
            Me.columnImage_DB = New Global.System.Data.DataColumn("Image_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnModified_By = New Global.System.Data.DataColumn("Modified_By", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModified_By)
            Me.columnMobile = New Global.System.Data.DataColumn("Mobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMobile)
            Me.columnTotal_Price = New Global.System.Data.DataColumn("Total_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Price)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnCounter.MaxLength = 50
            Me.columnStock_Type.MaxLength = 50
            Me.columnDescription.MaxLength = 150
            Me.columnRemarks.MaxLength = 500
            Me.columnDelete_Flag.MaxLength = 10
            Me.columnDelete_User.MaxLength = 50
            Me.columnPurchase_Type.MaxLength = 50
            Me.columnDiamond_Quality.MaxLength = 50
            Me.columnStone_Type.MaxLength = 50
            Me.columnNumber_Of_Stones.MaxLength = 50
            Me.columnImage_File_Directory.MaxLength = 250
            Me.columnImage_File.MaxLength = 250
            Me.columnImage_File_Name.MaxLength = 250
            Me.columnWarehouse.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 250
            Me.columnLogo_Big.MaxLength = 250
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
            Me.columnName.MaxLength = 500
            Me.columnModified_By.MaxLength = 50
            Me.columnMobile.MaxLength = 50
            Me.columnTotal_Price.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewGold_PurchaseRow() As Gold_PurchaseRow
            Return CType(Me.NewRow,Gold_PurchaseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Gold_PurchaseRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Gold_PurchaseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Gold_PurchaseRowChangedEvent) Is Nothing) Then
                RaiseEvent Gold_PurchaseRowChanged(Me, New Gold_PurchaseRowChangeEvent(CType(e.Row,Gold_PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Gold_PurchaseRowChangingEvent) Is Nothing) Then
                RaiseEvent Gold_PurchaseRowChanging(Me, New Gold_PurchaseRowChangeEvent(CType(e.Row,Gold_PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Gold_PurchaseRowDeletedEvent) Is Nothing) Then
                RaiseEvent Gold_PurchaseRowDeleted(Me, New Gold_PurchaseRowChangeEvent(CType(e.Row,Gold_PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Gold_PurchaseRowDeletingEvent) Is Nothing) Then
                RaiseEvent Gold_PurchaseRowDeleting(Me, New Gold_PurchaseRowChangeEvent(CType(e.Row,Gold_PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveGold_PurchaseRow(ByVal row As Gold_PurchaseRow)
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
            attribute2.FixedValue = "Gold_PurchaseDataTable"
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
        
        Private Sub Gold_PurchaseDataTable_Gold_PurchaseRowChanging(ByVal sender As Object, ByVal e As Gold_PurchaseRowChangeEvent)
            
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class Transfer_Branch_LogDataTable
        Inherits Global.System.Data.TypedTableBase(Of Transfer_Branch_LogRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnSource As Global.System.Data.DataColumn
        
        Private columnTarget As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnQTY As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Transfer_Branch_Log"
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
        Public ReadOnly Property SourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSource
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TargetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTarget
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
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
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property QTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQTY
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Transfer_Branch_LogRowChanging As Transfer_Branch_LogRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Transfer_Branch_LogRowChanged As Transfer_Branch_LogRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Transfer_Branch_LogRowDeleting As Transfer_Branch_LogRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Transfer_Branch_LogRowDeleted As Transfer_Branch_LogRowChangeEventHandler
        
    End Class
    
End Class
