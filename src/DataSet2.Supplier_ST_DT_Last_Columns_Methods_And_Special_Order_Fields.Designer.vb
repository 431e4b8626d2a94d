Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Supplier_ST_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Supplier_ST_DTRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Balance_afterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance_after
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Debit_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDebit_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Credit_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCredit_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Balance_Before_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance_Before_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Balance_after_GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance_after_G
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property sourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsource
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property DesignationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesignation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property NotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotes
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Supplier_ST_DTRow
            Get
                Return CType(Me.Rows(index),Supplier_ST_DTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Supplier_ST_DTRowChanging As Supplier_ST_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Supplier_ST_DTRowChanged As Supplier_ST_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Supplier_ST_DTRowDeleting As Supplier_ST_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Supplier_ST_DTRowDeleted As Supplier_ST_DTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddSupplier_ST_DTRow(ByVal row As Supplier_ST_DTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddSupplier_ST_DTRow(ByVal Client_ID As String, ByVal Company As String, ByVal NAME As String, ByVal Account_Balance As String, ByVal Account_Balance_Gold As String, ByVal Date_From As Date, ByVal Date_To As Date, ByVal C_ID As String, ByVal Brought_Forward As String, ByVal Entry_Date As Date, ByVal INV_REC As String, ByVal Debit As String, ByVal Credit As String, ByVal Balance_Before As String, ByVal Balance_after As String, ByVal Debit_G As String, ByVal Credit_G As String, ByVal Balance_Before_G As String, ByVal Balance_after_G As String, ByVal source As String, ByVal Designation As String, ByVal Notes As String) As Supplier_ST_DTRow
            Dim rowSupplier_ST_DTRow As Supplier_ST_DTRow = CType(Me.NewRow,Supplier_ST_DTRow)
            Dim columnValuesArray() As Object = New Object() {Client_ID, Company, NAME, Account_Balance, Account_Balance_Gold, Date_From, Date_To, C_ID, Brought_Forward, Entry_Date, INV_REC, Debit, Credit, Balance_Before, Balance_after, Debit_G, Credit_G, Balance_Before_G, Balance_after_G, source, Designation, Notes}
            rowSupplier_ST_DTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSupplier_ST_DTRow)
            Return rowSupplier_ST_DTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Supplier_ST_DTDataTable = CType(MyBase.Clone,Supplier_ST_DTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Supplier_ST_DTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnClient_ID = MyBase.Columns("Client_ID")
            Me.columnCompany = MyBase.Columns("Company")
            Me.columnNAME = MyBase.Columns("NAME")
            Me.columnAccount_Balance = MyBase.Columns("Account_Balance")
            Me.columnAccount_Balance_Gold = MyBase.Columns("Account_Balance_Gold")
            Me.columnDate_From = MyBase.Columns("Date_From")
            Me.columnDate_To = MyBase.Columns("Date_To")
            Me.columnC_ID = MyBase.Columns("C_ID")
            Me.columnBrought_Forward = MyBase.Columns("Brought_Forward")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnINV_REC = MyBase.Columns("INV_REC")
            Me.columnDebit = MyBase.Columns("Debit")
            Me.columnCredit = MyBase.Columns("Credit")
            Me.columnBalance_Before = MyBase.Columns("Balance_Before")
            Me.columnBalance_after = MyBase.Columns("Balance_after")
            Me.columnDebit_G = MyBase.Columns("Debit_G")
            Me.columnCredit_G = MyBase.Columns("Credit_G")
            Me.columnBalance_Before_G = MyBase.Columns("Balance_Before_G")
            Me.columnBalance_after_G = MyBase.Columns("Balance_after_G")
            Me.columnsource = MyBase.Columns("source")
            Me.columnDesignation = MyBase.Columns("Designation")
            Me.columnNotes = MyBase.Columns("Notes")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnClient_ID = New Global.System.Data.DataColumn("Client_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_ID)
            Me.columnCompany = New Global.System.Data.DataColumn("Company", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompany)
            Me.columnNAME = New Global.System.Data.DataColumn("NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAME)
            Me.columnAccount_Balance = New Global.System.Data.DataColumn("Account_Balance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount_Balance)
            Me.columnAccount_Balance_Gold = New Global.System.Data.DataColumn("Account_Balance_Gold", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount_Balance_Gold)
            Me.columnDate_From = New Global.System.Data.DataColumn("Date_From", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_From)
            Me.columnDate_To = New Global.System.Data.DataColumn("Date_To", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_To)
            Me.columnC_ID = New Global.System.Data.DataColumn("C_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_ID)
            Me.columnBrought_Forward = New Global.System.Data.DataColumn("Brought_Forward", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBrought_Forward)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnINV_REC = New Global.System.Data.DataColumn("INV_REC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnINV_REC)
            Me.columnDebit = New Global.System.Data.DataColumn("Debit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit)
            Me.columnCredit = New Global.System.Data.DataColumn("Credit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit)
            Me.columnBalance_Before = New Global.System.Data.DataColumn("Balance_Before", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance_Before)
            Me.columnBalance_after = New Global.System.Data.DataColumn("Balance_after", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance_after)
            Me.columnDebit_G = New Global.System.Data.DataColumn("Debit_G", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebit_G)
            Me.columnCredit_G = New Global.System.Data.DataColumn("Credit_G", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit_G)
            Me.columnBalance_Before_G = New Global.System.Data.DataColumn("Balance_Before_G", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance_Before_G)
            Me.columnBalance_after_G = New Global.System.Data.DataColumn("Balance_after_G", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance_after_G)
            Me.columnsource = New Global.System.Data.DataColumn("source", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsource)
            Me.columnDesignation = New Global.System.Data.DataColumn("Designation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesignation)
            Me.columnNotes = New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotes)
            Me.columnClient_ID.MaxLength = 50
            Me.columnCompany.MaxLength = 50
            Me.columnNAME.MaxLength = 100
            Me.columnAccount_Balance.MaxLength = 50
            Me.columnAccount_Balance_Gold.MaxLength = 50
            Me.columnC_ID.MaxLength = 50
            Me.columnBrought_Forward.MaxLength = 50
            Me.columnINV_REC.MaxLength = 50
            Me.columnDebit.MaxLength = 50
            Me.columnCredit.MaxLength = 50
            Me.columnBalance_Before.MaxLength = 50
            Me.columnBalance_after.MaxLength = 50
            Me.columnDebit_G.MaxLength = 50
            Me.columnCredit_G.MaxLength = 50
            Me.columnBalance_Before_G.MaxLength = 50
            Me.columnBalance_after_G.MaxLength = 50
            Me.columnsource.MaxLength = 40
            Me.columnDesignation.MaxLength = 40
            Me.columnNotes.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewSupplier_ST_DTRow() As Supplier_ST_DTRow
            Return CType(Me.NewRow,Supplier_ST_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Supplier_ST_DTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Supplier_ST_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Supplier_ST_DTRowChanged(Me, New Supplier_ST_DTRowChangeEvent(CType(e.Row,Supplier_ST_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Supplier_ST_DTRowChanging(Me, New Supplier_ST_DTRowChangeEvent(CType(e.Row,Supplier_ST_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Supplier_ST_DTRowDeleted(Me, New Supplier_ST_DTRowChangeEvent(CType(e.Row,Supplier_ST_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Supplier_ST_DTRowDeleting(Me, New Supplier_ST_DTRowChangeEvent(CType(e.Row,Supplier_ST_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveSupplier_ST_DTRow(ByVal row As Supplier_ST_DTRow)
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
            attribute2.FixedValue = "Supplier_ST_DTDataTable"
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
    Partial Public Class Special_OrderDataTable
        Inherits Global.System.Data.TypedTableBase(Of Special_OrderRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnR_ID As Global.System.Data.DataColumn
        
        Private columnO_ID As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnTotal_Price As Global.System.Data.DataColumn
        
        Private columnC_ID As Global.System.Data.DataColumn
        
        Private columnClient As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnSubtotal As Global.System.Data.DataColumn
        
        Private columnDiscount As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnI_ID As Global.System.Data.DataColumn
        
        Private columnTotal_Gold As Global.System.Data.DataColumn
        
        Private columnTotal_LBP As Global.System.Data.DataColumn
        
        Private columnClient_Name As Global.System.Data.DataColumn
        
        Private columnMOF As Global.System.Data.DataColumn
        
        Private columnInvoice_Txt As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnBalance_Usd As Global.System.Data.DataColumn
        
        Private columnBalance_Gold As Global.System.Data.DataColumn
        
        Private columnref_number As Global.System.Data.DataColumn
        
        Private columnWeight_Gold As Global.System.Data.DataColumn
        
        Private columnWeight_Diamond As Global.System.Data.DataColumn
        
        Private columnLabor As Global.System.Data.DataColumn
        
        Private columnExtra_Labor As Global.System.Data.DataColumn
        
        Private columnT_G_18K As Global.System.Data.DataColumn
        
        Private columnT_G_24K As Global.System.Data.DataColumn
        
        Private columnT_G_Labor As Global.System.Data.DataColumn
        
        Private columnT_G_Total As Global.System.Data.DataColumn
        
        Private columnT_D_Ct As Global.System.Data.DataColumn
        
        Private columnT_D_Price As Global.System.Data.DataColumn
        
        Private columnT_D_Stones As Global.System.Data.DataColumn
        
        Private columnT_D_Setting As Global.System.Data.DataColumn
        
        Private columnT_D_Total As Global.System.Data.DataColumn
        
        Private columnT_CS_Ct As Global.System.Data.DataColumn
        
        Private columnT_CS_Price As Global.System.Data.DataColumn
        
        Private columnT_CS_Stones As Global.System.Data.DataColumn
        
        Private columnT_CS_Setting As Global.System.Data.DataColumn
        
        Private columnT_CS_Total As Global.System.Data.DataColumn
        
        Private columnT_O_Pearl As Global.System.Data.DataColumn
        
        Private columnT_O_Matrix As Global.System.Data.DataColumn
        
        Private columnT_O_Other1 As Global.System.Data.DataColumn
        
        Private columnT_O_Other2 As Global.System.Data.DataColumn
        
        Private columnTotal_USD As Global.System.Data.DataColumn
        
        Private columnTotal_Gold1 As Global.System.Data.DataColumn
        
        Private columnExpr1 As Global.System.Data.DataColumn
        
        Private columnExpr2 As Global.System.Data.DataColumn
        
        Private columnExpr3 As Global.System.Data.DataColumn
        
        Private columnT_BD_Ct As Global.System.Data.DataColumn
        
        Private columnT_BD_Price As Global.System.Data.DataColumn
        
        Private columnT_BD_Stones As Global.System.Data.DataColumn
        
        Private columnT_BD_Setting As Global.System.Data.DataColumn
        
        Private columnT_BD_Total As Global.System.Data.DataColumn
        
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
            Me.TableName = "Special_Order"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
