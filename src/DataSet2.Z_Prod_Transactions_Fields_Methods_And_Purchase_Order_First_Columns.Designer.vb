Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_Prod_TransactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_Prod_TransactionsRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnS_ID As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnIn As Global.System.Data.DataColumn
        
        Private columnOut As Global.System.Data.DataColumn
        
        Private columnLast_Modified As Global.System.Data.DataColumn
        
        Private columnModified_By As Global.System.Data.DataColumn
        
        Private columnLoss_Type As Global.System.Data.DataColumn
        
        Private columnLoss_Value As Global.System.Data.DataColumn
        
        Private columnDelete_Flag As Global.System.Data.DataColumn
        
        Private columnDelete_User As Global.System.Data.DataColumn
        
        Private columnDelete_Date As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnAccount_Balance As Global.System.Data.DataColumn
        
        Private columnAccount_Balance_Gold As Global.System.Data.DataColumn
        
        Private columnReference_Number As Global.System.Data.DataColumn
        
        Private columnNotes As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnStock_Type As Global.System.Data.DataColumn
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Prod_TransactionsRowDeleting As Z_Prod_TransactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Prod_TransactionsRowDeleted As Z_Prod_TransactionsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddZ_Prod_TransactionsRow(ByVal row As Z_Prod_TransactionsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddZ_Prod_TransactionsRow( _
                    ByVal S_ID As Decimal,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Description As String,  _
                    ByVal _In As Decimal,  _
                    ByVal Out As Decimal,  _
                    ByVal Last_Modified As Date,  _
                    ByVal Modified_By As String,  _
                    ByVal Loss_Type As String,  _
                    ByVal Loss_Value As Decimal,  _
                    ByVal Delete_Flag As String,  _
                    ByVal Delete_User As String,  _
                    ByVal Delete_Date As Date,  _
                    ByVal Name As String,  _
                    ByVal Account_Balance As Decimal,  _
                    ByVal Account_Balance_Gold As Decimal,  _
                    ByVal Reference_Number As String,  _
                    ByVal Notes As String,  _
                    ByVal Qty As Decimal,  _
                    ByVal Stock_Type As String,  _
                    ByVal Barcode As String) As Z_Prod_TransactionsRow
            Dim rowZ_Prod_TransactionsRow As Z_Prod_TransactionsRow = CType(Me.NewRow,Z_Prod_TransactionsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, S_ID, Entry_Date, Description, _In, Out, Last_Modified, Modified_By, Loss_Type, Loss_Value, Delete_Flag, Delete_User, Delete_Date, Name, Account_Balance, Account_Balance_Gold, Reference_Number, Notes, Qty, Stock_Type, Barcode}
            rowZ_Prod_TransactionsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_Prod_TransactionsRow)
            Return rowZ_Prod_TransactionsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_Prod_TransactionsDataTable = CType(MyBase.Clone,Z_Prod_TransactionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_Prod_TransactionsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnS_ID = MyBase.Columns("S_ID")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnIn = MyBase.Columns("In")
            Me.columnOut = MyBase.Columns("Out")
            Me.columnLast_Modified = MyBase.Columns("Last_Modified")
            Me.columnModified_By = MyBase.Columns("Modified_By")
            Me.columnLoss_Type = MyBase.Columns("Loss_Type")
            Me.columnLoss_Value = MyBase.Columns("Loss_Value")
            Me.columnDelete_Flag = MyBase.Columns("Delete_Flag")
            Me.columnDelete_User = MyBase.Columns("Delete_User")
            Me.columnDelete_Date = MyBase.Columns("Delete_Date")
            Me.columnName = MyBase.Columns("Name")
            Me.columnAccount_Balance = MyBase.Columns("Account_Balance")
            Me.columnAccount_Balance_Gold = MyBase.Columns("Account_Balance_Gold")
            Me.columnReference_Number = MyBase.Columns("Reference_Number")
            Me.columnNotes = MyBase.Columns("Notes")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnBarcode = MyBase.Columns("Barcode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnS_ID = New Global.System.Data.DataColumn("S_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_ID)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnIn = New Global.System.Data.DataColumn("In", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnIn.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "InColumn")
            Me.columnIn.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnIn")
            Me.columnIn.ExtendedProperties.Add("Generator_UserColumnName", "In")
            MyBase.Columns.Add(Me.columnIn)
            Me.columnOut = New Global.System.Data.DataColumn("Out", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOut)
            Me.columnLast_Modified = New Global.System.Data.DataColumn("Last_Modified", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLast_Modified)
            Me.columnModified_By = New Global.System.Data.DataColumn("Modified_By", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModified_By)
            Me.columnLoss_Type = New Global.System.Data.DataColumn("Loss_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoss_Type)
            Me.columnLoss_Value = New Global.System.Data.DataColumn("Loss_Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLoss_Value)
            Me.columnDelete_Flag = New Global.System.Data.DataColumn("Delete_Flag", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Flag)
            Me.columnDelete_User = New Global.System.Data.DataColumn("Delete_User", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_User)
            Me.columnDelete_Date = New Global.System.Data.DataColumn("Delete_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDelete_Date)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnAccount_Balance = New Global.System.Data.DataColumn("Account_Balance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount_Balance)
            Me.columnAccount_Balance_Gold = New Global.System.Data.DataColumn("Account_Balance_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount_Balance_Gold)
            Me.columnReference_Number = New Global.System.Data.DataColumn("Reference_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReference_Number)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnStock_Type = New Global.System.Data.DataColumn("Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStock_Type)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnDescription.MaxLength = 250
            Me.columnModified_By.MaxLength = 50
            Me.columnLoss_Type.MaxLength = 50
            Me.columnDelete_Flag.MaxLength = 10
            Me.columnDelete_User.MaxLength = 50
            Me.columnName.MaxLength = 50
            Me.columnReference_Number.MaxLength = 50
            Me.columnNotes.MaxLength = 250
            Me.columnStock_Type.MaxLength = 50
            Me.columnBarcode.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewZ_Prod_TransactionsRow() As Z_Prod_TransactionsRow
            Return CType(Me.NewRow,Z_Prod_TransactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Z_Prod_TransactionsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Z_Prod_TransactionsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Z_Prod_TransactionsRowChanged(Me, New Z_Prod_TransactionsRowChangeEvent(CType(e.Row,Z_Prod_TransactionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Z_Prod_TransactionsRowChanging(Me, New Z_Prod_TransactionsRowChangeEvent(CType(e.Row,Z_Prod_TransactionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Z_Prod_TransactionsRowDeleted(Me, New Z_Prod_TransactionsRowChangeEvent(CType(e.Row,Z_Prod_TransactionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Z_Prod_TransactionsRowDeleting(Me, New Z_Prod_TransactionsRowChangeEvent(CType(e.Row,Z_Prod_TransactionsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveZ_Prod_TransactionsRow(ByVal row As Z_Prod_TransactionsRow)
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
            attribute2.FixedValue = "Z_Prod_TransactionsDataTable"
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
    Partial Public Class Purchase_OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Purchase_OrderRow)
        
        Private columnPO_Type As Global.System.Data.DataColumn
        
        Private columnTotal_Labor_Cost_Price As Global.System.Data.DataColumn
        
        Private columnSupplier_Invoice As Global.System.Data.DataColumn
        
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
        
        Private columnTotal_Cost_Price As Global.System.Data.DataColumn
        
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
        
        Private columnPO_TOTAL_COST As Global.System.Data.DataColumn
        
        Private columnPO_TOTAL_SELLING As Global.System.Data.DataColumn
        
        Private columnPO_REMARKS As Global.System.Data.DataColumn
        
        Private columnPO_PO_ID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Purchase_Order"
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
        Public ReadOnly Property PO_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_Labor_Cost_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Labor_Cost_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Supplier_InvoiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplier_Invoice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PO_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_ID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property S_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnS_ID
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
        Public ReadOnly Property Ref_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef_Number
            End Get
        End Property
        
    End Class
    
End Class
