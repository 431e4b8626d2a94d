Partial Public Class DataSet3
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableWholesale = CType(MyBase.Tables("Wholesale"),WholesaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWholesale) Is Nothing) Then
                Me.tableWholesale.InitVars
            End If
        End If
        Me.tableRepairs = CType(MyBase.Tables("Repairs"),RepairsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRepairs) Is Nothing) Then
                Me.tableRepairs.InitVars
            End If
        End If
        Me.tableTransfer_Warehouses = CType(MyBase.Tables("Transfer_Warehouses"),Transfer_WarehousesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransfer_Warehouses) Is Nothing) Then
                Me.tableTransfer_Warehouses.InitVars
            End If
        End If
        Me.tableWholeSale_Details = CType(MyBase.Tables("WholeSale_Details"),WholeSale_DetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWholeSale_Details) Is Nothing) Then
                Me.tableWholeSale_Details.InitVars
            End If
        End If
        Me.tableClient_MS_DT = CType(MyBase.Tables("Client_MS_DT"),Client_MS_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClient_MS_DT) Is Nothing) Then
                Me.tableClient_MS_DT.InitVars
            End If
        End If
        Me.tableWholeSale1 = CType(MyBase.Tables("WholeSale1"),WholeSale1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableWholeSale1) Is Nothing) Then
                Me.tableWholeSale1.InitVars
            End If
        End If
        Me.tableEnd_Day_Summary_Status = CType(MyBase.Tables("End_Day_Summary_Status"),End_Day_Summary_StatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEnd_Day_Summary_Status) Is Nothing) Then
                Me.tableEnd_Day_Summary_Status.InitVars
            End If
        End If
        Me.tableProduction_Order = CType(MyBase.Tables("Production_Order"),Production_OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduction_Order) Is Nothing) Then
                Me.tableProduction_Order.InitVars
            End If
        End If
        Me.tableRepair_DS = CType(MyBase.Tables("Repair_DS"),Repair_DSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRepair_DS) Is Nothing) Then
                Me.tableRepair_DS.InitVars
            End If
        End If
        Me.tablePurchase_Order = CType(MyBase.Tables("Purchase_Order"),Purchase_OrderDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchase_Order) Is Nothing) Then
                Me.tablePurchase_Order.InitVars
            End If
        End If
        Me.tableZ_Sales_Report = CType(MyBase.Tables("Z_Sales_Report"),Z_Sales_ReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Sales_Report) Is Nothing) Then
                Me.tableZ_Sales_Report.InitVars
            End If
        End If
        Me.tableTransfer_Branch_Log_Gems = CType(MyBase.Tables("Transfer_Branch_Log_Gems"),Transfer_Branch_Log_GemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransfer_Branch_Log_Gems) Is Nothing) Then
                Me.tableTransfer_Branch_Log_Gems.InitVars
            End If
        End If
        Me.tableInventory = CType(MyBase.Tables("Inventory"),InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventory) Is Nothing) Then
                Me.tableInventory.InitVars
            End If
        End If
        Me.tableGetCatalogData = CType(MyBase.Tables("GetCatalogData"),GetCatalogDataDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGetCatalogData) Is Nothing) Then
                Me.tableGetCatalogData.InitVars
            End If
        End If
        Me.tableCatalogData4Columns = CType(MyBase.Tables("CatalogData4Columns"),CatalogData4ColumnsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatalogData4Columns) Is Nothing) Then
                Me.tableCatalogData4Columns.InitVars
            End If
        End If
        Me.tableSalesReturn = CType(MyBase.Tables("SalesReturn"),SalesReturnDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSalesReturn) Is Nothing) Then
                Me.tableSalesReturn.InitVars
            End If
        End If
        Me.tableBank_History = CType(MyBase.Tables("Bank_History"),Bank_HistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBank_History) Is Nothing) Then
                Me.tableBank_History.InitVars
            End If
        End If
        Me.tableGold_Purchase = CType(MyBase.Tables("Gold_Purchase"),Gold_PurchaseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGold_Purchase) Is Nothing) Then
                Me.tableGold_Purchase.InitVars
            End If
        End If
        Me.tableZ_Inventory = CType(MyBase.Tables("Z_Inventory"),Z_InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Inventory) Is Nothing) Then
                Me.tableZ_Inventory.InitVars
            End If
        End If
        Me.tableZ_Item_Details_Sheet = CType(MyBase.Tables("Z_Item_Details_Sheet"),Z_Item_Details_SheetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Item_Details_Sheet) Is Nothing) Then
                Me.tableZ_Item_Details_Sheet.InitVars
            End If
        End If
        Me.tableZ_Certificate_Details = CType(MyBase.Tables("Z_Certificate_Details"),Z_Certificate_DetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Certificate_Details) Is Nothing) Then
                Me.tableZ_Certificate_Details.InitVars
            End If
        End If
        Me._tableWholeSale = CType(MyBase.Tables("WholeSale"),_WholeSaleDataTable)
        If (initTable = true) Then
            If (Not (Me._tableWholeSale) Is Nothing) Then
                Me._tableWholeSale.InitVars
            End If
        End If
        Me.tableGold_Purchase_Details = CType(MyBase.Tables("Gold_Purchase_Details"),Gold_Purchase_DetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGold_Purchase_Details) Is Nothing) Then
                Me.tableGold_Purchase_Details.InitVars
            End If
        End If
        Me.tableGold_Sales = CType(MyBase.Tables("Gold_Sales"),Gold_SalesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGold_Sales) Is Nothing) Then
                Me.tableGold_Sales.InitVars
            End If
        End If
        Me.tableProduction_Loss = CType(MyBase.Tables("Production_Loss"),Production_LossDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduction_Loss) Is Nothing) Then
                Me.tableProduction_Loss.InitVars
            End If
        End If
        Me.tableRV = CType(MyBase.Tables("RV"),RVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRV) Is Nothing) Then
                Me.tableRV.InitVars
            End If
        End If
        Me.tableInventory_Validation = CType(MyBase.Tables("Inventory_Validation"),Inventory_ValidationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventory_Validation) Is Nothing) Then
                Me.tableInventory_Validation.InitVars
            End If
        End If
        Me.tableGems_Inventory = CType(MyBase.Tables("Gems_Inventory"),Gems_InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGems_Inventory) Is Nothing) Then
                Me.tableGems_Inventory.InitVars
            End If
        End If
        Me.tableZ_Invoice = CType(MyBase.Tables("Z_Invoice"),Z_InvoiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Invoice) Is Nothing) Then
                Me.tableZ_Invoice.InitVars
            End If
        End If
        Me.tableOnline_Orders = CType(MyBase.Tables("Online_Orders"),Online_OrdersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOnline_Orders) Is Nothing) Then
                Me.tableOnline_Orders.InitVars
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
        Me.tableInventory_Audit_Log = CType(MyBase.Tables("Inventory_Audit_Log"),Inventory_Audit_LogDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventory_Audit_Log) Is Nothing) Then
                Me.tableInventory_Audit_Log.InitVars
            End If
        End If
        Me.tablePolish = CType(MyBase.Tables("Polish"),PolishDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePolish) Is Nothing) Then
                Me.tablePolish.InitVars
            End If
        End If
        Me.tableSupplier_WholeSale = CType(MyBase.Tables("Supplier_WholeSale"),Supplier_WholeSaleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSupplier_WholeSale) Is Nothing) Then
                Me.tableSupplier_WholeSale.InitVars
            End If
        End If
        Me.tableBuy_Gold_Report = CType(MyBase.Tables("Buy_Gold_Report"),Buy_Gold_ReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBuy_Gold_Report) Is Nothing) Then
                Me.tableBuy_Gold_Report.InitVars
            End If
        End If
        Me.tablePurchase_Order_Inventory = CType(MyBase.Tables("Purchase_Order_Inventory"),Purchase_Order_InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchase_Order_Inventory) Is Nothing) Then
                Me.tablePurchase_Order_Inventory.InitVars
            End If
        End If
        Me.tableZ_Clients = CType(MyBase.Tables("Z_Clients"),Z_ClientsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Clients) Is Nothing) Then
                Me.tableZ_Clients.InitVars
            End If
        End If
        Me.tableDT_Inventory = CType(MyBase.Tables("DT_Inventory"),DT_InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT_Inventory) Is Nothing) Then
                Me.tableDT_Inventory.InitVars
            End If
        End If
        Me.tableZ_Certificate_DT = CType(MyBase.Tables("Z_Certificate_DT"),Z_Certificate_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_Certificate_DT) Is Nothing) Then
                Me.tableZ_Certificate_DT.InitVars
            End If
        End If
        Me.tableSupplier_Statement = CType(MyBase.Tables("Supplier_Statement"),Supplier_StatementDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSupplier_Statement) Is Nothing) Then
                Me.tableSupplier_Statement.InitVars
            End If
        End If
        Me.tableZ_MO = CType(MyBase.Tables("Z_MO"),Z_MODataTable)
        If (initTable = true) Then
            If (Not (Me.tableZ_MO) Is Nothing) Then
                Me.tableZ_MO.InitVars
            End If
        End If
        Me.tableDataTableHavingCashReportDetailsOfCashReport = CType(MyBase.Tables("DataTableHavingCashReportDetailsOfCashReport"),DataTableHavingCashReportDetailsOfCashReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTableHavingCashReportDetailsOfCashReport) Is Nothing) Then
                Me.tableDataTableHavingCashReportDetailsOfCashReport.InitVars
            End If
        End If
        Me.tableDataTableHavingTotalValuesOfCashReport = CType(MyBase.Tables("DataTableHavingTotalValuesOfCashReport"),DataTableHavingTotalValuesOfCashReportDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTableHavingTotalValuesOfCashReport) Is Nothing) Then
                Me.tableDataTableHavingTotalValuesOfCashReport.InitVars
            End If
        End If
        Me.tableGemsTotals = CType(MyBase.Tables("GemsTotals"),GemsTotalsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGemsTotals) Is Nothing) Then
                Me.tableGemsTotals.InitVars
            End If
        End If
        Me.tableTransferTotals = CType(MyBase.Tables("TransferTotals"),TransferTotalsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTransferTotals) Is Nothing) Then
                Me.tableTransferTotals.InitVars
            End If
        End If
        Me.tableGold_Sales_Totals = CType(MyBase.Tables("Gold_Sales_Totals"),Gold_Sales_TotalsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGold_Sales_Totals) Is Nothing) Then
                Me.tableGold_Sales_Totals.InitVars
            End If
        End If
        Me.tableProdTotals = CType(MyBase.Tables("ProdTotals"),ProdTotalsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProdTotals) Is Nothing) Then
                Me.tableProdTotals.InitVars
            End If
        End If
        Me.tablepandl = CType(MyBase.Tables("pandl"),pandlDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepandl) Is Nothing) Then
                Me.tablepandl.InitVars
            End If
        End If
        Me.tableDataTable1 = CType(MyBase.Tables("DataTable1"),DataTable1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDataTable1) Is Nothing) Then
                Me.tableDataTable1.InitVars
            End If
        End If
        Me._tableWholesale_Details = CType(MyBase.Tables("Wholesale_Details"),_Wholesale_DetailsDataTable)
        If (initTable = true) Then
            If (Not (Me._tableWholesale_Details) Is Nothing) Then
                Me._tableWholesale_Details.InitVars
            End If
        End If
        Me.tableWholesale_Main = CType(MyBase.Tables("Wholesale_Main"),Wholesale_MainDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWholesale_Main) Is Nothing) Then
                Me.tableWholesale_Main.InitVars
            End If
        End If
        Me.tableInventory_Audit_Log_Images = CType(MyBase.Tables("Inventory_Audit_Log_Images"),Inventory_Audit_Log_ImagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventory_Audit_Log_Images) Is Nothing) Then
                Me.tableInventory_Audit_Log_Images.InitVars
            End If
        End If
        Me.tableCash_Dashboard = CType(MyBase.Tables("Cash_Dashboard"),Cash_DashboardDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCash_Dashboard) Is Nothing) Then
                Me.tableCash_Dashboard.InitVars
            End If
        End If
        Me.tableCash_Dashboard_Details = CType(MyBase.Tables("Cash_Dashboard_Details"),Cash_Dashboard_DetailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCash_Dashboard_Details) Is Nothing) Then
                Me.tableCash_Dashboard_Details.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet3"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSet3.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableWholesale = New WholesaleDataTable()
        MyBase.Tables.Add(Me.tableWholesale)
        Me.tableRepairs = New RepairsDataTable()
        MyBase.Tables.Add(Me.tableRepairs)
        Me.tableTransfer_Warehouses = New Transfer_WarehousesDataTable()
        MyBase.Tables.Add(Me.tableTransfer_Warehouses)
        Me.tableWholeSale_Details = New WholeSale_DetailsDataTable()
        MyBase.Tables.Add(Me.tableWholeSale_Details)
        Me.tableClient_MS_DT = New Client_MS_DTDataTable()
        MyBase.Tables.Add(Me.tableClient_MS_DT)
        Me.tableWholeSale1 = New WholeSale1DataTable()
        MyBase.Tables.Add(Me.tableWholeSale1)
        Me.tableEnd_Day_Summary_Status = New End_Day_Summary_StatusDataTable()
        MyBase.Tables.Add(Me.tableEnd_Day_Summary_Status)
        Me.tableProduction_Order = New Production_OrderDataTable()
        MyBase.Tables.Add(Me.tableProduction_Order)
        Me.tableRepair_DS = New Repair_DSDataTable()
        MyBase.Tables.Add(Me.tableRepair_DS)
        Me.tablePurchase_Order = New Purchase_OrderDataTable()
        MyBase.Tables.Add(Me.tablePurchase_Order)
        Me.tableZ_Sales_Report = New Z_Sales_ReportDataTable()
        MyBase.Tables.Add(Me.tableZ_Sales_Report)
        Me.tableTransfer_Branch_Log_Gems = New Transfer_Branch_Log_GemsDataTable()
        MyBase.Tables.Add(Me.tableTransfer_Branch_Log_Gems)
        Me.tableInventory = New InventoryDataTable()
        MyBase.Tables.Add(Me.tableInventory)
        Me.tableGetCatalogData = New GetCatalogDataDataTable()
        MyBase.Tables.Add(Me.tableGetCatalogData)
        Me.tableCatalogData4Columns = New CatalogData4ColumnsDataTable()
        MyBase.Tables.Add(Me.tableCatalogData4Columns)
        Me.tableSalesReturn = New SalesReturnDataTable()
        MyBase.Tables.Add(Me.tableSalesReturn)
        Me.tableBank_History = New Bank_HistoryDataTable()
        MyBase.Tables.Add(Me.tableBank_History)
        Me.tableGold_Purchase = New Gold_PurchaseDataTable()
        MyBase.Tables.Add(Me.tableGold_Purchase)
        Me.tableZ_Inventory = New Z_InventoryDataTable()
        MyBase.Tables.Add(Me.tableZ_Inventory)
        Me.tableZ_Item_Details_Sheet = New Z_Item_Details_SheetDataTable()
        MyBase.Tables.Add(Me.tableZ_Item_Details_Sheet)
        Me.tableZ_Certificate_Details = New Z_Certificate_DetailsDataTable()
        MyBase.Tables.Add(Me.tableZ_Certificate_Details)
        Me._tableWholeSale = New _WholeSaleDataTable()
        MyBase.Tables.Add(Me._tableWholeSale)
        Me.tableGold_Purchase_Details = New Gold_Purchase_DetailsDataTable()
        MyBase.Tables.Add(Me.tableGold_Purchase_Details)
        Me.tableGold_Sales = New Gold_SalesDataTable()
        MyBase.Tables.Add(Me.tableGold_Sales)
        Me.tableProduction_Loss = New Production_LossDataTable()
        MyBase.Tables.Add(Me.tableProduction_Loss)
        Me.tableRV = New RVDataTable()
        MyBase.Tables.Add(Me.tableRV)
        Me.tableInventory_Validation = New Inventory_ValidationDataTable()
        MyBase.Tables.Add(Me.tableInventory_Validation)
        Me.tableGems_Inventory = New Gems_InventoryDataTable()
        MyBase.Tables.Add(Me.tableGems_Inventory)
        Me.tableZ_Invoice = New Z_InvoiceDataTable()
        MyBase.Tables.Add(Me.tableZ_Invoice)
        Me.tableOnline_Orders = New Online_OrdersDataTable()
        MyBase.Tables.Add(Me.tableOnline_Orders)
        Me.tableInvoice_DT = New Invoice_DTDataTable()
        MyBase.Tables.Add(Me.tableInvoice_DT)
        Me.tablePV_Cashier_DT = New PV_Cashier_DTDataTable()
        MyBase.Tables.Add(Me.tablePV_Cashier_DT)
        Me.tableInventory_Audit_Log = New Inventory_Audit_LogDataTable()
        MyBase.Tables.Add(Me.tableInventory_Audit_Log)
        Me.tablePolish = New PolishDataTable()
        MyBase.Tables.Add(Me.tablePolish)
        Me.tableSupplier_WholeSale = New Supplier_WholeSaleDataTable()
        MyBase.Tables.Add(Me.tableSupplier_WholeSale)
        Me.tableBuy_Gold_Report = New Buy_Gold_ReportDataTable()
        MyBase.Tables.Add(Me.tableBuy_Gold_Report)
        Me.tablePurchase_Order_Inventory = New Purchase_Order_InventoryDataTable()
        MyBase.Tables.Add(Me.tablePurchase_Order_Inventory)
        Me.tableZ_Clients = New Z_ClientsDataTable()
        MyBase.Tables.Add(Me.tableZ_Clients)
        Me.tableDT_Inventory = New DT_InventoryDataTable()
        MyBase.Tables.Add(Me.tableDT_Inventory)
        Me.tableZ_Certificate_DT = New Z_Certificate_DTDataTable()
        MyBase.Tables.Add(Me.tableZ_Certificate_DT)
        Me.tableSupplier_Statement = New Supplier_StatementDataTable()
        MyBase.Tables.Add(Me.tableSupplier_Statement)
        Me.tableZ_MO = New Z_MODataTable()
        MyBase.Tables.Add(Me.tableZ_MO)
        Me.tableDataTableHavingCashReportDetailsOfCashReport = New DataTableHavingCashReportDetailsOfCashReportDataTable()
        MyBase.Tables.Add(Me.tableDataTableHavingCashReportDetailsOfCashReport)
        Me.tableDataTableHavingTotalValuesOfCashReport = New DataTableHavingTotalValuesOfCashReportDataTable()
        MyBase.Tables.Add(Me.tableDataTableHavingTotalValuesOfCashReport)
        Me.tableGemsTotals = New GemsTotalsDataTable()
        MyBase.Tables.Add(Me.tableGemsTotals)
        Me.tableTransferTotals = New TransferTotalsDataTable()
        MyBase.Tables.Add(Me.tableTransferTotals)
        Me.tableGold_Sales_Totals = New Gold_Sales_TotalsDataTable()
        MyBase.Tables.Add(Me.tableGold_Sales_Totals)
        Me.tableProdTotals = New ProdTotalsDataTable()
        MyBase.Tables.Add(Me.tableProdTotals)
        Me.tablepandl = New pandlDataTable()
        MyBase.Tables.Add(Me.tablepandl)
        Me.tableDataTable1 = New DataTable1DataTable()
        MyBase.Tables.Add(Me.tableDataTable1)
        Me._tableWholesale_Details = New _Wholesale_DetailsDataTable()
        MyBase.Tables.Add(Me._tableWholesale_Details)
        Me.tableWholesale_Main = New Wholesale_MainDataTable()
        MyBase.Tables.Add(Me.tableWholesale_Main)
        Me.tableInventory_Audit_Log_Images = New Inventory_Audit_Log_ImagesDataTable()
        MyBase.Tables.Add(Me.tableInventory_Audit_Log_Images)
        Me.tableCash_Dashboard = New Cash_DashboardDataTable()
        MyBase.Tables.Add(Me.tableCash_Dashboard)
        Me.tableCash_Dashboard_Details = New Cash_Dashboard_DetailsDataTable()
        MyBase.Tables.Add(Me.tableCash_Dashboard_Details)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeWholesale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeRepairs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTransfer_Warehouses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeWholeSale_Details() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeClient_MS_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeWholeSale1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeEnd_Day_Summary_Status() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeProduction_Order() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeRepair_DS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePurchase_Order() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Sales_Report() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeTransfer_Branch_Log_Gems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeInventory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGetCatalogData() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeCatalogData4Columns() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSalesReturn() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBank_History() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGold_Purchase() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Inventory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Item_Details_Sheet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Certificate_Details() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerialize_WholeSale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGold_Purchase_Details() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGold_Sales() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeProduction_Loss() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeRV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeInventory_Validation() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeGems_Inventory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Invoice() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeOnline_Orders() As Boolean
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
    Private Function ShouldSerializeInventory_Audit_Log() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePolish() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeSupplier_WholeSale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeBuy_Gold_Report() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializePurchase_Order_Inventory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeZ_Clients() As Boolean
        Return false
    End Function
    
End Class
