Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Partial Public Class pandlDataTable
        Inherits Global.System.Data.TypedTableBase(Of pandlRow)
        
        Private columnGross_Sales As Global.System.Data.DataColumn
        
        Private columnSales_Returns As Global.System.Data.DataColumn
        
        Private columnSales_Cost As Global.System.Data.DataColumn
        
        Private columnSales_Revenue As Global.System.Data.DataColumn
        
        Private columnRevenue_From_Gold_Purchases As Global.System.Data.DataColumn
        
        Private columnRevenue_From_Repairs As Global.System.Data.DataColumn
        
        Private columnRevenue_From_Services As Global.System.Data.DataColumn
        
        Private columnTotal_Visa_Charges As Global.System.Data.DataColumn
        
        Private columnTotal_Expenses As Global.System.Data.DataColumn
        
        Private columnMy_Net_Revenue As Global.System.Data.DataColumn
        
        Private columnTotal_Gold_Sold As Global.System.Data.DataColumn
        
        Private columnTotal_Gold_In_Stock As Global.System.Data.DataColumn
        
        Private columnStock_Value As Global.System.Data.DataColumn
        
        Private columnClient_Pending_Balances As Global.System.Data.DataColumn
        
        Private columnSuppliers_Pending_Balances_Money As Global.System.Data.DataColumn
        
        Private columnSuppliers_Pending_Balances_Gold As Global.System.Data.DataColumn
        
        Private columnExpense_Accounts_Pending_Balances As Global.System.Data.DataColumn
        
        Private columnDate_From As Global.System.Data.DataColumn
        
        Private columnDate_To As Global.System.Data.DataColumn
        
        Private columnWarehouse As Global.System.Data.DataColumn
        
        Private columnSales_After_Returns As Global.System.Data.DataColumn
        
        Private columnAccount_Main As Global.System.Data.DataColumn
        
        Private columnAccount_Secondary As Global.System.Data.DataColumn
        
        Private columnAccount_Cheques As Global.System.Data.DataColumn
        
        Private columnRV_Secondary_Cash As Global.System.Data.DataColumn
        
        Private columnRV_Main_Cash As Global.System.Data.DataColumn
        
        Private columnRV_Secondary_Visa As Global.System.Data.DataColumn
        
        Private columnRV_Main_Visa As Global.System.Data.DataColumn
        
        Private columnRV_Secondary_Cheques As Global.System.Data.DataColumn
        
        Private columnRV_Main_Cheques As Global.System.Data.DataColumn
        
        Private columnRV_Gold As Global.System.Data.DataColumn
        
        Private columnPV_Main_Cash As Global.System.Data.DataColumn
        
        Private columnPV_Main_Cheques As Global.System.Data.DataColumn
        
        Private columnPV_Secondary_Cash As Global.System.Data.DataColumn
        
        Private columnPV_Secondary_Cheques As Global.System.Data.DataColumn
        
        Private columnPV_Gold As Global.System.Data.DataColumn
        
        Private columnClientPV_Main_Cash As Global.System.Data.DataColumn
        
        Private columnClientPV_Main_Bank As Global.System.Data.DataColumn
        
        Private columnClientPV_Secondary_Cash As Global.System.Data.DataColumn
        
        Private columnClientPV_Secondary_Bank As Global.System.Data.DataColumn
        
        Private columnValue_Gold_Inventory As Global.System.Data.DataColumn
        
        Private columnGold_Weight_18K As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event pandlRowDeleting As pandlRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event pandlRowDeleted As pandlRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddpandlRow(ByVal row As pandlRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddpandlRow( _
                    ByVal Gross_Sales As Decimal,  _
                    ByVal Sales_Returns As Decimal,  _
                    ByVal Sales_Cost As Decimal,  _
                    ByVal Sales_Revenue As Decimal,  _
                    ByVal Revenue_From_Gold_Purchases As Decimal,  _
                    ByVal Revenue_From_Repairs As Decimal,  _
                    ByVal Revenue_From_Services As Decimal,  _
                    ByVal Total_Visa_Charges As Decimal,  _
                    ByVal Total_Expenses As Decimal,  _
                    ByVal My_Net_Revenue As Decimal,  _
                    ByVal Total_Gold_Sold As Decimal,  _
                    ByVal Total_Gold_In_Stock As Decimal,  _
                    ByVal Stock_Value As Decimal,  _
                    ByVal Client_Pending_Balances As Decimal,  _
                    ByVal Suppliers_Pending_Balances_Money As Decimal,  _
                    ByVal Suppliers_Pending_Balances_Gold As Decimal,  _
                    ByVal Expense_Accounts_Pending_Balances As Decimal,  _
                    ByVal Date_From As Date,  _
                    ByVal Date_To As Date,  _
                    ByVal Warehouse As String,  _
                    ByVal Sales_After_Returns As String,  _
                    ByVal Account_Main As Double,  _
                    ByVal Account_Secondary As Double,  _
                    ByVal Account_Cheques As Double,  _
                    ByVal RV_Secondary_Cash As Double,  _
                    ByVal RV_Main_Cash As Double,  _
                    ByVal RV_Secondary_Visa As Double,  _
                    ByVal RV_Main_Visa As Double,  _
                    ByVal RV_Secondary_Cheques As Double,  _
                    ByVal RV_Main_Cheques As Double,  _
                    ByVal RV_Gold As Double,  _
                    ByVal PV_Main_Cash As Double,  _
                    ByVal PV_Main_Cheques As Double,  _
                    ByVal PV_Secondary_Cash As Double,  _
                    ByVal PV_Secondary_Cheques As Double,  _
                    ByVal PV_Gold As Double,  _
                    ByVal ClientPV_Main_Cash As Double,  _
                    ByVal ClientPV_Main_Bank As Double,  _
                    ByVal ClientPV_Secondary_Cash As Double,  _
                    ByVal ClientPV_Secondary_Bank As Double,  _
                    ByVal Value_Gold_Inventory As String,  _
                    ByVal Gold_Weight_18K As String) As pandlRow
            Dim rowpandlRow As pandlRow = CType(Me.NewRow,pandlRow)
            Dim columnValuesArray() As Object = New Object() {Gross_Sales, Sales_Returns, Sales_Cost, Sales_Revenue, Revenue_From_Gold_Purchases, Revenue_From_Repairs, Revenue_From_Services, Total_Visa_Charges, Total_Expenses, My_Net_Revenue, Total_Gold_Sold, Total_Gold_In_Stock, Stock_Value, Client_Pending_Balances, Suppliers_Pending_Balances_Money, Suppliers_Pending_Balances_Gold, Expense_Accounts_Pending_Balances, Date_From, Date_To, Warehouse, Sales_After_Returns, Account_Main, Account_Secondary, Account_Cheques, RV_Secondary_Cash, RV_Main_Cash, RV_Secondary_Visa, RV_Main_Visa, RV_Secondary_Cheques, RV_Main_Cheques, RV_Gold, PV_Main_Cash, PV_Main_Cheques, PV_Secondary_Cash, PV_Secondary_Cheques, PV_Gold, ClientPV_Main_Cash, ClientPV_Main_Bank, ClientPV_Secondary_Cash, ClientPV_Secondary_Bank, Value_Gold_Inventory, Gold_Weight_18K}
            rowpandlRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowpandlRow)
            Return rowpandlRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As pandlDataTable = CType(MyBase.Clone,pandlDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New pandlDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnGross_Sales = MyBase.Columns("Gross_Sales")
            Me.columnSales_Returns = MyBase.Columns("Sales_Returns")
            Me.columnSales_Cost = MyBase.Columns("Sales_Cost")
            Me.columnSales_Revenue = MyBase.Columns("Sales_Revenue")
            Me.columnRevenue_From_Gold_Purchases = MyBase.Columns("Revenue_From_Gold_Purchases")
            Me.columnRevenue_From_Repairs = MyBase.Columns("Revenue_From_Repairs")
            Me.columnRevenue_From_Services = MyBase.Columns("Revenue_From_Services")
            Me.columnTotal_Visa_Charges = MyBase.Columns("Total_Visa_Charges")
            Me.columnTotal_Expenses = MyBase.Columns("Total_Expenses")
            Me.columnMy_Net_Revenue = MyBase.Columns("My_Net_Revenue")
            Me.columnTotal_Gold_Sold = MyBase.Columns("Total_Gold_Sold")
            Me.columnTotal_Gold_In_Stock = MyBase.Columns("Total_Gold_In_Stock")
            Me.columnStock_Value = MyBase.Columns("Stock_Value")
            Me.columnClient_Pending_Balances = MyBase.Columns("Client_Pending_Balances")
            Me.columnSuppliers_Pending_Balances_Money = MyBase.Columns("Suppliers_Pending_Balances_Money")
            Me.columnSuppliers_Pending_Balances_Gold = MyBase.Columns("Suppliers_Pending_Balances_Gold")
            Me.columnExpense_Accounts_Pending_Balances = MyBase.Columns("Expense_Accounts_Pending_Balances")
            Me.columnDate_From = MyBase.Columns("Date_From")
            Me.columnDate_To = MyBase.Columns("Date_To")
            Me.columnWarehouse = MyBase.Columns("Warehouse")
            Me.columnSales_After_Returns = MyBase.Columns("Sales_After_Returns")
            Me.columnAccount_Main = MyBase.Columns("Account_Main")
            Me.columnAccount_Secondary = MyBase.Columns("Account_Secondary")
            Me.columnAccount_Cheques = MyBase.Columns("Account_Cheques")
            Me.columnRV_Secondary_Cash = MyBase.Columns("RV_Secondary_Cash")
            Me.columnRV_Main_Cash = MyBase.Columns("RV_Main_Cash")
            Me.columnRV_Secondary_Visa = MyBase.Columns("RV_Secondary_Visa")
            Me.columnRV_Main_Visa = MyBase.Columns("RV_Main_Visa")
            Me.columnRV_Secondary_Cheques = MyBase.Columns("RV_Secondary_Cheques")
            Me.columnRV_Main_Cheques = MyBase.Columns("RV_Main_Cheques")
            Me.columnRV_Gold = MyBase.Columns("RV_Gold")
            Me.columnPV_Main_Cash = MyBase.Columns("PV_Main_Cash")
            Me.columnPV_Main_Cheques = MyBase.Columns("PV_Main_Cheques")
            Me.columnPV_Secondary_Cash = MyBase.Columns("PV_Secondary_Cash")
            Me.columnPV_Secondary_Cheques = MyBase.Columns("PV_Secondary_Cheques")
            Me.columnPV_Gold = MyBase.Columns("PV_Gold")
            Me.columnClientPV_Main_Cash = MyBase.Columns("ClientPV_Main_Cash")
            Me.columnClientPV_Main_Bank = MyBase.Columns("ClientPV_Main_Bank")
            Me.columnClientPV_Secondary_Cash = MyBase.Columns("ClientPV_Secondary_Cash")
            Me.columnClientPV_Secondary_Bank = MyBase.Columns("ClientPV_Secondary_Bank")
            Me.columnValue_Gold_Inventory = MyBase.Columns("Value_Gold_Inventory")
            Me.columnGold_Weight_18K = MyBase.Columns("Gold_Weight_18K")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnGross_Sales = New Global.System.Data.DataColumn("Gross_Sales", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGross_Sales)
            Me.columnSales_Returns = New Global.System.Data.DataColumn("Sales_Returns", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales_Returns)
            Me.columnSales_Cost = New Global.System.Data.DataColumn("Sales_Cost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales_Cost)
            Me.columnSales_Revenue = New Global.System.Data.DataColumn("Sales_Revenue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales_Revenue)
            Me.columnRevenue_From_Gold_Purchases = New Global.System.Data.DataColumn("Revenue_From_Gold_Purchases", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevenue_From_Gold_Purchases)
            Me.columnRevenue_From_Repairs = New Global.System.Data.DataColumn("Revenue_From_Repairs", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevenue_From_Repairs)
            Me.columnRevenue_From_Services = New Global.System.Data.DataColumn("Revenue_From_Services", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevenue_From_Services)
            Me.columnTotal_Visa_Charges = New Global.System.Data.DataColumn("Total_Visa_Charges", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Visa_Charges)
            Me.columnTotal_Expenses = New Global.System.Data.DataColumn("Total_Expenses", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Expenses)
            Me.columnMy_Net_Revenue = New Global.System.Data.DataColumn("My_Net_Revenue", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMy_Net_Revenue)
            Me.columnTotal_Gold_Sold = New Global.System.Data.DataColumn("Total_Gold_Sold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Gold_Sold)
            Me.columnTotal_Gold_In_Stock = New Global.System.Data.DataColumn("Total_Gold_In_Stock", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Gold_In_Stock)
            Me.columnStock_Value = New Global.System.Data.DataColumn("Stock_Value", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStock_Value)
            Me.columnClient_Pending_Balances = New Global.System.Data.DataColumn("Client_Pending_Balances", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClient_Pending_Balances)
            Me.columnSuppliers_Pending_Balances_Money = New Global.System.Data.DataColumn("Suppliers_Pending_Balances_Money", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuppliers_Pending_Balances_Money)
            Me.columnSuppliers_Pending_Balances_Gold = New Global.System.Data.DataColumn("Suppliers_Pending_Balances_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuppliers_Pending_Balances_Gold)
            Me.columnExpense_Accounts_Pending_Balances = New Global.System.Data.DataColumn("Expense_Accounts_Pending_Balances", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpense_Accounts_Pending_Balances)
            Me.columnDate_From = New Global.System.Data.DataColumn("Date_From", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_From)
            Me.columnDate_To = New Global.System.Data.DataColumn("Date_To", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDate_To)
            Me.columnWarehouse = New Global.System.Data.DataColumn("Warehouse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouse)
            Me.columnSales_After_Returns = New Global.System.Data.DataColumn("Sales_After_Returns", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSales_After_Returns)
            Me.columnAccount_Main = New Global.System.Data.DataColumn("Account_Main", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount_Main)
            Me.columnAccount_Secondary = New Global.System.Data.DataColumn("Account_Secondary", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount_Secondary)
            Me.columnAccount_Cheques = New Global.System.Data.DataColumn("Account_Cheques", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount_Cheques)
            Me.columnRV_Secondary_Cash = New Global.System.Data.DataColumn("RV_Secondary_Cash", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_Secondary_Cash)
            Me.columnRV_Main_Cash = New Global.System.Data.DataColumn("RV_Main_Cash", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_Main_Cash)
            Me.columnRV_Secondary_Visa = New Global.System.Data.DataColumn("RV_Secondary_Visa", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_Secondary_Visa)
            Me.columnRV_Main_Visa = New Global.System.Data.DataColumn("RV_Main_Visa", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_Main_Visa)
            Me.columnRV_Secondary_Cheques = New Global.System.Data.DataColumn("RV_Secondary_Cheques", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_Secondary_Cheques)
            Me.columnRV_Main_Cheques = New Global.System.Data.DataColumn("RV_Main_Cheques", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_Main_Cheques)
            Me.columnRV_Gold = New Global.System.Data.DataColumn("RV_Gold", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_Gold)
            Me.columnPV_Main_Cash = New Global.System.Data.DataColumn("PV_Main_Cash", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Main_Cash)
            Me.columnPV_Main_Cheques = New Global.System.Data.DataColumn("PV_Main_Cheques", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Main_Cheques)
            Me.columnPV_Secondary_Cash = New Global.System.Data.DataColumn("PV_Secondary_Cash", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Secondary_Cash)
            Me.columnPV_Secondary_Cheques = New Global.System.Data.DataColumn("PV_Secondary_Cheques", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Secondary_Cheques)
            Me.columnPV_Gold = New Global.System.Data.DataColumn("PV_Gold", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Gold)
            Me.columnClientPV_Main_Cash = New Global.System.Data.DataColumn("ClientPV_Main_Cash", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientPV_Main_Cash)
            Me.columnClientPV_Main_Bank = New Global.System.Data.DataColumn("ClientPV_Main_Bank", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientPV_Main_Bank)
            Me.columnClientPV_Secondary_Cash = New Global.System.Data.DataColumn("ClientPV_Secondary_Cash", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientPV_Secondary_Cash)
            Me.columnClientPV_Secondary_Bank = New Global.System.Data.DataColumn("ClientPV_Secondary_Bank", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientPV_Secondary_Bank)
            Me.columnValue_Gold_Inventory = New Global.System.Data.DataColumn("Value_Gold_Inventory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue_Gold_Inventory)
            Me.columnGold_Weight_18K = New Global.System.Data.DataColumn("Gold_Weight_18K", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGold_Weight_18K)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewpandlRow() As pandlRow
            Return CType(Me.NewRow,pandlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New pandlRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(pandlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent pandlRowChanged(Me, New pandlRowChangeEvent(CType(e.Row,pandlRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent pandlRowChanging(Me, New pandlRowChangeEvent(CType(e.Row,pandlRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent pandlRowDeleted(Me, New pandlRowChangeEvent(CType(e.Row,pandlRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent pandlRowDeleting(Me, New pandlRowChangeEvent(CType(e.Row,pandlRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovepandlRow(ByVal row As pandlRow)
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
            attribute2.FixedValue = "pandlDataTable"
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
        
        Private Sub pandlDataTable_pandlRowChanging(ByVal sender As Object, ByVal e As pandlRowChangeEvent)
            
        End Sub
        
        Private Sub pandlDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.Value_Gold_InventoryColumn.ColumnName) Then
                
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DataTable1DataTable
        Inherits Global.System.Data.TypedTableBase(Of DataTable1Row)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DataTable1"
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DataTable1Row
            Get
                Return CType(Me.Rows(index),DataTable1Row)
            End Get
        End Property
        
    End Class
    
End Class
