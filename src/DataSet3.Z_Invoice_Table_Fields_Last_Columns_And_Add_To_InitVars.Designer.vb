Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Z_InvoiceDataTable
        Inherits Global.System.Data.TypedTableBase(Of Z_InvoiceRow)
        
        Private columnBarcode As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnPrice As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnTotal_Price As Global.System.Data.DataColumn
        
        Private columnItem_Discount As Global.System.Data.DataColumn
        
        Private columnFinal_Price As Global.System.Data.DataColumn
        
        Private columnWeight_Gold As Global.System.Data.DataColumn
        
        Private columnWeight_Diamond_A As Global.System.Data.DataColumn
        
        Private columnWeight_Diamond_B As Global.System.Data.DataColumn
        
        Private columnWeight_SO As Global.System.Data.DataColumn
        
        Private columnWeight_String As Global.System.Data.DataColumn
        
        Private columnimage As Global.System.Data.DataColumn
        
        Private columnUnit_Price As Global.System.Data.DataColumn
        
        Private columnUnit_Price_Equiv As Global.System.Data.DataColumn
        
        Private columnFinal_Price_Equiv As Global.System.Data.DataColumn
        
        Private columnCounter As Global.System.Data.DataColumn
        
        Private columnVAT_Percentage As Global.System.Data.DataColumn
        
        Private columnVAT_Amount As Global.System.Data.DataColumn
        
        Private columnImage_DB As Global.System.Data.DataColumn
        
        Private columnEmployee As Global.System.Data.DataColumn
        
        Private columnBarcode2 As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnStock_Type As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnClarity As Global.System.Data.DataColumn
        
        Private columnStone_Color As Global.System.Data.DataColumn
        
        Private columnCut As Global.System.Data.DataColumn
        
        Private columnCertificate_Type As Global.System.Data.DataColumn
        
        Private columnCertificate_Number As Global.System.Data.DataColumn
        
        Private columnDimensions As Global.System.Data.DataColumn
        
        Private columnWeight_995 As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnEntry_Date As Global.System.Data.DataColumn
        
        Private columnInvoice_id As Global.System.Data.DataColumn
        
        Private columnSubtotal As Global.System.Data.DataColumn
        
        Private columnDiscount As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnC_ID As Global.System.Data.DataColumn
        
        Private columnClient_Name As Global.System.Data.DataColumn
        
        Private columnMOF As Global.System.Data.DataColumn
        
        Private columnInvoice_txt As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnAddress As Global.System.Data.DataColumn
        
        Private columnTotal_LBP As Global.System.Data.DataColumn
        
        Private columnTotal_USD As Global.System.Data.DataColumn
        
        Private columnI_ID As Global.System.Data.DataColumn
        
        Private columnbalance_usd As Global.System.Data.DataColumn
        
        Private columnbalance_Gold As Global.System.Data.DataColumn
        
        Private columnO_ID As Global.System.Data.DataColumn
        
        Private columnPrice1 As Global.System.Data.DataColumn
        
        Private columnTotal_Price1 As Global.System.Data.DataColumn
        
        Private columnClient As Global.System.Data.DataColumn
        
        Private columnBalance As Global.System.Data.DataColumn
        
        Private columnTotal_Equiv As Global.System.Data.DataColumn
        
        Private columnInvoice_Text As Global.System.Data.DataColumn
        
        Private columnInvoice_Text1 As Global.System.Data.DataColumn
        
        Private columnCounter1 As Global.System.Data.DataColumn
        
        Private columnGold_Ounce As Global.System.Data.DataColumn
        
        Private columnTotal_Tax As Global.System.Data.DataColumn
        
        Private columnTotal_TTC As Global.System.Data.DataColumn
        
        Private columnInvoice_Remarks As Global.System.Data.DataColumn
        
        Private columnPayment_Method As Global.System.Data.DataColumn
        
        Private columnClient_Balance As Global.System.Data.DataColumn
        
        Private columnTotal_Gold As Global.System.Data.DataColumn
        
        Private columnTotal_Tax_Equivalent As Global.System.Data.DataColumn
        
        Private columnVAT_Exchange_Rate As Global.System.Data.DataColumn
        
        Private columnVAT_Equivalent As Global.System.Data.DataColumn
        
        Private columnInvoice_Number_Barcode As Global.System.Data.DataColumn
        
        Private columnBalance_Before As Global.System.Data.DataColumn
        
        Private columnBalance_Before_Gold As Global.System.Data.DataColumn
        
        Private columnBalance_After As Global.System.Data.DataColumn
        
        Private columnBalance_After_Gold As Global.System.Data.DataColumn
        
        Private columnLogo_Small As Global.System.Data.DataColumn
        
        Private columnLogo_Big As Global.System.Data.DataColumn
        
        Private columnLogo_Small1 As Global.System.Data.DataColumn
        
        Private columnLogo_Big1 As Global.System.Data.DataColumn
        
        Private columnLine1 As Global.System.Data.DataColumn
        
        Private columnLine2 As Global.System.Data.DataColumn
        
        Private columnLine3 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line1 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line2 As Global.System.Data.DataColumn
        
        Private columnG_Tagged_Weight_Gold As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnSource As Global.System.Data.DataColumn
        
        Private columnEmployee1 As Global.System.Data.DataColumn
        
        Private columnWarehouse As Global.System.Data.DataColumn
        
        Private columnLoss As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Client_BalanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClient_Balance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Gold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Total_Tax_EquivalentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_Tax_Equivalent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VAT_Exchange_RateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAT_Exchange_Rate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VAT_EquivalentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAT_Equivalent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Invoice_Number_BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoice_Number_Barcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Balance_BeforeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance_Before
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Balance_Before_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance_Before_Gold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Balance_AfterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance_After
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Balance_After_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBalance_After_Gold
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
        Public ReadOnly Property Logo_Small1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo_Small1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Logo_Big1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo_Big1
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
        Public ReadOnly Property G_Tagged_Weight_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnG_Tagged_Weight_Gold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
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
        Public ReadOnly Property Employee1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployee1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property WarehouseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLoss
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Z_InvoiceRow
            Get
                Return CType(Me.Rows(index),Z_InvoiceRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InvoiceRowChanging As Z_InvoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InvoiceRowChanged As Z_InvoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InvoiceRowDeleting As Z_InvoiceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Z_InvoiceRowDeleted As Z_InvoiceRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddZ_InvoiceRow(ByVal row As Z_InvoiceRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddZ_InvoiceRow( _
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
                    ByVal Unit_Price As Decimal,  _
                    ByVal Unit_Price_Equiv As Decimal,  _
                    ByVal Final_Price_Equiv As Decimal,  _
                    ByVal Counter As String,  _
                    ByVal VAT_Percentage As Decimal,  _
                    ByVal VAT_Amount As Decimal,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Employee As String,  _
                    ByVal Barcode2 As String,  _
                    ByVal Color As String,  _
                    ByVal Stock_Type As String,  _
                    ByVal Remarks As String,  _
                    ByVal Clarity As String,  _
                    ByVal Stone_Color As String,  _
                    ByVal Cut As String,  _
                    ByVal Certificate_Type As String,  _
                    ByVal Certificate_Number As String,  _
                    ByVal Dimensions As String,  _
                    ByVal Weight_995 As Decimal,  _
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
                    ByVal I_ID As Decimal,  _
                    ByVal balance_usd As Decimal,  _
                    ByVal balance_Gold As Decimal,  _
                    ByVal O_ID As Decimal,  _
                    ByVal Price1 As Decimal,  _
                    ByVal Total_Price1 As Decimal,  _
                    ByVal Client As String,  _
                    ByVal Balance As Decimal,  _
                    ByVal Total_Equiv As Decimal,  _
                    ByVal Invoice_Text As String,  _
                    ByVal Invoice_Text1 As String,  _
                    ByVal Counter1 As String,  _
                    ByVal Gold_Ounce As String,  _
                    ByVal Total_Tax As Decimal,  _
                    ByVal Total_TTC As Decimal,  _
                    ByVal Invoice_Remarks As String,  _
                    ByVal Payment_Method As String,  _
                    ByVal Client_Balance As String,  _
                    ByVal Total_Gold As Decimal,  _
                    ByVal Total_Tax_Equivalent As Decimal,  _
                    ByVal VAT_Exchange_Rate As Decimal,  _
                    ByVal VAT_Equivalent As Decimal,  _
                    ByVal Invoice_Number_Barcode As String,  _
                    ByVal Balance_Before As Decimal,  _
                    ByVal Balance_Before_Gold As Decimal,  _
                    ByVal Balance_After As Decimal,  _
                    ByVal Balance_After_Gold As Decimal,  _
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
                    ByVal Logo_Small1 As String,  _
                    ByVal Logo_Big1 As String,  _
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal G_Tagged_Weight_Gold As Decimal,  _
                    ByVal Category As String,  _
                    ByVal Location As String,  _
                    ByVal Source As String,  _
                    ByVal Employee1 As String,  _
                    ByVal Warehouse As String,  _
                    ByVal Loss As Decimal) As Z_InvoiceRow
            Dim rowZ_InvoiceRow As Z_InvoiceRow = CType(Me.NewRow,Z_InvoiceRow)
            Dim columnValuesArray() As Object = New Object() {Barcode, Description, Price, Qty, Total_Price, Item_Discount, Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO, Weight_String, image, Unit_Price, Unit_Price_Equiv, Final_Price_Equiv, Counter, VAT_Percentage, VAT_Amount, Image_DB, Employee, Barcode2, Color, Stock_Type, Remarks, Clarity, Stone_Color, Cut, Certificate_Type, Certificate_Number, Dimensions, Weight_995, Name, Entry_Date, Invoice_id, Subtotal, Discount, Total, C_ID, Client_Name, MOF, Invoice_txt, Phone, Address, Total_LBP, Total_USD, I_ID, balance_usd, balance_Gold, O_ID, Price1, Total_Price1, Client, Balance, Total_Equiv, Invoice_Text, Invoice_Text1, Counter1, Gold_Ounce, Total_Tax, Total_TTC, Invoice_Remarks, Payment_Method, Client_Balance, Total_Gold, Total_Tax_Equivalent, VAT_Exchange_Rate, VAT_Equivalent, Invoice_Number_Barcode, Balance_Before, Balance_Before_Gold, Balance_After, Balance_After_Gold, Logo_Small, Logo_Big, Logo_Small1, Logo_Big1, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, G_Tagged_Weight_Gold, Category, Location, Source, Employee1, Warehouse, Loss}
            rowZ_InvoiceRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowZ_InvoiceRow)
            Return rowZ_InvoiceRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Z_InvoiceDataTable = CType(MyBase.Clone,Z_InvoiceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Z_InvoiceDataTable()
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
            Me.columnUnit_Price = MyBase.Columns("Unit_Price")
            Me.columnUnit_Price_Equiv = MyBase.Columns("Unit_Price_Equiv")
            Me.columnFinal_Price_Equiv = MyBase.Columns("Final_Price_Equiv")
            Me.columnCounter = MyBase.Columns("Counter")
            Me.columnVAT_Percentage = MyBase.Columns("VAT_Percentage")
            Me.columnVAT_Amount = MyBase.Columns("VAT_Amount")
            Me.columnImage_DB = MyBase.Columns("Image_DB")
            Me.columnEmployee = MyBase.Columns("Employee")
            Me.columnBarcode2 = MyBase.Columns("Barcode2")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnStock_Type = MyBase.Columns("Stock_Type")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnClarity = MyBase.Columns("Clarity")
            Me.columnStone_Color = MyBase.Columns("Stone_Color")
            Me.columnCut = MyBase.Columns("Cut")
            Me.columnCertificate_Type = MyBase.Columns("Certificate_Type")
            Me.columnCertificate_Number = MyBase.Columns("Certificate_Number")
            Me.columnDimensions = MyBase.Columns("Dimensions")
            Me.columnWeight_995 = MyBase.Columns("Weight_995")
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
            Me.columnI_ID = MyBase.Columns("I_ID")
            Me.columnbalance_usd = MyBase.Columns("balance_usd")
            Me.columnbalance_Gold = MyBase.Columns("balance_Gold")
            Me.columnO_ID = MyBase.Columns("O_ID")
            Me.columnPrice1 = MyBase.Columns("Price1")
            Me.columnTotal_Price1 = MyBase.Columns("Total_Price1")
            Me.columnClient = MyBase.Columns("Client")
            Me.columnBalance = MyBase.Columns("Balance")
            Me.columnTotal_Equiv = MyBase.Columns("Total_Equiv")
            Me.columnInvoice_Text = MyBase.Columns("Invoice_Text")
            Me.columnInvoice_Text1 = MyBase.Columns("Invoice_Text1")
            Me.columnCounter1 = MyBase.Columns("Counter1")
            Me.columnGold_Ounce = MyBase.Columns("Gold_Ounce")
            Me.columnTotal_Tax = MyBase.Columns("Total_Tax")
            Me.columnTotal_TTC = MyBase.Columns("Total_TTC")
            Me.columnInvoice_Remarks = MyBase.Columns("Invoice_Remarks")
            Me.columnPayment_Method = MyBase.Columns("Payment_Method")
            Me.columnClient_Balance = MyBase.Columns("Client_Balance")
            Me.columnTotal_Gold = MyBase.Columns("Total_Gold")
            Me.columnTotal_Tax_Equivalent = MyBase.Columns("Total_Tax_Equivalent")
            Me.columnVAT_Exchange_Rate = MyBase.Columns("VAT_Exchange_Rate")
            Me.columnVAT_Equivalent = MyBase.Columns("VAT_Equivalent")
            Me.columnInvoice_Number_Barcode = MyBase.Columns("Invoice_Number_Barcode")
            Me.columnBalance_Before = MyBase.Columns("Balance_Before")
            Me.columnBalance_Before_Gold = MyBase.Columns("Balance_Before_Gold")
            Me.columnBalance_After = MyBase.Columns("Balance_After")
            Me.columnBalance_After_Gold = MyBase.Columns("Balance_After_Gold")
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
            Me.columnLogo_Small1 = MyBase.Columns("Logo_Small1")
            Me.columnLogo_Big1 = MyBase.Columns("Logo_Big1")
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnG_Tagged_Weight_Gold = MyBase.Columns("G_Tagged_Weight_Gold")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnSource = MyBase.Columns("Source")
            Me.columnEmployee1 = MyBase.Columns("Employee1")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnLoss = MyBase.Columns("Loss")
        End Sub
        
    End Class
    
End Class
