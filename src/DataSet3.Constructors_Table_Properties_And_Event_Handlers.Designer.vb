Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSet3"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    Private tableWholesale As WholesaleDataTable
    
    Private tableRepairs As RepairsDataTable
    
    Private tableTransfer_Warehouses As Transfer_WarehousesDataTable
    
    Private tableWholeSale_Details As WholeSale_DetailsDataTable
    
    Private tableClient_MS_DT As Client_MS_DTDataTable
    
    Private tableWholeSale1 As WholeSale1DataTable
    
    Private tableEnd_Day_Summary_Status As End_Day_Summary_StatusDataTable
    
    Private tableProduction_Order As Production_OrderDataTable
    
    Private tableRepair_DS As Repair_DSDataTable
    
    Private tablePurchase_Order As Purchase_OrderDataTable
    
    Private tableZ_Sales_Report As Z_Sales_ReportDataTable
    
    Private tableTransfer_Branch_Log_Gems As Transfer_Branch_Log_GemsDataTable
    
    Private tableInventory As InventoryDataTable
    
    Private tableGetCatalogData As GetCatalogDataDataTable
    
    Private tableCatalogData4Columns As CatalogData4ColumnsDataTable
    
    Private tableSalesReturn As SalesReturnDataTable
    
    Private tableBank_History As Bank_HistoryDataTable
    
    Private tableGold_Purchase As Gold_PurchaseDataTable
    
    Private tableZ_Inventory As Z_InventoryDataTable
    
    Private tableZ_Item_Details_Sheet As Z_Item_Details_SheetDataTable
    
    Private tableZ_Certificate_Details As Z_Certificate_DetailsDataTable
    
    Private _tableWholeSale As _WholeSaleDataTable
    
    Private tableGold_Purchase_Details As Gold_Purchase_DetailsDataTable
    
    Private tableGold_Sales As Gold_SalesDataTable
    
    Private tableProduction_Loss As Production_LossDataTable
    
    Private tableRV As RVDataTable
    
    Private tableInventory_Validation As Inventory_ValidationDataTable
    
    Private tableGems_Inventory As Gems_InventoryDataTable
    
    Private tableZ_Invoice As Z_InvoiceDataTable
    
    Private tableOnline_Orders As Online_OrdersDataTable
    
    Private tableInvoice_DT As Invoice_DTDataTable
    
    Private tablePV_Cashier_DT As PV_Cashier_DTDataTable
    
    Private tableInventory_Audit_Log As Inventory_Audit_LogDataTable
    
    Private tablePolish As PolishDataTable
    
    Private tableSupplier_WholeSale As Supplier_WholeSaleDataTable
    
    Private tableBuy_Gold_Report As Buy_Gold_ReportDataTable
    
    Private tablePurchase_Order_Inventory As Purchase_Order_InventoryDataTable
    
    Private tableZ_Clients As Z_ClientsDataTable
    
    Private tableDT_Inventory As DT_InventoryDataTable
    
    Private tableZ_Certificate_DT As Z_Certificate_DTDataTable
    
    Private tableSupplier_Statement As Supplier_StatementDataTable
    
    Private tableZ_MO As Z_MODataTable
    
    Private tableDataTableHavingCashReportDetailsOfCashReport As DataTableHavingCashReportDetailsOfCashReportDataTable
    
    Private tableDataTableHavingTotalValuesOfCashReport As DataTableHavingTotalValuesOfCashReportDataTable
    
    Private tableGemsTotals As GemsTotalsDataTable
    
    Private tableTransferTotals As TransferTotalsDataTable
    
    Private tableGold_Sales_Totals As Gold_Sales_TotalsDataTable
    
    Private tableProdTotals As ProdTotalsDataTable
    
    Private tablepandl As pandlDataTable
    
    Private tableDataTable1 As DataTable1DataTable
    
    Private _tableWholesale_Details As _Wholesale_DetailsDataTable
    
    Private tableWholesale_Main As Wholesale_MainDataTable
    
    Private tableInventory_Audit_Log_Images As Inventory_Audit_Log_ImagesDataTable
    
    Private tableCash_Dashboard As Cash_DashboardDataTable
    
    Private tableCash_Dashboard_Details As Cash_Dashboard_DetailsDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Wholesale")) Is Nothing) Then
                MyBase.Tables.Add(New WholesaleDataTable(ds.Tables("Wholesale")))
            End If
            If (Not (ds.Tables("Repairs")) Is Nothing) Then
                MyBase.Tables.Add(New RepairsDataTable(ds.Tables("Repairs")))
            End If
            If (Not (ds.Tables("Transfer_Warehouses")) Is Nothing) Then
                MyBase.Tables.Add(New Transfer_WarehousesDataTable(ds.Tables("Transfer_Warehouses")))
            End If
            If (Not (ds.Tables("WholeSale_Details")) Is Nothing) Then
                MyBase.Tables.Add(New WholeSale_DetailsDataTable(ds.Tables("WholeSale_Details")))
            End If
            If (Not (ds.Tables("Client_MS_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Client_MS_DTDataTable(ds.Tables("Client_MS_DT")))
            End If
            If (Not (ds.Tables("WholeSale1")) Is Nothing) Then
                MyBase.Tables.Add(New WholeSale1DataTable(ds.Tables("WholeSale1")))
            End If
            If (Not (ds.Tables("End_Day_Summary_Status")) Is Nothing) Then
                MyBase.Tables.Add(New End_Day_Summary_StatusDataTable(ds.Tables("End_Day_Summary_Status")))
            End If
            If (Not (ds.Tables("Production_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Production_OrderDataTable(ds.Tables("Production_Order")))
            End If
            If (Not (ds.Tables("Repair_DS")) Is Nothing) Then
                MyBase.Tables.Add(New Repair_DSDataTable(ds.Tables("Repair_DS")))
            End If
            If (Not (ds.Tables("Purchase_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_OrderDataTable(ds.Tables("Purchase_Order")))
            End If
            If (Not (ds.Tables("Z_Sales_Report")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Sales_ReportDataTable(ds.Tables("Z_Sales_Report")))
            End If
            If (Not (ds.Tables("Transfer_Branch_Log_Gems")) Is Nothing) Then
                MyBase.Tables.Add(New Transfer_Branch_Log_GemsDataTable(ds.Tables("Transfer_Branch_Log_Gems")))
            End If
            If (Not (ds.Tables("Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New InventoryDataTable(ds.Tables("Inventory")))
            End If
            If (Not (ds.Tables("GetCatalogData")) Is Nothing) Then
                MyBase.Tables.Add(New GetCatalogDataDataTable(ds.Tables("GetCatalogData")))
            End If
            If (Not (ds.Tables("CatalogData4Columns")) Is Nothing) Then
                MyBase.Tables.Add(New CatalogData4ColumnsDataTable(ds.Tables("CatalogData4Columns")))
            End If
            If (Not (ds.Tables("SalesReturn")) Is Nothing) Then
                MyBase.Tables.Add(New SalesReturnDataTable(ds.Tables("SalesReturn")))
            End If
            If (Not (ds.Tables("Bank_History")) Is Nothing) Then
                MyBase.Tables.Add(New Bank_HistoryDataTable(ds.Tables("Bank_History")))
            End If
            If (Not (ds.Tables("Gold_Purchase")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_PurchaseDataTable(ds.Tables("Gold_Purchase")))
            End If
            If (Not (ds.Tables("Z_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Z_InventoryDataTable(ds.Tables("Z_Inventory")))
            End If
            If (Not (ds.Tables("Z_Item_Details_Sheet")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Item_Details_SheetDataTable(ds.Tables("Z_Item_Details_Sheet")))
            End If
            If (Not (ds.Tables("Z_Certificate_Details")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Certificate_DetailsDataTable(ds.Tables("Z_Certificate_Details")))
            End If
            If (Not (ds.Tables("WholeSale")) Is Nothing) Then
                MyBase.Tables.Add(New _WholeSaleDataTable(ds.Tables("WholeSale")))
            End If
            If (Not (ds.Tables("Gold_Purchase_Details")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_Purchase_DetailsDataTable(ds.Tables("Gold_Purchase_Details")))
            End If
            If (Not (ds.Tables("Gold_Sales")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_SalesDataTable(ds.Tables("Gold_Sales")))
            End If
            If (Not (ds.Tables("Production_Loss")) Is Nothing) Then
                MyBase.Tables.Add(New Production_LossDataTable(ds.Tables("Production_Loss")))
            End If
            If (Not (ds.Tables("RV")) Is Nothing) Then
                MyBase.Tables.Add(New RVDataTable(ds.Tables("RV")))
            End If
            If (Not (ds.Tables("Inventory_Validation")) Is Nothing) Then
                MyBase.Tables.Add(New Inventory_ValidationDataTable(ds.Tables("Inventory_Validation")))
            End If
            If (Not (ds.Tables("Gems_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Gems_InventoryDataTable(ds.Tables("Gems_Inventory")))
            End If
            If (Not (ds.Tables("Z_Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Z_InvoiceDataTable(ds.Tables("Z_Invoice")))
            End If
            If (Not (ds.Tables("Online_Orders")) Is Nothing) Then
                MyBase.Tables.Add(New Online_OrdersDataTable(ds.Tables("Online_Orders")))
            End If
            If (Not (ds.Tables("Invoice_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Invoice_DTDataTable(ds.Tables("Invoice_DT")))
            End If
            If (Not (ds.Tables("PV_Cashier_DT")) Is Nothing) Then
                MyBase.Tables.Add(New PV_Cashier_DTDataTable(ds.Tables("PV_Cashier_DT")))
            End If
            If (Not (ds.Tables("Inventory_Audit_Log")) Is Nothing) Then
                MyBase.Tables.Add(New Inventory_Audit_LogDataTable(ds.Tables("Inventory_Audit_Log")))
            End If
            If (Not (ds.Tables("Polish")) Is Nothing) Then
                MyBase.Tables.Add(New PolishDataTable(ds.Tables("Polish")))
            End If
            If (Not (ds.Tables("Supplier_WholeSale")) Is Nothing) Then
                MyBase.Tables.Add(New Supplier_WholeSaleDataTable(ds.Tables("Supplier_WholeSale")))
            End If
            If (Not (ds.Tables("Buy_Gold_Report")) Is Nothing) Then
                MyBase.Tables.Add(New Buy_Gold_ReportDataTable(ds.Tables("Buy_Gold_Report")))
            End If
            If (Not (ds.Tables("Purchase_Order_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_Order_InventoryDataTable(ds.Tables("Purchase_Order_Inventory")))
            End If
            If (Not (ds.Tables("Z_Clients")) Is Nothing) Then
                MyBase.Tables.Add(New Z_ClientsDataTable(ds.Tables("Z_Clients")))
            End If
            If (Not (ds.Tables("DT_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New DT_InventoryDataTable(ds.Tables("DT_Inventory")))
            End If
            If (Not (ds.Tables("Z_Certificate_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Certificate_DTDataTable(ds.Tables("Z_Certificate_DT")))
            End If
            If (Not (ds.Tables("Supplier_Statement")) Is Nothing) Then
                MyBase.Tables.Add(New Supplier_StatementDataTable(ds.Tables("Supplier_Statement")))
            End If
            If (Not (ds.Tables("Z_MO")) Is Nothing) Then
                MyBase.Tables.Add(New Z_MODataTable(ds.Tables("Z_MO")))
            End If
            If (Not (ds.Tables("DataTableHavingCashReportDetailsOfCashReport")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableHavingCashReportDetailsOfCashReportDataTable(ds.Tables("DataTableHavingCashReportDetailsOfCashReport")))
            End If
            If (Not (ds.Tables("DataTableHavingTotalValuesOfCashReport")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableHavingTotalValuesOfCashReportDataTable(ds.Tables("DataTableHavingTotalValuesOfCashReport")))
            End If
            If (Not (ds.Tables("GemsTotals")) Is Nothing) Then
                MyBase.Tables.Add(New GemsTotalsDataTable(ds.Tables("GemsTotals")))
            End If
            If (Not (ds.Tables("TransferTotals")) Is Nothing) Then
                MyBase.Tables.Add(New TransferTotalsDataTable(ds.Tables("TransferTotals")))
            End If
            If (Not (ds.Tables("Gold_Sales_Totals")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_Sales_TotalsDataTable(ds.Tables("Gold_Sales_Totals")))
            End If
            If (Not (ds.Tables("ProdTotals")) Is Nothing) Then
                MyBase.Tables.Add(New ProdTotalsDataTable(ds.Tables("ProdTotals")))
            End If
            If (Not (ds.Tables("pandl")) Is Nothing) Then
                MyBase.Tables.Add(New pandlDataTable(ds.Tables("pandl")))
            End If
            If (Not (ds.Tables("DataTable1")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable1DataTable(ds.Tables("DataTable1")))
            End If
            If (Not (ds.Tables("Wholesale_Details")) Is Nothing) Then
                MyBase.Tables.Add(New _Wholesale_DetailsDataTable(ds.Tables("Wholesale_Details")))
            End If
            If (Not (ds.Tables("Wholesale_Main")) Is Nothing) Then
                MyBase.Tables.Add(New Wholesale_MainDataTable(ds.Tables("Wholesale_Main")))
            End If
            If (Not (ds.Tables("Inventory_Audit_Log_Images")) Is Nothing) Then
                MyBase.Tables.Add(New Inventory_Audit_Log_ImagesDataTable(ds.Tables("Inventory_Audit_Log_Images")))
            End If
            If (Not (ds.Tables("Cash_Dashboard")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_DashboardDataTable(ds.Tables("Cash_Dashboard")))
            End If
            If (Not (ds.Tables("Cash_Dashboard_Details")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_Dashboard_DetailsDataTable(ds.Tables("Cash_Dashboard_Details")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Wholesale() As WholesaleDataTable
        Get
            Return Me.tableWholesale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Repairs() As RepairsDataTable
        Get
            Return Me.tableRepairs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transfer_Warehouses() As Transfer_WarehousesDataTable
        Get
            Return Me.tableTransfer_Warehouses
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WholeSale_Details() As WholeSale_DetailsDataTable
        Get
            Return Me.tableWholeSale_Details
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
    Public ReadOnly Property WholeSale1() As WholeSale1DataTable
        Get
            Return Me.tableWholeSale1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property End_Day_Summary_Status() As End_Day_Summary_StatusDataTable
        Get
            Return Me.tableEnd_Day_Summary_Status
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Production_Order() As Production_OrderDataTable
        Get
            Return Me.tableProduction_Order
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Repair_DS() As Repair_DSDataTable
        Get
            Return Me.tableRepair_DS
        End Get
    End Property
    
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
    Public ReadOnly Property Z_Sales_Report() As Z_Sales_ReportDataTable
        Get
            Return Me.tableZ_Sales_Report
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Transfer_Branch_Log_Gems() As Transfer_Branch_Log_GemsDataTable
        Get
            Return Me.tableTransfer_Branch_Log_Gems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Inventory() As InventoryDataTable
        Get
            Return Me.tableInventory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GetCatalogData() As GetCatalogDataDataTable
        Get
            Return Me.tableGetCatalogData
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CatalogData4Columns() As CatalogData4ColumnsDataTable
        Get
            Return Me.tableCatalogData4Columns
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SalesReturn() As SalesReturnDataTable
        Get
            Return Me.tableSalesReturn
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Bank_History() As Bank_HistoryDataTable
        Get
            Return Me.tableBank_History
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gold_Purchase() As Gold_PurchaseDataTable
        Get
            Return Me.tableGold_Purchase
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_Inventory() As Z_InventoryDataTable
        Get
            Return Me.tableZ_Inventory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_Item_Details_Sheet() As Z_Item_Details_SheetDataTable
        Get
            Return Me.tableZ_Item_Details_Sheet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_Certificate_Details() As Z_Certificate_DetailsDataTable
        Get
            Return Me.tableZ_Certificate_Details
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _WholeSale() As _WholeSaleDataTable
        Get
            Return Me._tableWholeSale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gold_Purchase_Details() As Gold_Purchase_DetailsDataTable
        Get
            Return Me.tableGold_Purchase_Details
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gold_Sales() As Gold_SalesDataTable
        Get
            Return Me.tableGold_Sales
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Production_Loss() As Production_LossDataTable
        Get
            Return Me.tableProduction_Loss
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RV() As RVDataTable
        Get
            Return Me.tableRV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Inventory_Validation() As Inventory_ValidationDataTable
        Get
            Return Me.tableInventory_Validation
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gems_Inventory() As Gems_InventoryDataTable
        Get
            Return Me.tableGems_Inventory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_Invoice() As Z_InvoiceDataTable
        Get
            Return Me.tableZ_Invoice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Online_Orders() As Online_OrdersDataTable
        Get
            Return Me.tableOnline_Orders
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Invoice_DT() As Invoice_DTDataTable
        Get
            Return Me.tableInvoice_DT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PV_Cashier_DT() As PV_Cashier_DTDataTable
        Get
            Return Me.tablePV_Cashier_DT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Inventory_Audit_Log() As Inventory_Audit_LogDataTable
        Get
            Return Me.tableInventory_Audit_Log
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Polish() As PolishDataTable
        Get
            Return Me.tablePolish
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Supplier_WholeSale() As Supplier_WholeSaleDataTable
        Get
            Return Me.tableSupplier_WholeSale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Buy_Gold_Report() As Buy_Gold_ReportDataTable
        Get
            Return Me.tableBuy_Gold_Report
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Purchase_Order_Inventory() As Purchase_Order_InventoryDataTable
        Get
            Return Me.tablePurchase_Order_Inventory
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DT_Inventory() As DT_InventoryDataTable
        Get
            Return Me.tableDT_Inventory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_Certificate_DT() As Z_Certificate_DTDataTable
        Get
            Return Me.tableZ_Certificate_DT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Supplier_Statement() As Supplier_StatementDataTable
        Get
            Return Me.tableSupplier_Statement
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Z_MO() As Z_MODataTable
        Get
            Return Me.tableZ_MO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTableHavingCashReportDetailsOfCashReport() As DataTableHavingCashReportDetailsOfCashReportDataTable
        Get
            Return Me.tableDataTableHavingCashReportDetailsOfCashReport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTableHavingTotalValuesOfCashReport() As DataTableHavingTotalValuesOfCashReportDataTable
        Get
            Return Me.tableDataTableHavingTotalValuesOfCashReport
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GemsTotals() As GemsTotalsDataTable
        Get
            Return Me.tableGemsTotals
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TransferTotals() As TransferTotalsDataTable
        Get
            Return Me.tableTransferTotals
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gold_Sales_Totals() As Gold_Sales_TotalsDataTable
        Get
            Return Me.tableGold_Sales_Totals
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProdTotals() As ProdTotalsDataTable
        Get
            Return Me.tableProdTotals
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pandl() As pandlDataTable
        Get
            Return Me.tablepandl
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DataTable1() As DataTable1DataTable
        Get
            Return Me.tableDataTable1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _Wholesale_Details() As _Wholesale_DetailsDataTable
        Get
            Return Me._tableWholesale_Details
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Wholesale_Main() As Wholesale_MainDataTable
        Get
            Return Me.tableWholesale_Main
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Inventory_Audit_Log_Images() As Inventory_Audit_Log_ImagesDataTable
        Get
            Return Me.tableInventory_Audit_Log_Images
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cash_Dashboard() As Cash_DashboardDataTable
        Get
            Return Me.tableCash_Dashboard
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cash_Dashboard_Details() As Cash_Dashboard_DetailsDataTable
        Get
            Return Me.tableCash_Dashboard_Details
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
        Dim cln As DataSet3 = CType(MyBase.Clone,DataSet3)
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
            If (Not (ds.Tables("Wholesale")) Is Nothing) Then
                MyBase.Tables.Add(New WholesaleDataTable(ds.Tables("Wholesale")))
            End If
            If (Not (ds.Tables("Repairs")) Is Nothing) Then
                MyBase.Tables.Add(New RepairsDataTable(ds.Tables("Repairs")))
            End If
            If (Not (ds.Tables("Transfer_Warehouses")) Is Nothing) Then
                MyBase.Tables.Add(New Transfer_WarehousesDataTable(ds.Tables("Transfer_Warehouses")))
            End If
            If (Not (ds.Tables("WholeSale_Details")) Is Nothing) Then
                MyBase.Tables.Add(New WholeSale_DetailsDataTable(ds.Tables("WholeSale_Details")))
            End If
            If (Not (ds.Tables("Client_MS_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Client_MS_DTDataTable(ds.Tables("Client_MS_DT")))
            End If
            If (Not (ds.Tables("WholeSale1")) Is Nothing) Then
                MyBase.Tables.Add(New WholeSale1DataTable(ds.Tables("WholeSale1")))
            End If
            If (Not (ds.Tables("End_Day_Summary_Status")) Is Nothing) Then
                MyBase.Tables.Add(New End_Day_Summary_StatusDataTable(ds.Tables("End_Day_Summary_Status")))
            End If
            If (Not (ds.Tables("Production_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Production_OrderDataTable(ds.Tables("Production_Order")))
            End If
            If (Not (ds.Tables("Repair_DS")) Is Nothing) Then
                MyBase.Tables.Add(New Repair_DSDataTable(ds.Tables("Repair_DS")))
            End If
            If (Not (ds.Tables("Purchase_Order")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_OrderDataTable(ds.Tables("Purchase_Order")))
            End If
            If (Not (ds.Tables("Z_Sales_Report")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Sales_ReportDataTable(ds.Tables("Z_Sales_Report")))
            End If
            If (Not (ds.Tables("Transfer_Branch_Log_Gems")) Is Nothing) Then
                MyBase.Tables.Add(New Transfer_Branch_Log_GemsDataTable(ds.Tables("Transfer_Branch_Log_Gems")))
            End If
            If (Not (ds.Tables("Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New InventoryDataTable(ds.Tables("Inventory")))
            End If
            If (Not (ds.Tables("GetCatalogData")) Is Nothing) Then
                MyBase.Tables.Add(New GetCatalogDataDataTable(ds.Tables("GetCatalogData")))
            End If
            If (Not (ds.Tables("CatalogData4Columns")) Is Nothing) Then
                MyBase.Tables.Add(New CatalogData4ColumnsDataTable(ds.Tables("CatalogData4Columns")))
            End If
            If (Not (ds.Tables("SalesReturn")) Is Nothing) Then
                MyBase.Tables.Add(New SalesReturnDataTable(ds.Tables("SalesReturn")))
            End If
            If (Not (ds.Tables("Bank_History")) Is Nothing) Then
                MyBase.Tables.Add(New Bank_HistoryDataTable(ds.Tables("Bank_History")))
            End If
            If (Not (ds.Tables("Gold_Purchase")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_PurchaseDataTable(ds.Tables("Gold_Purchase")))
            End If
            If (Not (ds.Tables("Z_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Z_InventoryDataTable(ds.Tables("Z_Inventory")))
            End If
            If (Not (ds.Tables("Z_Item_Details_Sheet")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Item_Details_SheetDataTable(ds.Tables("Z_Item_Details_Sheet")))
            End If
            If (Not (ds.Tables("Z_Certificate_Details")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Certificate_DetailsDataTable(ds.Tables("Z_Certificate_Details")))
            End If
            If (Not (ds.Tables("WholeSale")) Is Nothing) Then
                MyBase.Tables.Add(New _WholeSaleDataTable(ds.Tables("WholeSale")))
            End If
            If (Not (ds.Tables("Gold_Purchase_Details")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_Purchase_DetailsDataTable(ds.Tables("Gold_Purchase_Details")))
            End If
            If (Not (ds.Tables("Gold_Sales")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_SalesDataTable(ds.Tables("Gold_Sales")))
            End If
            If (Not (ds.Tables("Production_Loss")) Is Nothing) Then
                MyBase.Tables.Add(New Production_LossDataTable(ds.Tables("Production_Loss")))
            End If
            If (Not (ds.Tables("RV")) Is Nothing) Then
                MyBase.Tables.Add(New RVDataTable(ds.Tables("RV")))
            End If
            If (Not (ds.Tables("Inventory_Validation")) Is Nothing) Then
                MyBase.Tables.Add(New Inventory_ValidationDataTable(ds.Tables("Inventory_Validation")))
            End If
            If (Not (ds.Tables("Gems_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Gems_InventoryDataTable(ds.Tables("Gems_Inventory")))
            End If
            If (Not (ds.Tables("Z_Invoice")) Is Nothing) Then
                MyBase.Tables.Add(New Z_InvoiceDataTable(ds.Tables("Z_Invoice")))
            End If
            If (Not (ds.Tables("Online_Orders")) Is Nothing) Then
                MyBase.Tables.Add(New Online_OrdersDataTable(ds.Tables("Online_Orders")))
            End If
            If (Not (ds.Tables("Invoice_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Invoice_DTDataTable(ds.Tables("Invoice_DT")))
            End If
            If (Not (ds.Tables("PV_Cashier_DT")) Is Nothing) Then
                MyBase.Tables.Add(New PV_Cashier_DTDataTable(ds.Tables("PV_Cashier_DT")))
            End If
            If (Not (ds.Tables("Inventory_Audit_Log")) Is Nothing) Then
                MyBase.Tables.Add(New Inventory_Audit_LogDataTable(ds.Tables("Inventory_Audit_Log")))
            End If
            If (Not (ds.Tables("Polish")) Is Nothing) Then
                MyBase.Tables.Add(New PolishDataTable(ds.Tables("Polish")))
            End If
            If (Not (ds.Tables("Supplier_WholeSale")) Is Nothing) Then
                MyBase.Tables.Add(New Supplier_WholeSaleDataTable(ds.Tables("Supplier_WholeSale")))
            End If
            If (Not (ds.Tables("Buy_Gold_Report")) Is Nothing) Then
                MyBase.Tables.Add(New Buy_Gold_ReportDataTable(ds.Tables("Buy_Gold_Report")))
            End If
            If (Not (ds.Tables("Purchase_Order_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New Purchase_Order_InventoryDataTable(ds.Tables("Purchase_Order_Inventory")))
            End If
            If (Not (ds.Tables("Z_Clients")) Is Nothing) Then
                MyBase.Tables.Add(New Z_ClientsDataTable(ds.Tables("Z_Clients")))
            End If
            If (Not (ds.Tables("DT_Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New DT_InventoryDataTable(ds.Tables("DT_Inventory")))
            End If
            If (Not (ds.Tables("Z_Certificate_DT")) Is Nothing) Then
                MyBase.Tables.Add(New Z_Certificate_DTDataTable(ds.Tables("Z_Certificate_DT")))
            End If
            If (Not (ds.Tables("Supplier_Statement")) Is Nothing) Then
                MyBase.Tables.Add(New Supplier_StatementDataTable(ds.Tables("Supplier_Statement")))
            End If
            If (Not (ds.Tables("Z_MO")) Is Nothing) Then
                MyBase.Tables.Add(New Z_MODataTable(ds.Tables("Z_MO")))
            End If
            If (Not (ds.Tables("DataTableHavingCashReportDetailsOfCashReport")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableHavingCashReportDetailsOfCashReportDataTable(ds.Tables("DataTableHavingCashReportDetailsOfCashReport")))
            End If
            If (Not (ds.Tables("DataTableHavingTotalValuesOfCashReport")) Is Nothing) Then
                MyBase.Tables.Add(New DataTableHavingTotalValuesOfCashReportDataTable(ds.Tables("DataTableHavingTotalValuesOfCashReport")))
            End If
            If (Not (ds.Tables("GemsTotals")) Is Nothing) Then
                MyBase.Tables.Add(New GemsTotalsDataTable(ds.Tables("GemsTotals")))
            End If
            If (Not (ds.Tables("TransferTotals")) Is Nothing) Then
                MyBase.Tables.Add(New TransferTotalsDataTable(ds.Tables("TransferTotals")))
            End If
            If (Not (ds.Tables("Gold_Sales_Totals")) Is Nothing) Then
                MyBase.Tables.Add(New Gold_Sales_TotalsDataTable(ds.Tables("Gold_Sales_Totals")))
            End If
            If (Not (ds.Tables("ProdTotals")) Is Nothing) Then
                MyBase.Tables.Add(New ProdTotalsDataTable(ds.Tables("ProdTotals")))
            End If
            If (Not (ds.Tables("pandl")) Is Nothing) Then
                MyBase.Tables.Add(New pandlDataTable(ds.Tables("pandl")))
            End If
            If (Not (ds.Tables("DataTable1")) Is Nothing) Then
                MyBase.Tables.Add(New DataTable1DataTable(ds.Tables("DataTable1")))
            End If
            If (Not (ds.Tables("Wholesale_Details")) Is Nothing) Then
                MyBase.Tables.Add(New _Wholesale_DetailsDataTable(ds.Tables("Wholesale_Details")))
            End If
            If (Not (ds.Tables("Wholesale_Main")) Is Nothing) Then
                MyBase.Tables.Add(New Wholesale_MainDataTable(ds.Tables("Wholesale_Main")))
            End If
            If (Not (ds.Tables("Inventory_Audit_Log_Images")) Is Nothing) Then
                MyBase.Tables.Add(New Inventory_Audit_Log_ImagesDataTable(ds.Tables("Inventory_Audit_Log_Images")))
            End If
            If (Not (ds.Tables("Cash_Dashboard")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_DashboardDataTable(ds.Tables("Cash_Dashboard")))
            End If
            If (Not (ds.Tables("Cash_Dashboard_Details")) Is Nothing) Then
                MyBase.Tables.Add(New Cash_Dashboard_DetailsDataTable(ds.Tables("Cash_Dashboard_Details")))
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
    Private Function ShouldSerializeDT_Inventory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Certificate_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSupplier_Statement() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_MO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDataTableHavingCashReportDetailsOfCashReport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDataTableHavingTotalValuesOfCashReport() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGemsTotals() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTransferTotals() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGold_Sales_Totals() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeProdTotals() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializepandl() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeDataTable1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerialize_Wholesale_Details() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeWholesale_Main() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeInventory_Audit_Log_Images() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCash_Dashboard() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCash_Dashboard_Details() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DataSet3 = New DataSet3()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub WholesaleRowChangeEventHandler(ByVal sender As Object, ByVal e As WholesaleRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub RepairsRowChangeEventHandler(ByVal sender As Object, ByVal e As RepairsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Transfer_WarehousesRowChangeEventHandler(ByVal sender As Object, ByVal e As Transfer_WarehousesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub WholeSale_DetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As WholeSale_DetailsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Client_MS_DTRowChangeEventHandler(ByVal sender As Object, ByVal e As Client_MS_DTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub WholeSale1RowChangeEventHandler(ByVal sender As Object, ByVal e As WholeSale1RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub End_Day_Summary_StatusRowChangeEventHandler(ByVal sender As Object, ByVal e As End_Day_Summary_StatusRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Production_OrderRowChangeEventHandler(ByVal sender As Object, ByVal e As Production_OrderRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Repair_DSRowChangeEventHandler(ByVal sender As Object, ByVal e As Repair_DSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Purchase_OrderRowChangeEventHandler(ByVal sender As Object, ByVal e As Purchase_OrderRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_Sales_ReportRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_Sales_ReportRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Transfer_Branch_Log_GemsRowChangeEventHandler(ByVal sender As Object, ByVal e As Transfer_Branch_Log_GemsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub InventoryRowChangeEventHandler(ByVal sender As Object, ByVal e As InventoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub GetCatalogDataRowChangeEventHandler(ByVal sender As Object, ByVal e As GetCatalogDataRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub CatalogData4ColumnsRowChangeEventHandler(ByVal sender As Object, ByVal e As CatalogData4ColumnsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub SalesReturnRowChangeEventHandler(ByVal sender As Object, ByVal e As SalesReturnRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Bank_HistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As Bank_HistoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Gold_PurchaseRowChangeEventHandler(ByVal sender As Object, ByVal e As Gold_PurchaseRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_InventoryRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_InventoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_Item_Details_SheetRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_Item_Details_SheetRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_Certificate_DetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_Certificate_DetailsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub _WholeSaleRowChangeEventHandler(ByVal sender As Object, ByVal e As _WholeSaleRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Gold_Purchase_DetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As Gold_Purchase_DetailsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Gold_SalesRowChangeEventHandler(ByVal sender As Object, ByVal e As Gold_SalesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Production_LossRowChangeEventHandler(ByVal sender As Object, ByVal e As Production_LossRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub RVRowChangeEventHandler(ByVal sender As Object, ByVal e As RVRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Inventory_ValidationRowChangeEventHandler(ByVal sender As Object, ByVal e As Inventory_ValidationRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Gems_InventoryRowChangeEventHandler(ByVal sender As Object, ByVal e As Gems_InventoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_InvoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_InvoiceRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Online_OrdersRowChangeEventHandler(ByVal sender As Object, ByVal e As Online_OrdersRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Invoice_DTRowChangeEventHandler(ByVal sender As Object, ByVal e As Invoice_DTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub PV_Cashier_DTRowChangeEventHandler(ByVal sender As Object, ByVal e As PV_Cashier_DTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Inventory_Audit_LogRowChangeEventHandler(ByVal sender As Object, ByVal e As Inventory_Audit_LogRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub PolishRowChangeEventHandler(ByVal sender As Object, ByVal e As PolishRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Supplier_WholeSaleRowChangeEventHandler(ByVal sender As Object, ByVal e As Supplier_WholeSaleRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Buy_Gold_ReportRowChangeEventHandler(ByVal sender As Object, ByVal e As Buy_Gold_ReportRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Purchase_Order_InventoryRowChangeEventHandler(ByVal sender As Object, ByVal e As Purchase_Order_InventoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_ClientsRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_ClientsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub DT_InventoryRowChangeEventHandler(ByVal sender As Object, ByVal e As DT_InventoryRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_Certificate_DTRowChangeEventHandler(ByVal sender As Object, ByVal e As Z_Certificate_DTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Supplier_StatementRowChangeEventHandler(ByVal sender As Object, ByVal e As Supplier_StatementRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Z_MORowChangeEventHandler(ByVal sender As Object, ByVal e As Z_MORowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub DataTableHavingCashReportDetailsOfCashReportRowChangeEventHandler(ByVal sender As Object, ByVal e As DataTableHavingCashReportDetailsOfCashReportRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub DataTableHavingTotalValuesOfCashReportRowChangeEventHandler(ByVal sender As Object, ByVal e As DataTableHavingTotalValuesOfCashReportRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub GemsTotalsRowChangeEventHandler(ByVal sender As Object, ByVal e As GemsTotalsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub TransferTotalsRowChangeEventHandler(ByVal sender As Object, ByVal e As TransferTotalsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Gold_Sales_TotalsRowChangeEventHandler(ByVal sender As Object, ByVal e As Gold_Sales_TotalsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub ProdTotalsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProdTotalsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub pandlRowChangeEventHandler(ByVal sender As Object, ByVal e As pandlRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub DataTable1RowChangeEventHandler(ByVal sender As Object, ByVal e As DataTable1RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub _Wholesale_DetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As _Wholesale_DetailsRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Wholesale_MainRowChangeEventHandler(ByVal sender As Object, ByVal e As Wholesale_MainRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Inventory_Audit_Log_ImagesRowChangeEventHandler(ByVal sender As Object, ByVal e As Inventory_Audit_Log_ImagesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Cash_DashboardRowChangeEventHandler(ByVal sender As Object, ByVal e As Cash_DashboardRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Cash_Dashboard_DetailsRowChangeEventHandler(ByVal sender As Object, ByVal e As Cash_Dashboard_DetailsRowChangeEvent)
    
    
End Class
