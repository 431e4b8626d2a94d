Partial Public Class DataSet2
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Purchase_Order() As Purchase_OrderDataTable
        Get
            Return Me.tablePurchase_Order
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Client_MS_DT() As Client_MS_DTDataTable
        Get
            Return Me.tableClient_MS_DT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_Clients() As Z_ClientsDataTable
        Get
            Return Me.tableZ_Clients
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet2 = CType(MyBase.Clone,DataSet2)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Receipt_Manager_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Receipt_Manager_DTDataTable(ds.Tables("Receipt_Manager_DT")))
            End If
            If (Not (ds.Tables("Z_Expenses")) Is Nothing) Then
                MyBase.Tables.Add(New Z_ExpensesDataTable(ds.Tables("Z_Expenses")))
            End If
            If (Not (ds.Tables("Z_MO")) Is Nothing) Then
                MyBase.Tables.Add(New Z_MODataTable(ds.Tables("Z_MO")))
            End If
            If (Not (ds.Tables("Z_Client_PV")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Client_PVDataTable(ds.Tables("Z_Client_PV")))
            End If
            If (Not (ds.Tables("Adjustments_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Adjustments_DTDataTable(ds.Tables("Adjustments_DT")))
            End If
            If (Not (ds.Tables("Consignment_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Consignment_DTDataTable(ds.Tables("Consignment_DT")))
            End If
            If (Not (ds.Tables("Invoice_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Invoice_DTDataTable(ds.Tables("Invoice_DT")))
            End If
            If (Not (ds.Tables("PV_Cashier_DT")) Is Nothing) Then
                MyBase.Tables.Add(New PV_Cashier_DTDataTable(ds.Tables("PV_Cashier_DT")))
            End If
            If (Not (ds.Tables("Z_Bulk_SMS")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Bulk_SMSDataTable(ds.Tables("Z_Bulk_SMS")))
            End If
            If (Not (ds.Tables("Z_Inventory1")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Inventory1DataTable(ds.Tables("Z_Inventory1")))
            End If
            If (Not (ds.Tables("Z_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Z_InventoryDataTable(ds.Tables("Z_Inventory")))
            End If
            If (Not (ds.Tables("Z_Stats_Top_Clients")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Stats_Top_ClientsDataTable(ds.Tables("Z_Stats_Top_Clients")))
            End If
            If (Not (ds.Tables("Z_Stats_Sales")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Stats_SalesDataTable(ds.Tables("Z_Stats_Sales")))
            End If
            If (Not (ds.Tables("Z_Sales_Report")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Sales_ReportDataTable(ds.Tables("Z_Sales_Report")))
            End If
            If (Not (ds.Tables("Polish_Pending_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Polish_Pending_OrderDataTable(ds.Tables("Polish_Pending_Order")))
            End If
            If (Not (ds.Tables("Pol")) Is Nothing) Then
                MyBase.Tables.Add(New PolDataTable(ds.Tables("Pol")))
            End If
            If (Not (ds.Tables("Supplier_ST_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Supplier_ST_DTDataTable(ds.Tables("Supplier_ST_DT")))
            End If
            If (Not (ds.Tables("Special_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Special_OrderDataTable(ds.Tables("Special_Order")))
            End If
            If (Not (ds.Tables("Z_Daily_Transactions")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Daily_TransactionsDataTable(ds.Tables("Z_Daily_Transactions")))
            End If
            If (Not (ds.Tables("Polish")) Is Nothing) Then
                MyBase.Tables.Add(New PolishDataTable(ds.Tables("Polish")))
            End If
            If (Not (ds.Tables("Production_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Production_OrderDataTable(ds.Tables("Production_Order")))
            End If
            If (Not (ds.Tables("Z_Setting_Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Setting_InvoiceDataTable(ds.Tables("Z_Setting_Invoice")))
            End If
            If (Not (ds.Tables("Z_Setting_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Setting_OrderDataTable(ds.Tables("Z_Setting_Order")))
            End If
            If (Not (ds.Tables("WholeSale")) Is Nothing) Then
                MyBase.Tables.Add(New WholeSaleDataTable(ds.Tables("WholeSale")))
            End If
            If (Not (ds.Tables("Certificate1")) Is Nothing) Then
                MyBase.Tables.Add(New Certificate1DataTable(ds.Tables("Certificate1")))
            End If
            If (Not (ds.Tables("DT_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New DT_InventoryDataTable(ds.Tables("DT_Inventory")))
            End If
            If (Not (ds.Tables("Diamonds_Sales_Template1")) Is Nothing) Then
                MyBase.Tables.Add(New Diamonds_Sales_Template1DataTable(ds.Tables("Diamonds_Sales_Template1")))
            End If
            If (Not (ds.Tables("Gems_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Gems_InventoryDataTable(ds.Tables("Gems_Inventory")))
            End If
            If (Not (ds.Tables("Payroll")) Is Nothing) Then
                MyBase.Tables.Add(New PayrollDataTable(ds.Tables("Payroll")))
            End If
            If (Not (ds.Tables("Gold_Purchase")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_PurchaseDataTable(ds.Tables("Gold_Purchase")))
            End If
            If (Not (ds.Tables("Transfer_Branch_Log")) Is Nothing) Then
                MyBase.Tables.Add(New Transfer_Branch_LogDataTable(ds.Tables("Transfer_Branch_Log")))
            End If
            If (Not (ds.Tables("Manufacturing_Giving")) Is Nothing) Then
                MyBase.Tables.Add(New Manufacturing_GivingDataTable(ds.Tables("Manufacturing_Giving")))
            End If
            If (Not (ds.Tables("Z_Repair")) Is Nothing) Then
                MyBase.Tables.Add(New Z_RepairDataTable(ds.Tables("Z_Repair")))
            End If
            If (Not (ds.Tables("Repairs_Supplier_Tracking")) Is Nothing) Then
                MyBase.Tables.Add(New Repairs_Supplier_TrackingDataTable(ds.Tables("Repairs_Supplier_Tracking")))
            End If
            If (Not (ds.Tables("Z_Print_Funds_Transfer")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Print_Funds_TransferDataTable(ds.Tables("Z_Print_Funds_Transfer")))
            End If
            If (Not (ds.Tables("Z_Prod_Transactions")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Prod_TransactionsDataTable(ds.Tables("Z_Prod_Transactions")))
            End If
            If (Not (ds.Tables("Purchase_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_OrderDataTable(ds.Tables("Purchase_Order")))
            End If
            If (Not (ds.Tables("Client_MS_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Client_MS_DTDataTable(ds.Tables("Client_MS_DT")))
            End If
            If (Not (ds.Tables("Z_Clients")) Is Nothing) Then
                MyBase.Tables.Add(New Z_ClientsDataTable(ds.Tables("Z_Clients")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableReceipt_Manager_DT = CType(MyBase.Tables("Receipt_Manager_DT"),Receipt_Manager_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReceipt_Manager_DT) Is Nothing) Then
                Me.tableReceipt_Manager_DT.InitVars
            End If
        End If
        Me.tableZ_Expenses = CType(MyBase.Tables("Z_Expenses"),Z_ExpensesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Expenses) Is Nothing) Then
                Me.tableZ_Expenses.InitVars
            End If
        End If
        Me.tableZ_MO = CType(MyBase.Tables("Z_MO"),Z_MODataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_MO) Is Nothing) Then
                Me.tableZ_MO.InitVars
            End If
        End If
        Me.tableZ_Client_PV = CType(MyBase.Tables("Z_Client_PV"),Z_Client_PVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Client_PV) Is Nothing) Then
                Me.tableZ_Client_PV.InitVars
            End If
        End If
        Me.tableAdjustments_DT = CType(MyBase.Tables("Adjustments_DT"),Adjustments_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAdjustments_DT) Is Nothing) Then
                Me.tableAdjustments_DT.InitVars
            End If
        End If
        Me.tableConsignment_DT = CType(MyBase.Tables("Consignment_DT"),Consignment_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConsignment_DT) Is Nothing) Then
                Me.tableConsignment_DT.InitVars
            End If
        End If
        Me.tableInvoice_DT = CType(MyBase.Tables("Invoice_DT"),Invoice_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInvoice_DT) Is Nothing) Then
                Me.tableInvoice_DT.InitVars
            End If
        End If
        Me.tablePV_Cashier_DT = CType(MyBase.Tables("PV_Cashier_DT"),PV_Cashier_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePV_Cashier_DT) Is Nothing) Then
                Me.tablePV_Cashier_DT.InitVars
            End If
        End If
        Me.tableZ_Bulk_SMS = CType(MyBase.Tables("Z_Bulk_SMS"),Z_Bulk_SMSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Bulk_SMS) Is Nothing) Then
                Me.tableZ_Bulk_SMS.InitVars
            End If
        End If
        Me.tableZ_Inventory1 = CType(MyBase.Tables("Z_Inventory1"),Z_Inventory1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Inventory1) Is Nothing) Then
                Me.tableZ_Inventory1.InitVars
            End If
        End If
        Me.tableZ_Inventory = CType(MyBase.Tables("Z_Inventory"),Z_InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Inventory) Is Nothing) Then
                Me.tableZ_Inventory.InitVars
            End If
        End If
        Me.tableZ_Stats_Top_Clients = CType(MyBase.Tables("Z_Stats_Top_Clients"),Z_Stats_Top_ClientsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Stats_Top_Clients) Is Nothing) Then
                Me.tableZ_Stats_Top_Clients.InitVars
            End If
        End If
        Me.tableZ_Stats_Sales = CType(MyBase.Tables("Z_Stats_Sales"),Z_Stats_SalesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Stats_Sales) Is Nothing) Then
                Me.tableZ_Stats_Sales.InitVars
            End If
        End If
        Me.tableZ_Sales_Report = CType(MyBase.Tables("Z_Sales_Report"),Z_Sales_ReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Sales_Report) Is Nothing) Then
                Me.tableZ_Sales_Report.InitVars
            End If
        End If
        Me.tablePolish_Pending_Order = CType(MyBase.Tables("Polish_Pending_Order"),Polish_Pending_OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePolish_Pending_Order) Is Nothing) Then
                Me.tablePolish_Pending_Order.InitVars
            End If
        End If
        Me.tablePol = CType(MyBase.Tables("Pol"),PolDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePol) Is Nothing) Then
                Me.tablePol.InitVars
            End If
        End If
        Me.tableSupplier_ST_DT = CType(MyBase.Tables("Supplier_ST_DT"),Supplier_ST_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSupplier_ST_DT) Is Nothing) Then
                Me.tableSupplier_ST_DT.InitVars
            End If
        End If
        Me.tableSpecial_Order = CType(MyBase.Tables("Special_Order"),Special_OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpecial_Order) Is Nothing) Then
                Me.tableSpecial_Order.InitVars
            End If
        End If
        Me.tableZ_Daily_Transactions = CType(MyBase.Tables("Z_Daily_Transactions"),Z_Daily_TransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Daily_Transactions) Is Nothing) Then
                Me.tableZ_Daily_Transactions.InitVars
            End If
        End If
        Me.tablePolish = CType(MyBase.Tables("Polish"),PolishDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePolish) Is Nothing) Then
                Me.tablePolish.InitVars
            End If
        End If
        Me.tableProduction_Order = CType(MyBase.Tables("Production_Order"),Production_OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduction_Order) Is Nothing) Then
                Me.tableProduction_Order.InitVars
            End If
        End If
        Me.tableZ_Setting_Invoice = CType(MyBase.Tables("Z_Setting_Invoice"),Z_Setting_InvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Setting_Invoice) Is Nothing) Then
                Me.tableZ_Setting_Invoice.InitVars
            End If
        End If
        Me.tableZ_Setting_Order = CType(MyBase.Tables("Z_Setting_Order"),Z_Setting_OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Setting_Order) Is Nothing) Then
                Me.tableZ_Setting_Order.InitVars
            End If
        End If
        Me.tableWholeSale = CType(MyBase.Tables("WholeSale"),WholeSaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWholeSale) Is Nothing) Then
                Me.tableWholeSale.InitVars
            End If
        End If
        Me.tableCertificate1 = CType(MyBase.Tables("Certificate1"),Certificate1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableCertificate1) Is Nothing) Then
                Me.tableCertificate1.InitVars
            End If
        End If
        Me.tableDT_Inventory = CType(MyBase.Tables("DT_Inventory"),DT_InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT_Inventory) Is Nothing) Then
                Me.tableDT_Inventory.InitVars
            End If
        End If
        Me.tableDiamonds_Sales_Template1 = CType(MyBase.Tables("Diamonds_Sales_Template1"),Diamonds_Sales_Template1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDiamonds_Sales_Template1) Is Nothing) Then
                Me.tableDiamonds_Sales_Template1.InitVars
            End If
        End If
        Me.tableGems_Inventory = CType(MyBase.Tables("Gems_Inventory"),Gems_InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGems_Inventory) Is Nothing) Then
                Me.tableGems_Inventory.InitVars
            End If
        End If
        Me.tablePayroll = CType(MyBase.Tables("Payroll"),PayrollDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayroll) Is Nothing) Then
                Me.tablePayroll.InitVars
            End If
        End If
        Me.tableGold_Purchase = CType(MyBase.Tables("Gold_Purchase"),Gold_PurchaseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGold_Purchase) Is Nothing) Then
                Me.tableGold_Purchase.InitVars
            End If
        End If
        Me.tableTransfer_Branch_Log = CType(MyBase.Tables("Transfer_Branch_Log"),Transfer_Branch_LogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransfer_Branch_Log) Is Nothing) Then
                Me.tableTransfer_Branch_Log.InitVars
            End If
        End If
        Me.tableManufacturing_Giving = CType(MyBase.Tables("Manufacturing_Giving"),Manufacturing_GivingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableManufacturing_Giving) Is Nothing) Then
                Me.tableManufacturing_Giving.InitVars
            End If
        End If
        Me.tableZ_Repair = CType(MyBase.Tables("Z_Repair"),Z_RepairDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Repair) Is Nothing) Then
                Me.tableZ_Repair.InitVars
            End If
        End If
        Me.tableRepairs_Supplier_Tracking = CType(MyBase.Tables("Repairs_Supplier_Tracking"),Repairs_Supplier_TrackingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRepairs_Supplier_Tracking) Is Nothing) Then
                Me.tableRepairs_Supplier_Tracking.InitVars
            End If
        End If
        Me.tableZ_Print_Funds_Transfer = CType(MyBase.Tables("Z_Print_Funds_Transfer"),Z_Print_Funds_TransferDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Print_Funds_Transfer) Is Nothing) Then
                Me.tableZ_Print_Funds_Transfer.InitVars
            End If
        End If
        Me.tableZ_Prod_Transactions = CType(MyBase.Tables("Z_Prod_Transactions"),Z_Prod_TransactionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Prod_Transactions) Is Nothing) Then
                Me.tableZ_Prod_Transactions.InitVars
            End If
        End If
        Me.tablePurchase_Order = CType(MyBase.Tables("Purchase_Order"),Purchase_OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchase_Order) Is Nothing) Then
                Me.tablePurchase_Order.InitVars
            End If
        End If
        Me.tableClient_MS_DT = CType(MyBase.Tables("Client_MS_DT"),Client_MS_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClient_MS_DT) Is Nothing) Then
                Me.tableClient_MS_DT.InitVars
            End If
        End If
        Me.tableZ_Clients = CType(MyBase.Tables("Z_Clients"),Z_ClientsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Clients) Is Nothing) Then
                Me.tableZ_Clients.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet2"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet2.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableReceipt_Manager_DT = New Receipt_Manager_DTDataTable()
        MyBase.Tables.Add(Me.tableReceipt_Manager_DT)
        Me.tableZ_Expenses = New Z_ExpensesDataTable()
        MyBase.Tables.Add(Me.tableZ_Expenses)
        Me.tableZ_MO = New Z_MODataTable()
        MyBase.Tables.Add(Me.tableZ_MO)
        Me.tableZ_Client_PV = New Z_Client_PVDataTable()
        MyBase.Tables.Add(Me.tableZ_Client_PV)
        Me.tableAdjustments_DT = New Adjustments_DTDataTable()
        MyBase.Tables.Add(Me.tableAdjustments_DT)
        Me.tableConsignment_DT = New Consignment_DTDataTable()
        MyBase.Tables.Add(Me.tableConsignment_DT)
        Me.tableInvoice_DT = New Invoice_DTDataTable()
        MyBase.Tables.Add(Me.tableInvoice_DT)
        Me.tablePV_Cashier_DT = New PV_Cashier_DTDataTable()
        MyBase.Tables.Add(Me.tablePV_Cashier_DT)
        Me.tableZ_Bulk_SMS = New Z_Bulk_SMSDataTable()
        MyBase.Tables.Add(Me.tableZ_Bulk_SMS)
        Me.tableZ_Inventory1 = New Z_Inventory1DataTable()
        MyBase.Tables.Add(Me.tableZ_Inventory1)
        Me.tableZ_Inventory = New Z_InventoryDataTable()
        MyBase.Tables.Add(Me.tableZ_Inventory)
        Me.tableZ_Stats_Top_Clients = New Z_Stats_Top_ClientsDataTable()
        MyBase.Tables.Add(Me.tableZ_Stats_Top_Clients)
        Me.tableZ_Stats_Sales = New Z_Stats_SalesDataTable()
        MyBase.Tables.Add(Me.tableZ_Stats_Sales)
        Me.tableZ_Sales_Report = New Z_Sales_ReportDataTable()
        MyBase.Tables.Add(Me.tableZ_Sales_Report)
        Me.tablePolish_Pending_Order = New Polish_Pending_OrderDataTable()
        MyBase.Tables.Add(Me.tablePolish_Pending_Order)
        Me.tablePol = New PolDataTable()
        MyBase.Tables.Add(Me.tablePol)
        Me.tableSupplier_ST_DT = New Supplier_ST_DTDataTable()
        MyBase.Tables.Add(Me.tableSupplier_ST_DT)
        Me.tableSpecial_Order = New Special_OrderDataTable()
        MyBase.Tables.Add(Me.tableSpecial_Order)
        Me.tableZ_Daily_Transactions = New Z_Daily_TransactionsDataTable()
        MyBase.Tables.Add(Me.tableZ_Daily_Transactions)
        Me.tablePolish = New PolishDataTable()
        MyBase.Tables.Add(Me.tablePolish)
        Me.tableProduction_Order = New Production_OrderDataTable()
        MyBase.Tables.Add(Me.tableProduction_Order)
        Me.tableZ_Setting_Invoice = New Z_Setting_InvoiceDataTable()
        MyBase.Tables.Add(Me.tableZ_Setting_Invoice)
        Me.tableZ_Setting_Order = New Z_Setting_OrderDataTable()
        MyBase.Tables.Add(Me.tableZ_Setting_Order)
        Me.tableWholeSale = New WholeSaleDataTable()
        MyBase.Tables.Add(Me.tableWholeSale)
        Me.tableCertificate1 = New Certificate1DataTable()
        MyBase.Tables.Add(Me.tableCertificate1)
        Me.tableDT_Inventory = New DT_InventoryDataTable()
        MyBase.Tables.Add(Me.tableDT_Inventory)
        Me.tableDiamonds_Sales_Template1 = New Diamonds_Sales_Template1DataTable()
        MyBase.Tables.Add(Me.tableDiamonds_Sales_Template1)
        Me.tableGems_Inventory = New Gems_InventoryDataTable()
        MyBase.Tables.Add(Me.tableGems_Inventory)
        Me.tablePayroll = New PayrollDataTable()
        MyBase.Tables.Add(Me.tablePayroll)
        Me.tableGold_Purchase = New Gold_PurchaseDataTable()
        MyBase.Tables.Add(Me.tableGold_Purchase)
        Me.tableTransfer_Branch_Log = New Transfer_Branch_LogDataTable()
        MyBase.Tables.Add(Me.tableTransfer_Branch_Log)
        Me.tableManufacturing_Giving = New Manufacturing_GivingDataTable()
        MyBase.Tables.Add(Me.tableManufacturing_Giving)
        Me.tableZ_Repair = New Z_RepairDataTable()
        MyBase.Tables.Add(Me.tableZ_Repair)
        Me.tableRepairs_Supplier_Tracking = New Repairs_Supplier_TrackingDataTable()
        MyBase.Tables.Add(Me.tableRepairs_Supplier_Tracking)
        Me.tableZ_Print_Funds_Transfer = New Z_Print_Funds_TransferDataTable()
        MyBase.Tables.Add(Me.tableZ_Print_Funds_Transfer)
        Me.tableZ_Prod_Transactions = New Z_Prod_TransactionsDataTable()
        MyBase.Tables.Add(Me.tableZ_Prod_Transactions)
        Me.tablePurchase_Order = New Purchase_OrderDataTable()
        MyBase.Tables.Add(Me.tablePurchase_Order)
        Me.tableClient_MS_DT = New Client_MS_DTDataTable()
        MyBase.Tables.Add(Me.tableClient_MS_DT)
        Me.tableZ_Clients = New Z_ClientsDataTable()
        MyBase.Tables.Add(Me.tableZ_Clients)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeReceipt_Manager_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Expenses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_MO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Client_PV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAdjustments_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeConsignment_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeInvoice_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePV_Cashier_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Bulk_SMS() As Boolean
        Return false
    End Function
    
End Class
