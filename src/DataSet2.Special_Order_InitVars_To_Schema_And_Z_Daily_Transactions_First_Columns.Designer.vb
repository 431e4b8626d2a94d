Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Special_OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Special_OrderRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnR_ID = MyBase.Columns("R_ID")
            Me.columnO_ID = MyBase.Columns("O_ID")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTotal_Price = MyBase.Columns("Total_Price")
            Me.columnC_ID = MyBase.Columns("C_ID")
            Me.columnClient = MyBase.Columns("Client")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnSubtotal = MyBase.Columns("Subtotal")
            Me.columnDiscount = MyBase.Columns("Discount")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnI_ID = MyBase.Columns("I_ID")
            Me.columnTotal_Gold = MyBase.Columns("Total_Gold")
            Me.columnTotal_LBP = MyBase.Columns("Total_LBP")
            Me.columnClient_Name = MyBase.Columns("Client_Name")
            Me.columnMOF = MyBase.Columns("MOF")
            Me.columnInvoice_Txt = MyBase.Columns("Invoice_Txt")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnBalance_Usd = MyBase.Columns("Balance_Usd")
            Me.columnBalance_Gold = MyBase.Columns("Balance_Gold")
            Me.columnref_number = MyBase.Columns("ref_number")
            Me.columnWeight_Gold = MyBase.Columns("Weight_Gold")
            Me.columnWeight_Diamond = MyBase.Columns("Weight_Diamond")
            Me.columnLabor = MyBase.Columns("Labor")
            Me.columnExtra_Labor = MyBase.Columns("Extra_Labor")
            Me.columnT_G_18K = MyBase.Columns("T_G_18K")
            Me.columnT_G_24K = MyBase.Columns("T_G_24K")
            Me.columnT_G_Labor = MyBase.Columns("T_G_Labor")
            Me.columnT_G_Total = MyBase.Columns("T_G_Total")
            Me.columnT_D_Ct = MyBase.Columns("T_D_Ct")
            Me.columnT_D_Price = MyBase.Columns("T_D_Price")
            Me.columnT_D_Stones = MyBase.Columns("T_D_Stones")
            Me.columnT_D_Setting = MyBase.Columns("T_D_Setting")
            Me.columnT_D_Total = MyBase.Columns("T_D_Total")
            Me.columnT_CS_Ct = MyBase.Columns("T_CS_Ct")
            Me.columnT_CS_Price = MyBase.Columns("T_CS_Price")
            Me.columnT_CS_Stones = MyBase.Columns("T_CS_Stones")
            Me.columnT_CS_Setting = MyBase.Columns("T_CS_Setting")
            Me.columnT_CS_Total = MyBase.Columns("T_CS_Total")
            Me.columnT_O_Pearl = MyBase.Columns("T_O_Pearl")
            Me.columnT_O_Matrix = MyBase.Columns("T_O_Matrix")
            Me.columnT_O_Other1 = MyBase.Columns("T_O_Other1")
            Me.columnT_O_Other2 = MyBase.Columns("T_O_Other2")
            Me.columnTotal_USD = MyBase.Columns("Total_USD")
            Me.columnTotal_Gold1 = MyBase.Columns("Total_Gold1")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnExpr2 = MyBase.Columns("Expr2")
            Me.columnExpr3 = MyBase.Columns("Expr3")
            Me.columnT_BD_Ct = MyBase.Columns("T_BD_Ct")
            Me.columnT_BD_Price = MyBase.Columns("T_BD_Price")
            Me.columnT_BD_Stones = MyBase.Columns("T_BD_Stones")
            Me.columnT_BD_Setting = MyBase.Columns("T_BD_Setting")
            Me.columnT_BD_Total = MyBase.Columns("T_BD_Total")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnR_ID = New Global.System.Data.DataColumn("R_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR_ID)
            Me.columnO_ID = New Global.System.Data.DataColumn("O_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnO_ID)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTotal_Price = New Global.System.Data.DataColumn("Total_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Price)
            Me.columnC_ID = New Global.System.Data.DataColumn("C_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_ID)
            Me.columnClient = New Global.System.Data.DataColumn("Client", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnSubtotal = New Global.System.Data.DataColumn("Subtotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubtotal)
            Me.columnDiscount = New Global.System.Data.DataColumn("Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnI_ID = New Global.System.Data.DataColumn("I_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI_ID)
            Me.columnTotal_Gold = New Global.System.Data.DataColumn("Total_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Gold)
            Me.columnTotal_LBP = New Global.System.Data.DataColumn("Total_LBP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_LBP)
            Me.columnClient_Name = New Global.System.Data.DataColumn("Client_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_Name)
            Me.columnMOF = New Global.System.Data.DataColumn("MOF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOF)
            Me.columnInvoice_Txt = New Global.System.Data.DataColumn("Invoice_Txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Txt)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnBalance_Usd = New Global.System.Data.DataColumn("Balance_Usd", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance_Usd)
            Me.columnBalance_Gold = New Global.System.Data.DataColumn("Balance_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance_Gold)
            Me.columnref_number = New Global.System.Data.DataColumn("ref_number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnref_number)
            Me.columnWeight_Gold = New Global.System.Data.DataColumn("Weight_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Gold)
            Me.columnWeight_Diamond = New Global.System.Data.DataColumn("Weight_Diamond", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Diamond)
            Me.columnLabor = New Global.System.Data.DataColumn("Labor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLabor)
            Me.columnExtra_Labor = New Global.System.Data.DataColumn("Extra_Labor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtra_Labor)
            Me.columnT_G_18K = New Global.System.Data.DataColumn("T_G_18K", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_G_18K)
            Me.columnT_G_24K = New Global.System.Data.DataColumn("T_G_24K", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_G_24K)
            Me.columnT_G_Labor = New Global.System.Data.DataColumn("T_G_Labor", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_G_Labor)
            Me.columnT_G_Total = New Global.System.Data.DataColumn("T_G_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_G_Total)
            Me.columnT_D_Ct = New Global.System.Data.DataColumn("T_D_Ct", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_D_Ct)
            Me.columnT_D_Price = New Global.System.Data.DataColumn("T_D_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_D_Price)
            Me.columnT_D_Stones = New Global.System.Data.DataColumn("T_D_Stones", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_D_Stones)
            Me.columnT_D_Setting = New Global.System.Data.DataColumn("T_D_Setting", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_D_Setting)
            Me.columnT_D_Total = New Global.System.Data.DataColumn("T_D_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_D_Total)
            Me.columnT_CS_Ct = New Global.System.Data.DataColumn("T_CS_Ct", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_CS_Ct)
            Me.columnT_CS_Price = New Global.System.Data.DataColumn("T_CS_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_CS_Price)
            Me.columnT_CS_Stones = New Global.System.Data.DataColumn("T_CS_Stones", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_CS_Stones)
            Me.columnT_CS_Setting = New Global.System.Data.DataColumn("T_CS_Setting", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_CS_Setting)
            Me.columnT_CS_Total = New Global.System.Data.DataColumn("T_CS_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_CS_Total)
            Me.columnT_O_Pearl = New Global.System.Data.DataColumn("T_O_Pearl", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_O_Pearl)
            Me.columnT_O_Matrix = New Global.System.Data.DataColumn("T_O_Matrix", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_O_Matrix)
            Me.columnT_O_Other1 = New Global.System.Data.DataColumn("T_O_Other1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_O_Other1)
            Me.columnT_O_Other2 = New Global.System.Data.DataColumn("T_O_Other2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_O_Other2)
            Me.columnTotal_USD = New Global.System.Data.DataColumn("Total_USD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_USD)
            Me.columnTotal_Gold1 = New Global.System.Data.DataColumn("Total_Gold1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Gold1)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
            Me.columnExpr2 = New Global.System.Data.DataColumn("Expr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr2)
            Me.columnExpr3 = New Global.System.Data.DataColumn("Expr3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr3)
            Me.columnT_BD_Ct = New Global.System.Data.DataColumn("T_BD_Ct", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_BD_Ct)
            Me.columnT_BD_Price = New Global.System.Data.DataColumn("T_BD_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_BD_Price)
            Me.columnT_BD_Stones = New Global.System.Data.DataColumn("T_BD_Stones", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_BD_Stones)
            Me.columnT_BD_Setting = New Global.System.Data.DataColumn("T_BD_Setting", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_BD_Setting)
            Me.columnT_BD_Total = New Global.System.Data.DataColumn("T_BD_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT_BD_Total)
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
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnDescription.MaxLength = 50
            Me.columnClient.MaxLength = 50
            Me.columnClient_Name.MaxLength = 50
            Me.columnMOF.MaxLength = 50
            Me.columnInvoice_Txt.MaxLength = 50
            Me.columnPhone.MaxLength = 50
            Me.columnAddress.MaxLength = 50
            Me.columnref_number.MaxLength = 200
            Me.columnT_G_18K.MaxLength = 50
            Me.columnT_G_24K.MaxLength = 50
            Me.columnT_D_Ct.MaxLength = 50
            Me.columnT_CS_Ct.MaxLength = 50
            Me.columnExpr1.MaxLength = 250
            Me.columnExpr2.MaxLength = 250
            Me.columnExpr3.MaxLength = 250
            Me.columnT_BD_Ct.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 250
            Me.columnLogo_Big.MaxLength = 250
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewSpecial_OrderRow() As Special_OrderRow
            Return CType(Me.NewRow,Special_OrderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Special_OrderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Special_OrderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Special_OrderRowChanged(Me, New Special_OrderRowChangeEvent(CType(e.Row,Special_OrderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Special_OrderRowChanging(Me, New Special_OrderRowChangeEvent(CType(e.Row,Special_OrderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Special_OrderRowDeleted(Me, New Special_OrderRowChangeEvent(CType(e.Row,Special_OrderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Special_OrderRowDeleting(Me, New Special_OrderRowChangeEvent(CType(e.Row,Special_OrderRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveSpecial_OrderRow(ByVal row As Special_OrderRow)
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
            attribute2.FixedValue = "Special_OrderDataTable"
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
    Partial Public Class Z_Daily_TransactionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_Daily_TransactionsRow)
        
        Private columnOperation_Day_From As Global.System.Data.DataColumn
        
        Private columnOperation_Day_To As Global.System.Data.DataColumn
        
        Private columnOperation_Day As Global.System.Data.DataColumn
        
        Private columnSold_Weight_18k As Global.System.Data.DataColumn
        
        Private columnSold_Weight_995 As Global.System.Data.DataColumn
        
        Private columnTotal_Sales As Global.System.Data.DataColumn
        
        Private columnTotal_Collected As Global.System.Data.DataColumn
        
        Private columnTotal_Credit As Global.System.Data.DataColumn
        
        Private columnBuy_Gold_18K As Global.System.Data.DataColumn
        
        Private columnBuy_Gold995 As Global.System.Data.DataColumn
        
        Private columnBuy_Gold_Money As Global.System.Data.DataColumn
        
        Private columnLogo_Small As Global.System.Data.DataColumn
        
        Private columnLogo_Big As Global.System.Data.DataColumn
        
        Private columnExpenses As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Z_Daily_Transactions"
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
        Public ReadOnly Property Operation_Day_FromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperation_Day_From
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Operation_Day_ToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperation_Day_To
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Operation_DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperation_Day
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Sold_Weight_18kColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSold_Weight_18k
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Sold_Weight_995Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSold_Weight_995
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_SalesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Sales
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_CollectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Collected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_CreditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Credit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Buy_Gold_18KColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuy_Gold_18K
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Buy_Gold995Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuy_Gold995
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Buy_Gold_MoneyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuy_Gold_Money
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Daily_TransactionsRowChanging As Z_Daily_TransactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Daily_TransactionsRowChanged As Z_Daily_TransactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Daily_TransactionsRowDeleting As Z_Daily_TransactionsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_Daily_TransactionsRowDeleted As Z_Daily_TransactionsRowChangeEventHandler
        
    End Class
    
End Class
