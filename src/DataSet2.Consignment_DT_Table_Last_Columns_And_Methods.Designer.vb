Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class Consignment_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Consignment_DTRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_TaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Tax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_TTCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_TTC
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
        Public ReadOnly Property ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColor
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
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Invoice_RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoice_Remarks
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Payment_MethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayment_Method
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Client_BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClient_Balance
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As Consignment_DTRow
            Get
                Return CType(Me.Rows(index),Consignment_DTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Consignment_DTRowChanging As Consignment_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Consignment_DTRowChanged As Consignment_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Consignment_DTRowDeleting As Consignment_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Consignment_DTRowDeleted As Consignment_DTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddConsignment_DTRow(ByVal row As Consignment_DTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddConsignment_DTRow( _
                    ByVal Barcode As String,  _
                    ByVal Description As String,  _
                    ByVal Price As Decimal,  _
                    ByVal Qty As Decimal,  _
                    ByVal Total_Price As Decimal,  _
                    ByVal Item_Discount As Decimal,  _
                    ByVal Final_Price As Decimal,  _
                    ByVal Weight_Gold As Decimal,  _
                    ByVal Weight_Diamond_A As Decimal,  _
                    ByVal Weight_Diamond_B As Decimal,  _
                    ByVal Weight_SO As Decimal,  _
                    ByVal Weight_String As String,  _
                    ByVal image As String,  _
                    ByVal Name As String,  _
                    ByVal Entry_Date As Date,  _
                    ByVal Invoice_id As Decimal,  _
                    ByVal Subtotal As Decimal,  _
                    ByVal Discount As Decimal,  _
                    ByVal Total As Decimal,  _
                    ByVal C_ID As Decimal,  _
                    ByVal Client_Name As String,  _
                    ByVal MOF As String,  _
                    ByVal Invoice_txt As String,  _
                    ByVal Phone As String,  _
                    ByVal Address As String,  _
                    ByVal Total_LBP As String,  _
                    ByVal Total_USD As Decimal,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
                    ByVal Total_Equiv As Decimal,  _
                    ByVal Invoice_Text As String,  _
                    ByVal Invoice_Text1 As String,  _
                    ByVal Unit_Price As Decimal,  _
                    ByVal Unit_Price_Equiv As Decimal,  _
                    ByVal Final_Price_Equiv As Decimal,  _
                    ByVal Gold_Ounce As String,  _
                    ByVal Counter As String,  _
                    ByVal VAT_Percentage As Decimal,  _
                    ByVal VAT_Amount As Decimal,  _
                    ByVal Total_Tax As Decimal,  _
                    ByVal Total_TTC As Decimal,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Color As String,  _
                    ByVal Stock_Type As String,  _
                    ByVal Remarks As String,  _
                    ByVal Invoice_Remarks As String,  _
                    ByVal Payment_Method As String,  _
                    ByVal Client_Balance As String) As Consignment_DTRow
            Dim rowConsignment_DTRow As Consignment_DTRow = CType(Me.NewRow,Consignment_DTRow)
            Dim columnValuesArray() As Object = New Object() {Barcode, Description, Price, Qty, Total_Price, Item_Discount, Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO, Weight_String, image, Name, Entry_Date, Invoice_id, Subtotal, Discount, Total, C_ID, Client_Name, MOF, Invoice_txt, Phone, Address, Total_LBP, Total_USD, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, Logo_Small, Logo_Big, Total_Equiv, Invoice_Text, Invoice_Text1, Unit_Price, Unit_Price_Equiv, Final_Price_Equiv, Gold_Ounce, Counter, VAT_Percentage, VAT_Amount, Total_Tax, Total_TTC, Image_DB, Color, Stock_Type, Remarks, Invoice_Remarks, Payment_Method, Client_Balance}
            rowConsignment_DTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConsignment_DTRow)
            Return rowConsignment_DTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Consignment_DTDataTable = CType(MyBase.Clone,Consignment_DTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Consignment_DTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnPrice = MyBase.Columns("Price")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTotal_Price = MyBase.Columns("Total_Price")
            Me.columnItem_Discount = MyBase.Columns("Item_Discount")
            Me.columnFinal_Price = MyBase.Columns("Final_Price")
            Me.columnWeight_Gold = MyBase.Columns("Weight_Gold")
            Me.columnWeight_Diamond_A = MyBase.Columns("Weight_Diamond_A")
            Me.columnWeight_Diamond_B = MyBase.Columns("Weight_Diamond_B")
            Me.columnWeight_SO = MyBase.Columns("Weight_SO")
            Me.columnWeight_String = MyBase.Columns("Weight_String")
            Me.columnimage = MyBase.Columns("image")
            Me.columnName = MyBase.Columns("Name")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnInvoice_id = MyBase.Columns("Invoice_id")
            Me.columnSubtotal = MyBase.Columns("Subtotal")
            Me.columnDiscount = MyBase.Columns("Discount")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnC_ID = MyBase.Columns("C_ID")
            Me.columnClient_Name = MyBase.Columns("Client_Name")
            Me.columnMOF = MyBase.Columns("MOF")
            Me.columnInvoice_txt = MyBase.Columns("Invoice_txt")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnTotal_LBP = MyBase.Columns("Total_LBP")
            Me.columnTotal_USD = MyBase.Columns("Total_USD")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnTotal_Equiv = MyBase.Columns("Total_Equiv")
            Me.columnInvoice_Text = MyBase.Columns("Invoice_Text")
            Me.columnInvoice_Text1 = MyBase.Columns("Invoice_Text1")
            Me.columnUnit_Price = MyBase.Columns("Unit_Price")
            Me.columnUnit_Price_Equiv = MyBase.Columns("Unit_Price_Equiv")
            Me.columnFinal_Price_Equiv = MyBase.Columns("Final_Price_Equiv")
            Me.columnGold_Ounce = MyBase.Columns("Gold_Ounce")
            Me.columnCounter = MyBase.Columns("Counter")
            Me.columnVAT_Percentage = MyBase.Columns("VAT_Percentage")
            Me.columnVAT_Amount = MyBase.Columns("VAT_Amount")
            Me.columnTotal_Tax = MyBase.Columns("Total_Tax")
            Me.columnTotal_TTC = MyBase.Columns("Total_TTC")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnInvoice_Remarks = MyBase.Columns("Invoice_Remarks")
            Me.columnPayment_Method = MyBase.Columns("Payment_Method")
            Me.columnClient_Balance = MyBase.Columns("Client_Balance")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnPrice = New Global.System.Data.DataColumn("Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTotal_Price = New Global.System.Data.DataColumn("Total_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Price)
            Me.columnItem_Discount = New Global.System.Data.DataColumn("Item_Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItem_Discount)
            Me.columnFinal_Price = New Global.System.Data.DataColumn("Final_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinal_Price)
            Me.columnWeight_Gold = New Global.System.Data.DataColumn("Weight_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Gold)
            Me.columnWeight_Diamond_A = New Global.System.Data.DataColumn("Weight_Diamond_A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Diamond_A)
            Me.columnWeight_Diamond_B = New Global.System.Data.DataColumn("Weight_Diamond_B", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_Diamond_B)
            Me.columnWeight_SO = New Global.System.Data.DataColumn("Weight_SO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_SO)
            Me.columnWeight_String = New Global.System.Data.DataColumn("Weight_String", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight_String)
            Me.columnimage = New Global.System.Data.DataColumn("image", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimage)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnInvoice_id = New Global.System.Data.DataColumn("Invoice_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_id)
            Me.columnSubtotal = New Global.System.Data.DataColumn("Subtotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubtotal)
            Me.columnDiscount = New Global.System.Data.DataColumn("Discount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiscount)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnC_ID = New Global.System.Data.DataColumn("C_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_ID)
            Me.columnClient_Name = New Global.System.Data.DataColumn("Client_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_Name)
            Me.columnMOF = New Global.System.Data.DataColumn("MOF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOF)
            Me.columnInvoice_txt = New Global.System.Data.DataColumn("Invoice_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_txt)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnTotal_LBP = New Global.System.Data.DataColumn("Total_LBP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_LBP)
            Me.columnTotal_USD = New Global.System.Data.DataColumn("Total_USD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_USD)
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
            Me.columnLogo_Small = New Global.System.Data.DataColumn("Logo_Small", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Small)
            Me.columnLogo_Big = New Global.System.Data.DataColumn("Logo_Big", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Big)
            Me.columnTotal_Equiv = New Global.System.Data.DataColumn("Total_Equiv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Equiv)
            Me.columnInvoice_Text = New Global.System.Data.DataColumn("Invoice_Text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text)
            Me.columnInvoice_Text1 = New Global.System.Data.DataColumn("Invoice_Text1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text1)
            Me.columnUnit_Price = New Global.System.Data.DataColumn("Unit_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price)
            Me.columnUnit_Price_Equiv = New Global.System.Data.DataColumn("Unit_Price_Equiv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price_Equiv)
            Me.columnFinal_Price_Equiv = New Global.System.Data.DataColumn("Final_Price_Equiv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinal_Price_Equiv)
            Me.columnGold_Ounce = New Global.System.Data.DataColumn("Gold_Ounce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGold_Ounce)
            Me.columnCounter = New Global.System.Data.DataColumn("Counter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCounter)
            Me.columnVAT_Percentage = New Global.System.Data.DataColumn("VAT_Percentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAT_Percentage)
            Me.columnVAT_Amount = New Global.System.Data.DataColumn("VAT_Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAT_Amount)
            Me.columnTotal_Tax = New Global.System.Data.DataColumn("Total_Tax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Tax)
            Me.columnTotal_TTC = New Global.System.Data.DataColumn("Total_TTC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_TTC)
            Me.columnImage_DB = New Global.System.Data.DataColumn("Image_DB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImage_DB)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnStock_Type = New Global.System.Data.DataColumn("Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStock_Type)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnInvoice_Remarks = New Global.System.Data.DataColumn("Invoice_Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Remarks)
            Me.columnPayment_Method = New Global.System.Data.DataColumn("Payment_Method", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayment_Method)
            Me.columnClient_Balance = New Global.System.Data.DataColumn("Client_Balance", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_Balance)
            Me.columnBarcode.MaxLength = 50
            Me.columnDescription.MaxLength = 500
            Me.columnWeight_String.MaxLength = 500
            Me.columnimage.MaxLength = 500
            Me.columnName.MaxLength = 50
            Me.columnClient_Name.MaxLength = 50
            Me.columnMOF.MaxLength = 50
            Me.columnInvoice_txt.MaxLength = 550
            Me.columnPhone.MaxLength = 50
            Me.columnAddress.MaxLength = 150
            Me.columnTotal_LBP.MaxLength = 50
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
            Me.columnLogo_Small.MaxLength = 250
            Me.columnLogo_Big.MaxLength = 250
            Me.columnInvoice_Text.MaxLength = 500
            Me.columnInvoice_Text1.MaxLength = 500
            Me.columnGold_Ounce.MaxLength = 50
            Me.columnCounter.MaxLength = 50
            Me.columnColor.MaxLength = 50
            Me.columnStock_Type.MaxLength = 50
            Me.columnRemarks.MaxLength = 500
            Me.columnInvoice_Remarks.MaxLength = 500
            Me.columnPayment_Method.MaxLength = 50
            Me.columnClient_Balance.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewConsignment_DTRow() As Consignment_DTRow
            Return CType(Me.NewRow,Consignment_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Consignment_DTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Consignment_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Consignment_DTRowChangedEvent) Is Nothing) Then
                RaiseEvent Consignment_DTRowChanged(Me, New Consignment_DTRowChangeEvent(CType(e.Row,Consignment_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Consignment_DTRowChangingEvent) Is Nothing) Then
                RaiseEvent Consignment_DTRowChanging(Me, New Consignment_DTRowChangeEvent(CType(e.Row,Consignment_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Consignment_DTRowDeletedEvent) Is Nothing) Then
                RaiseEvent Consignment_DTRowDeleted(Me, New Consignment_DTRowChangeEvent(CType(e.Row,Consignment_DTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Consignment_DTRowDeletingEvent) Is Nothing) Then
                RaiseEvent Consignment_DTRowDeleting(Me, New Consignment_DTRowChangeEvent(CType(e.Row,Consignment_DTRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
