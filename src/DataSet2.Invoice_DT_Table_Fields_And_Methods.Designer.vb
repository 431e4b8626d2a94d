Option Strict Off
Option Explicit On

Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Invoice_DTDataTable
        Inherits Global.System.Data.TypedTableBase(Of Invoice_DTRow)
        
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
        
        Private columnLogo_Small As Global.System.Data.DataColumn
        
        Private columnLogo_Big As Global.System.Data.DataColumn
        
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
        
        Private columnLine1 As Global.System.Data.DataColumn
        
        Private columnLine2 As Global.System.Data.DataColumn
        
        Private columnLine3 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line1 As Global.System.Data.DataColumn
        
        Private columnConsignment_Line2 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text1 As Global.System.Data.DataColumn
        
        Private columnInvoice_Text As Global.System.Data.DataColumn
        
        Private columnTotal_Equiv As Global.System.Data.DataColumn
        
        Private columnUnit_Price As Global.System.Data.DataColumn
        
        Private columnUnit_Price_Equiv As Global.System.Data.DataColumn
        
        Private columnFinal_Price_Equiv As Global.System.Data.DataColumn
        
        Private columnVAT_Percentage As Global.System.Data.DataColumn
        
        Private columnVAT_Amount As Global.System.Data.DataColumn
        
        Private columnTotal_Tax As Global.System.Data.DataColumn
        
        Private columnTotal_TTC As Global.System.Data.DataColumn
        
        Private columnGold_Ounce As Global.System.Data.DataColumn
        
        Private columnEmployee As Global.System.Data.DataColumn
        
        Private columnBarcode2 As Global.System.Data.DataColumn
        
        Private columnImage_DB As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnStock_Type As Global.System.Data.DataColumn
        
        Private columnRemarks As Global.System.Data.DataColumn
        
        Private columnInvoice_Remarks As Global.System.Data.DataColumn
        
        Private columnPayment_Method As Global.System.Data.DataColumn
        
        Private columnClient_Balance As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Invoice_DTRowDeleting As Invoice_DTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event Invoice_DTRowDeleted As Invoice_DTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddInvoice_DTRow(ByVal row As Invoice_DTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddInvoice_DTRow( _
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
                    ByVal Logo_Small As String,  _
                    ByVal Logo_Big As String,  _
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
                    ByVal Line1 As String,  _
                    ByVal Line2 As String,  _
                    ByVal Line3 As String,  _
                    ByVal Consignment_Line1 As String,  _
                    ByVal Consignment_Line2 As String,  _
                    ByVal Invoice_Text1 As String,  _
                    ByVal Invoice_Text As String,  _
                    ByVal Total_Equiv As Decimal,  _
                    ByVal Unit_Price As Decimal,  _
                    ByVal Unit_Price_Equiv As Decimal,  _
                    ByVal Final_Price_Equiv As Decimal,  _
                    ByVal VAT_Percentage As Decimal,  _
                    ByVal VAT_Amount As Decimal,  _
                    ByVal Total_Tax As Decimal,  _
                    ByVal Total_TTC As Decimal,  _
                    ByVal Gold_Ounce As String,  _
                    ByVal Employee As String,  _
                    ByVal Barcode2 As String,  _
                    ByVal Image_DB() As Byte,  _
                    ByVal Color As String,  _
                    ByVal Stock_Type As String,  _
                    ByVal Remarks As String,  _
                    ByVal Invoice_Remarks As String,  _
                    ByVal Payment_Method As String,  _
                    ByVal Client_Balance As String) As Invoice_DTRow
            Dim rowInvoice_DTRow As Invoice_DTRow = CType(Me.NewRow,Invoice_DTRow)
            Dim columnValuesArray() As Object = New Object() {Name, Entry_Date, Invoice_id, Subtotal, Discount, Total, C_ID, Client_Name, MOF, Invoice_txt, Phone, Address, Total_LBP, Total_USD, I_ID, balance_usd, balance_Gold, Logo_Small, Logo_Big, Barcode, Description, Price, Qty, Total_Price, Item_Discount, Final_Price, Weight_Gold, Weight_Diamond_A, Weight_Diamond_B, Weight_SO, Weight_String, image, Line1, Line2, Line3, Consignment_Line1, Consignment_Line2, Invoice_Text1, Invoice_Text, Total_Equiv, Unit_Price, Unit_Price_Equiv, Final_Price_Equiv, VAT_Percentage, VAT_Amount, Total_Tax, Total_TTC, Gold_Ounce, Employee, Barcode2, Image_DB, Color, Stock_Type, Remarks, Invoice_Remarks, Payment_Method, Client_Balance}
            rowInvoice_DTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInvoice_DTRow)
            Return rowInvoice_DTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Invoice_DTDataTable = CType(MyBase.Clone,Invoice_DTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Invoice_DTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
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
            Me.columnLogo_Small = MyBase.Columns("Logo_Small")
            Me.columnLogo_Big = MyBase.Columns("Logo_Big")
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
            Me.columnLine1 = MyBase.Columns("Line1")
            Me.columnLine2 = MyBase.Columns("Line2")
            Me.columnLine3 = MyBase.Columns("Line3")
            Me.columnConsignment_Line1 = MyBase.Columns("Consignment_Line1")
            Me.columnConsignment_Line2 = MyBase.Columns("Consignment_Line2")
            Me.columnInvoice_Text1 = MyBase.Columns("Invoice_Text1")
            Me.columnInvoice_Text = MyBase.Columns("Invoice_Text")
            Me.columnTotal_Equiv = MyBase.Columns("Total_Equiv")
            Me.columnUnit_Price = MyBase.Columns("Unit_Price")
            Me.columnUnit_Price_Equiv = MyBase.Columns("Unit_Price_Equiv")
            Me.columnFinal_Price_Equiv = MyBase.Columns("Final_Price_Equiv")
            Me.columnVAT_Percentage = MyBase.Columns("VAT_Percentage")
            Me.columnVAT_Amount = MyBase.Columns("VAT_Amount")
            Me.columnTotal_Tax = MyBase.Columns("Total_Tax")
            Me.columnTotal_TTC = MyBase.Columns("Total_TTC")
            Me.columnGold_Ounce = MyBase.Columns("Gold_Ounce")
            Me.columnEmployee = MyBase.Columns("Employee")
            Me.columnBarcode2 = MyBase.Columns("Barcode2")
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
            Me.columnI_ID = New Global.System.Data.DataColumn("I_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnI_ID)
            Me.columnbalance_usd = New Global.System.Data.DataColumn("balance_usd", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbalance_usd)
            Me.columnbalance_Gold = New Global.System.Data.DataColumn("balance_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbalance_Gold)
            Me.columnLogo_Small = New Global.System.Data.DataColumn("Logo_Small", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Small)
            Me.columnLogo_Big = New Global.System.Data.DataColumn("Logo_Big", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo_Big)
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
            Me.columnInvoice_Text1 = New Global.System.Data.DataColumn("Invoice_Text1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text1)
            Me.columnInvoice_Text = New Global.System.Data.DataColumn("Invoice_Text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_Text)
            Me.columnTotal_Equiv = New Global.System.Data.DataColumn("Total_Equiv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Equiv)
            Me.columnUnit_Price = New Global.System.Data.DataColumn("Unit_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price)
            Me.columnUnit_Price_Equiv = New Global.System.Data.DataColumn("Unit_Price_Equiv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnit_Price_Equiv)
            Me.columnFinal_Price_Equiv = New Global.System.Data.DataColumn("Final_Price_Equiv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinal_Price_Equiv)
            Me.columnVAT_Percentage = New Global.System.Data.DataColumn("VAT_Percentage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAT_Percentage)
            Me.columnVAT_Amount = New Global.System.Data.DataColumn("VAT_Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAT_Amount)
            Me.columnTotal_Tax = New Global.System.Data.DataColumn("Total_Tax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Tax)
            Me.columnTotal_TTC = New Global.System.Data.DataColumn("Total_TTC", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_TTC)
            Me.columnGold_Ounce = New Global.System.Data.DataColumn("Gold_Ounce", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGold_Ounce)
            Me.columnEmployee = New Global.System.Data.DataColumn("Employee", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployee)
            Me.columnBarcode2 = New Global.System.Data.DataColumn("Barcode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode2)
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
            Me.columnName.MaxLength = 50
            Me.columnClient_Name.MaxLength = 50
            Me.columnMOF.MaxLength = 50
            Me.columnInvoice_txt.MaxLength = 550
            Me.columnPhone.MaxLength = 50
            Me.columnAddress.MaxLength = 150
            Me.columnTotal_LBP.MaxLength = 50
            Me.columnLogo_Small.MaxLength = 500
            Me.columnLogo_Big.MaxLength = 500
            Me.columnBarcode.MaxLength = 50
            Me.columnDescription.MaxLength = 500
            Me.columnWeight_String.MaxLength = 500
            Me.columnimage.MaxLength = 500
            Me.columnLine1.MaxLength = 250
            Me.columnLine2.MaxLength = 250
            Me.columnLine3.MaxLength = 250
            Me.columnConsignment_Line1.MaxLength = 500
            Me.columnConsignment_Line2.MaxLength = 500
            Me.columnInvoice_Text1.MaxLength = 500
            Me.columnInvoice_Text.MaxLength = 500
            Me.columnGold_Ounce.MaxLength = 50
            Me.columnEmployee.MaxLength = 50
            Me.columnBarcode2.MaxLength = 50
            Me.columnColor.MaxLength = 50
            Me.columnStock_Type.MaxLength = 50
            Me.columnRemarks.MaxLength = 500
            Me.columnInvoice_Remarks.MaxLength = 500
            Me.columnPayment_Method.MaxLength = 50
            Me.columnClient_Balance.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewInvoice_DTRow() As Invoice_DTRow
            Return CType(Me.NewRow,Invoice_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Invoice_DTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Invoice_DTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Invoice_DTRowChanged(Me, New Invoice_DTRowChangeEvent(CType(e.Row,Invoice_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Invoice_DTRowChanging(Me, New Invoice_DTRowChangeEvent(CType(e.Row,Invoice_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Invoice_DTRowDeleted(Me, New Invoice_DTRowChangeEvent(CType(e.Row,Invoice_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Invoice_DTRowDeleting(Me, New Invoice_DTRowChangeEvent(CType(e.Row,Invoice_DTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveInvoice_DTRow(ByVal row As Invoice_DTRow)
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
            attribute2.FixedValue = "Invoice_DTDataTable"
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
