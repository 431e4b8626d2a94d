Partial Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_VELTENIX_APP_CONFIG))
        Me.TG_Bill_Repairs.Checked = False
        Me.TG_Bill_Repairs.Location = New System.Drawing.Point(245, 1877)
        Me.TG_Bill_Repairs.Name = "TG_Bill_Repairs"
        Me.TG_Bill_Repairs.Size = New System.Drawing.Size(42, 20)
        Me.TG_Bill_Repairs.TabIndex = 19614
        '
        'TG_Export_Stock
        '
        Me.TG_Export_Stock.Checked = False
        Me.TG_Export_Stock.Location = New System.Drawing.Point(1139, 1571)
        Me.TG_Export_Stock.Name = "TG_Export_Stock"
        Me.TG_Export_Stock.Size = New System.Drawing.Size(42, 20)
        Me.TG_Export_Stock.TabIndex = 19559
        '
        'TG_Import_Stock
        '
        Me.TG_Import_Stock.Checked = False
        Me.TG_Import_Stock.Location = New System.Drawing.Point(1139, 1538)
        Me.TG_Import_Stock.Name = "TG_Import_Stock"
        Me.TG_Import_Stock.Size = New System.Drawing.Size(42, 20)
        Me.TG_Import_Stock.TabIndex = 19557
        '
        'TG_Migrated
        '
        Me.TG_Migrated.Checked = False
        Me.TG_Migrated.Location = New System.Drawing.Point(1137, 1471)
        Me.TG_Migrated.Name = "TG_Migrated"
        Me.TG_Migrated.Size = New System.Drawing.Size(42, 20)
        Me.TG_Migrated.TabIndex = 19545
        '
        'TG_Split_Charges
        '
        Me.TG_Split_Charges.Checked = False
        Me.TG_Split_Charges.Location = New System.Drawing.Point(245, 1817)
        Me.TG_Split_Charges.Name = "TG_Split_Charges"
        Me.TG_Split_Charges.Size = New System.Drawing.Size(42, 20)
        Me.TG_Split_Charges.TabIndex = 19490
        '
        'TG_Retrieve_Rappaport_Price_Automatically
        '
        Me.TG_Retrieve_Rappaport_Price_Automatically.Checked = False
        Me.TG_Retrieve_Rappaport_Price_Automatically.Location = New System.Drawing.Point(1154, 1330)
        Me.TG_Retrieve_Rappaport_Price_Automatically.Name = "TG_Retrieve_Rappaport_Price_Automatically"
        Me.TG_Retrieve_Rappaport_Price_Automatically.Size = New System.Drawing.Size(42, 20)
        Me.TG_Retrieve_Rappaport_Price_Automatically.TabIndex = 19395
        '
        'TG_PO_Cost_To_Supplier
        '
        Me.TG_PO_Cost_To_Supplier.Checked = False
        Me.TG_PO_Cost_To_Supplier.Location = New System.Drawing.Point(242, 1691)
        Me.TG_PO_Cost_To_Supplier.Name = "TG_PO_Cost_To_Supplier"
        Me.TG_PO_Cost_To_Supplier.Size = New System.Drawing.Size(42, 20)
        Me.TG_PO_Cost_To_Supplier.TabIndex = 19393
        '
        'TG_Print_Invoice_A4
        '
        Me.TG_Print_Invoice_A4.Checked = False
        Me.TG_Print_Invoice_A4.Location = New System.Drawing.Point(242, 1665)
        Me.TG_Print_Invoice_A4.Name = "TG_Print_Invoice_A4"
        Me.TG_Print_Invoice_A4.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_Invoice_A4.TabIndex = 19391
        '
        'TG_Print_Invoice
        '
        Me.TG_Print_Invoice.Checked = False
        Me.TG_Print_Invoice.Location = New System.Drawing.Point(242, 1640)
        Me.TG_Print_Invoice.Name = "TG_Print_Invoice"
        Me.TG_Print_Invoice.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_Invoice.TabIndex = 19389
        '
        'TG_Skip_Bill
        '
        Me.TG_Skip_Bill.Checked = False
        Me.TG_Skip_Bill.Location = New System.Drawing.Point(242, 1614)
        Me.TG_Skip_Bill.Name = "TG_Skip_Bill"
        Me.TG_Skip_Bill.Size = New System.Drawing.Size(42, 20)
        Me.TG_Skip_Bill.TabIndex = 19387
        '
        'TG_Print_All_Data_In_The_Grid
        '
        Me.TG_Print_All_Data_In_The_Grid.Checked = False
        Me.TG_Print_All_Data_In_The_Grid.Location = New System.Drawing.Point(245, 1762)
        Me.TG_Print_All_Data_In_The_Grid.Name = "TG_Print_All_Data_In_The_Grid"
        Me.TG_Print_All_Data_In_The_Grid.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_All_Data_In_The_Grid.TabIndex = 19385
        '
        'TG_Print_Payment_Voucher
        '
        Me.TG_Print_Payment_Voucher.Checked = False
        Me.TG_Print_Payment_Voucher.Location = New System.Drawing.Point(245, 1726)
        Me.TG_Print_Payment_Voucher.Name = "TG_Print_Payment_Voucher"
        Me.TG_Print_Payment_Voucher.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_Payment_Voucher.TabIndex = 19383
        '
        'TG_Print_Receipt
        '
        Me.TG_Print_Receipt.Checked = False
        Me.TG_Print_Receipt.Location = New System.Drawing.Point(245, 1792)
        Me.TG_Print_Receipt.Name = "TG_Print_Receipt"
        Me.TG_Print_Receipt.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_Receipt.TabIndex = 19381
        '
        'TG_Print_Certificate
        '
        Me.TG_Print_Certificate.Checked = False
        Me.TG_Print_Certificate.Location = New System.Drawing.Point(242, 1552)
        Me.TG_Print_Certificate.Name = "TG_Print_Certificate"
        Me.TG_Print_Certificate.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_Certificate.TabIndex = 19379
        '
        'TG_Exchange
        '
        Me.TG_Exchange.Checked = False
        Me.TG_Exchange.Location = New System.Drawing.Point(242, 1585)
        Me.TG_Exchange.Name = "TG_Exchange"
        Me.TG_Exchange.Size = New System.Drawing.Size(42, 20)
        Me.TG_Exchange.TabIndex = 19377
        '
        'TG_Allow_Zero_Gold_Prduction
        '
        Me.TG_Allow_Zero_Gold_Prduction.Checked = False
        Me.TG_Allow_Zero_Gold_Prduction.Location = New System.Drawing.Point(242, 1418)
        Me.TG_Allow_Zero_Gold_Prduction.Name = "TG_Allow_Zero_Gold_Prduction"
        Me.TG_Allow_Zero_Gold_Prduction.Size = New System.Drawing.Size(42, 20)
        Me.TG_Allow_Zero_Gold_Prduction.TabIndex = 19313
        '
        'TG_Quote_Management
        '
        Me.TG_Quote_Management.Checked = False
        Me.TG_Quote_Management.Location = New System.Drawing.Point(242, 1390)
        Me.TG_Quote_Management.Name = "TG_Quote_Management"
        Me.TG_Quote_Management.Size = New System.Drawing.Size(42, 20)
        Me.TG_Quote_Management.TabIndex = 19311
        '
        'TG_Inventory_Warehouses
        '
        Me.TG_Inventory_Warehouses.Checked = False
        Me.TG_Inventory_Warehouses.Location = New System.Drawing.Point(242, 1363)
        Me.TG_Inventory_Warehouses.Name = "TG_Inventory_Warehouses"
        Me.TG_Inventory_Warehouses.Size = New System.Drawing.Size(42, 20)
        Me.TG_Inventory_Warehouses.TabIndex = 19309
        '
        'TG_Daily_Summary_Transactions
        '
        Me.TG_Daily_Summary_Transactions.Checked = False
        Me.TG_Daily_Summary_Transactions.Location = New System.Drawing.Point(242, 1331)
        Me.TG_Daily_Summary_Transactions.Name = "TG_Daily_Summary_Transactions"
        Me.TG_Daily_Summary_Transactions.Size = New System.Drawing.Size(42, 20)
        Me.TG_Daily_Summary_Transactions.TabIndex = 19307
        '
        'TG_Inventory_Validation
        '
        Me.TG_Inventory_Validation.Checked = False
        Me.TG_Inventory_Validation.Location = New System.Drawing.Point(242, 1297)
        Me.TG_Inventory_Validation.Name = "TG_Inventory_Validation"
        Me.TG_Inventory_Validation.Size = New System.Drawing.Size(42, 20)
        Me.TG_Inventory_Validation.TabIndex = 19305
        '
        'TG_RV_PV_Approval
        '
        Me.TG_RV_PV_Approval.Checked = False
        Me.TG_RV_PV_Approval.Location = New System.Drawing.Point(242, 1269)
        Me.TG_RV_PV_Approval.Name = "TG_RV_PV_Approval"
        Me.TG_RV_PV_Approval.Size = New System.Drawing.Size(42, 20)
        Me.TG_RV_PV_Approval.TabIndex = 19303
        '
        'TG_Diamonds_Inventory_Filter_By_Ounce
        '
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Checked = False
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Location = New System.Drawing.Point(242, 1241)
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Name = "TG_Diamonds_Inventory_Filter_By_Ounce"
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Size = New System.Drawing.Size(42, 20)
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.TabIndex = 19301
        '
        'TG_Supplier_Default_Currency
        '
        Me.TG_Supplier_Default_Currency.Checked = False
        Me.TG_Supplier_Default_Currency.Location = New System.Drawing.Point(243, 1211)
        Me.TG_Supplier_Default_Currency.Name = "TG_Supplier_Default_Currency"
        Me.TG_Supplier_Default_Currency.Size = New System.Drawing.Size(42, 20)
        Me.TG_Supplier_Default_Currency.TabIndex = 19291
        '
        'TG_Single_Product
        '
        Me.TG_Single_Product.Checked = False
        Me.TG_Single_Product.Location = New System.Drawing.Point(243, 1186)
        Me.TG_Single_Product.Name = "TG_Single_Product"
        Me.TG_Single_Product.Size = New System.Drawing.Size(42, 20)
        Me.TG_Single_Product.TabIndex = 19289
        '
        'TG_Inventory_Add_Deduct_Maintenance
        '
        Me.TG_Inventory_Add_Deduct_Maintenance.Checked = False
        Me.TG_Inventory_Add_Deduct_Maintenance.Location = New System.Drawing.Point(243, 1159)
        Me.TG_Inventory_Add_Deduct_Maintenance.Name = "TG_Inventory_Add_Deduct_Maintenance"
        Me.TG_Inventory_Add_Deduct_Maintenance.Size = New System.Drawing.Size(42, 20)
        Me.TG_Inventory_Add_Deduct_Maintenance.TabIndex = 19287
        '
        'TG_Repair_SMS_Automatic
        '
        Me.TG_Repair_SMS_Automatic.Checked = False
        Me.TG_Repair_SMS_Automatic.Location = New System.Drawing.Point(242, 1523)
        Me.TG_Repair_SMS_Automatic.Name = "TG_Repair_SMS_Automatic"
        Me.TG_Repair_SMS_Automatic.Size = New System.Drawing.Size(42, 20)
        Me.TG_Repair_SMS_Automatic.TabIndex = 19285
        '
        'TG_Client_Voucher_Extra_Copy
        '
        Me.TG_Client_Voucher_Extra_Copy.Checked = False
        Me.TG_Client_Voucher_Extra_Copy.Location = New System.Drawing.Point(242, 1497)
        Me.TG_Client_Voucher_Extra_Copy.Name = "TG_Client_Voucher_Extra_Copy"
        Me.TG_Client_Voucher_Extra_Copy.Size = New System.Drawing.Size(42, 20)
        Me.TG_Client_Voucher_Extra_Copy.TabIndex = 19283
        '
        'TG_Certificate_No_Layout
        '
        Me.TG_Certificate_No_Layout.Checked = False
        Me.TG_Certificate_No_Layout.Location = New System.Drawing.Point(243, 1135)
        Me.TG_Certificate_No_Layout.Name = "TG_Certificate_No_Layout"
        Me.TG_Certificate_No_Layout.Size = New System.Drawing.Size(42, 20)
        Me.TG_Certificate_No_Layout.TabIndex = 19281
        '
        'TG_Override_Exchange_Rate
        '
        Me.TG_Override_Exchange_Rate.Checked = False
        Me.TG_Override_Exchange_Rate.Location = New System.Drawing.Point(243, 1102)
        Me.TG_Override_Exchange_Rate.Name = "TG_Override_Exchange_Rate"
        Me.TG_Override_Exchange_Rate.Size = New System.Drawing.Size(42, 20)
        Me.TG_Override_Exchange_Rate.TabIndex = 19279
        '
        'TG_Payroll_Module
        '
        Me.TG_Payroll_Module.Checked = False
        Me.TG_Payroll_Module.Location = New System.Drawing.Point(242, 1475)
        Me.TG_Payroll_Module.Name = "TG_Payroll_Module"
        Me.TG_Payroll_Module.Size = New System.Drawing.Size(42, 20)
        Me.TG_Payroll_Module.TabIndex = 19277
        '
        'TG_Sales_Client_Supplier
        '
        Me.TG_Sales_Client_Supplier.Checked = False
        Me.TG_Sales_Client_Supplier.Location = New System.Drawing.Point(242, 1448)
        Me.TG_Sales_Client_Supplier.Name = "TG_Sales_Client_Supplier"
        Me.TG_Sales_Client_Supplier.Size = New System.Drawing.Size(42, 20)
        Me.TG_Sales_Client_Supplier.TabIndex = 19275
        '
        'TG_Future_Payments_Reminder
        '
        Me.TG_Future_Payments_Reminder.Checked = False
        Me.TG_Future_Payments_Reminder.Location = New System.Drawing.Point(243, 1068)
        Me.TG_Future_Payments_Reminder.Name = "TG_Future_Payments_Reminder"
        Me.TG_Future_Payments_Reminder.Size = New System.Drawing.Size(42, 20)
        Me.TG_Future_Payments_Reminder.TabIndex = 19273
        '
        'TG_Simplify_Cash_RV_PV_Screens
        '
        Me.TG_Simplify_Cash_RV_PV_Screens.Checked = False
        Me.TG_Simplify_Cash_RV_PV_Screens.Location = New System.Drawing.Point(243, 658)
        Me.TG_Simplify_Cash_RV_PV_Screens.Name = "TG_Simplify_Cash_RV_PV_Screens"
        Me.TG_Simplify_Cash_RV_PV_Screens.Size = New System.Drawing.Size(42, 20)
        Me.TG_Simplify_Cash_RV_PV_Screens.TabIndex = 19271
        '
        'TG_Sales_Order_Auto_Add
        '
        Me.TG_Sales_Order_Auto_Add.Checked = False
        Me.TG_Sales_Order_Auto_Add.Location = New System.Drawing.Point(243, 560)
        Me.TG_Sales_Order_Auto_Add.Name = "TG_Sales_Order_Auto_Add"
        Me.TG_Sales_Order_Auto_Add.Size = New System.Drawing.Size(42, 20)
        Me.TG_Sales_Order_Auto_Add.TabIndex = 19269
        '
        'TG_Order_Return_Lookup_Visible
        '
        Me.TG_Order_Return_Lookup_Visible.Checked = False
        Me.TG_Order_Return_Lookup_Visible.Location = New System.Drawing.Point(243, 722)
        Me.TG_Order_Return_Lookup_Visible.Name = "TG_Order_Return_Lookup_Visible"
        Me.TG_Order_Return_Lookup_Visible.Size = New System.Drawing.Size(42, 20)
        Me.TG_Order_Return_Lookup_Visible.TabIndex = 19267
        '
        'TG_Discount_Sales_Enabled
        '
        Me.TG_Discount_Sales_Enabled.Checked = False
        Me.TG_Discount_Sales_Enabled.Location = New System.Drawing.Point(243, 971)
        Me.TG_Discount_Sales_Enabled.Name = "TG_Discount_Sales_Enabled"
        Me.TG_Discount_Sales_Enabled.Size = New System.Drawing.Size(42, 20)
        Me.TG_Discount_Sales_Enabled.TabIndex = 19265
        '
        'TG_Client_PV
        '
        Me.TG_Client_PV.Checked = False
        Me.TG_Client_PV.Location = New System.Drawing.Point(243, 1035)
        Me.TG_Client_PV.Name = "TG_Client_PV"
        Me.TG_Client_PV.Size = New System.Drawing.Size(42, 20)
        Me.TG_Client_PV.TabIndex = 19263
        '
        'TG_Print_Old_Tags
        '
        Me.TG_Print_Old_Tags.Checked = False
        Me.TG_Print_Old_Tags.Location = New System.Drawing.Point(243, 1002)
        Me.TG_Print_Old_Tags.Name = "TG_Print_Old_Tags"
        Me.TG_Print_Old_Tags.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_Old_Tags.TabIndex = 19261
        '
        'TG_Skip_Price_Calculation
        '
        Me.TG_Skip_Price_Calculation.Checked = False
        Me.TG_Skip_Price_Calculation.Location = New System.Drawing.Point(243, 938)
        Me.TG_Skip_Price_Calculation.Name = "TG_Skip_Price_Calculation"
        Me.TG_Skip_Price_Calculation.Size = New System.Drawing.Size(42, 20)
        Me.TG_Skip_Price_Calculation.TabIndex = 19259
        '
        'TG_Auto_RV
        '
        Me.TG_Auto_RV.Checked = False
        Me.TG_Auto_RV.Location = New System.Drawing.Point(243, 905)
        Me.TG_Auto_RV.Name = "TG_Auto_RV"
        Me.TG_Auto_RV.Size = New System.Drawing.Size(42, 20)
        Me.TG_Auto_RV.TabIndex = 19257
        '
        'TG_Labor_Null
        '
        Me.TG_Labor_Null.Checked = False
        Me.TG_Labor_Null.Location = New System.Drawing.Point(243, 869)
        Me.TG_Labor_Null.Name = "TG_Labor_Null"
        Me.TG_Labor_Null.Size = New System.Drawing.Size(42, 20)
        Me.TG_Labor_Null.TabIndex = 19255
        '
        'TG_Attendance_Management
        '
        Me.TG_Attendance_Management.Checked = False
        Me.TG_Attendance_Management.Location = New System.Drawing.Point(243, 837)
        Me.TG_Attendance_Management.Name = "TG_Attendance_Management"
        Me.TG_Attendance_Management.Size = New System.Drawing.Size(42, 20)
        Me.TG_Attendance_Management.TabIndex = 19253
        '
        'Toggle9
        '
        Me.Toggle9.Checked = False
        Me.Toggle9.Location = New System.Drawing.Point(243, 810)
        Me.Toggle9.Name = "Toggle9"
        Me.Toggle9.Size = New System.Drawing.Size(42, 20)
        Me.Toggle9.TabIndex = 19251
        '
        'TG_Repair_Serial_Mandatory
        '
        Me.TG_Repair_Serial_Mandatory.Checked = False
        Me.TG_Repair_Serial_Mandatory.Location = New System.Drawing.Point(243, 782)
        Me.TG_Repair_Serial_Mandatory.Name = "TG_Repair_Serial_Mandatory"
        Me.TG_Repair_Serial_Mandatory.Size = New System.Drawing.Size(42, 20)
        Me.TG_Repair_Serial_Mandatory.TabIndex = 19249
        '
        'TG_Repair_Service_Enabled
        '
        Me.TG_Repair_Service_Enabled.Checked = False
        Me.TG_Repair_Service_Enabled.Location = New System.Drawing.Point(243, 750)
        Me.TG_Repair_Service_Enabled.Name = "TG_Repair_Service_Enabled"
        Me.TG_Repair_Service_Enabled.Size = New System.Drawing.Size(42, 20)
        Me.TG_Repair_Service_Enabled.TabIndex = 19247
        '
        'TG_End_Day_SMS
        '
        Me.TG_End_Day_SMS.Checked = False
        Me.TG_End_Day_SMS.Location = New System.Drawing.Point(243, 691)
        Me.TG_End_Day_SMS.Name = "TG_End_Day_SMS"
        Me.TG_End_Day_SMS.Size = New System.Drawing.Size(42, 20)
        Me.TG_End_Day_SMS.TabIndex = 19245
        '
        'TG_Exsting_Barcode
        '
        Me.TG_Exsting_Barcode.Checked = False
        Me.TG_Exsting_Barcode.Location = New System.Drawing.Point(243, 627)
        Me.TG_Exsting_Barcode.Name = "TG_Exsting_Barcode"
        Me.TG_Exsting_Barcode.Size = New System.Drawing.Size(42, 20)
        Me.TG_Exsting_Barcode.TabIndex = 19243
        '
        'TG_Client995
        '
        Me.TG_Client995.Checked = False
        Me.TG_Client995.Location = New System.Drawing.Point(243, 593)
        Me.TG_Client995.Name = "TG_Client995"
        Me.TG_Client995.Size = New System.Drawing.Size(42, 20)
        Me.TG_Client995.TabIndex = 19241
        '
        'TG_Email_Auto
        '
        Me.TG_Email_Auto.Checked = False
        Me.TG_Email_Auto.Location = New System.Drawing.Point(243, 524)
        Me.TG_Email_Auto.Name = "TG_Email_Auto"
        Me.TG_Email_Auto.Size = New System.Drawing.Size(42, 20)
        Me.TG_Email_Auto.TabIndex = 19239
        '
        'TG_Auto_SMS
        '
        Me.TG_Auto_SMS.Checked = False
        Me.TG_Auto_SMS.Location = New System.Drawing.Point(243, 485)
        Me.TG_Auto_SMS.Name = "TG_Auto_SMS"
        Me.TG_Auto_SMS.Size = New System.Drawing.Size(42, 20)
        Me.TG_Auto_SMS.TabIndex = 19237
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 1987)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(243, 17)
        Me.Label4.TabIndex = 19712
        Me.Label4.Text = "Download Images Grouped By Category"
        '
        'TG_Download_Images_Grouped_By_Category
        '
        Me.TG_Download_Images_Grouped_By_Category.Checked = False
        Me.TG_Download_Images_Grouped_By_Category.Location = New System.Drawing.Point(268, 1986)
        Me.TG_Download_Images_Grouped_By_Category.Name = "TG_Download_Images_Grouped_By_Category"
        Me.TG_Download_Images_Grouped_By_Category.Size = New System.Drawing.Size(42, 20)
        Me.TG_Download_Images_Grouped_By_Category.TabIndex = 19713
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gray
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(1103, 2423)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(152, 43)
        Me.Button9.TabIndex = 19714
        Me.Button9.Text = "Return Default Warehouse"
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button9.UseCompatibleTextRendering = True
        Me.Button9.UseVisualStyleBackColor = True
        '
        'CB_Return_Default_Warehouse
        '
        Me.CB_Return_Default_Warehouse.BackColor = System.Drawing.Color.White
        Me.CB_Return_Default_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Return_Default_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Return_Default_Warehouse.FormattingEnabled = True
        Me.CB_Return_Default_Warehouse.Items.AddRange(New Object() {"Days Before Expiry Date", "Days After Entry Date"})
        Me.CB_Return_Default_Warehouse.Location = New System.Drawing.Point(897, 2433)
        Me.CB_Return_Default_Warehouse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Return_Default_Warehouse.Name = "CB_Return_Default_Warehouse"
        Me.CB_Return_Default_Warehouse.Size = New System.Drawing.Size(201, 24)
        Me.CB_Return_Default_Warehouse.TabIndex = 19715
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 2017)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 17)
        Me.Label5.TabIndex = 19716
        Me.Label5.Text = "Return Item Print Stock Barcode"
        '
        'TG_Return_Item_Print_Stock_Barcode
        '
        Me.TG_Return_Item_Print_Stock_Barcode.Checked = False
        Me.TG_Return_Item_Print_Stock_Barcode.Location = New System.Drawing.Point(268, 2016)
        Me.TG_Return_Item_Print_Stock_Barcode.Name = "TG_Return_Item_Print_Stock_Barcode"
        Me.TG_Return_Item_Print_Stock_Barcode.Size = New System.Drawing.Size(42, 20)
        Me.TG_Return_Item_Print_Stock_Barcode.TabIndex = 19717
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(906, 1040)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 17)
        Me.Label6.TabIndex = 19718
        Me.Label6.Text = "Sync Website Qty"
        '
        'TG_Sync_Website_Qty
        '
        Me.TG_Sync_Website_Qty.Checked = False
        Me.TG_Sync_Website_Qty.Location = New System.Drawing.Point(1148, 1038)
        Me.TG_Sync_Website_Qty.Name = "TG_Sync_Website_Qty"
        Me.TG_Sync_Website_Qty.Size = New System.Drawing.Size(42, 20)
        Me.TG_Sync_Website_Qty.TabIndex = 19719
        '
        'T_Other1
        '
        Me.T_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other1.Location = New System.Drawing.Point(528, 2374)
        Me.T_Other1.Name = "T_Other1"
        Me.T_Other1.Size = New System.Drawing.Size(201, 20)
        Me.T_Other1.TabIndex = 19720
        '
        'B_Other1
        '
        Me.B_Other1.BackColor = System.Drawing.Color.Gray
        Me.B_Other1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Other1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Other1.FlatAppearance.BorderSize = 0
        Me.B_Other1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Other1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Other1.ForeColor = System.Drawing.Color.White
        Me.B_Other1.Location = New System.Drawing.Point(734, 2368)
        Me.B_Other1.Name = "B_Other1"
        Me.B_Other1.Size = New System.Drawing.Size(152, 28)
        Me.B_Other1.TabIndex = 19721
        Me.B_Other1.Text = "Other1"
        Me.B_Other1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Other1.UseCompatibleTextRendering = True
        Me.B_Other1.UseVisualStyleBackColor = True
        '
        'T_Other2
        '
        Me.T_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other2.Location = New System.Drawing.Point(528, 2404)
        Me.T_Other2.Name = "T_Other2"
        Me.T_Other2.Size = New System.Drawing.Size(201, 20)
        Me.T_Other2.TabIndex = 19722
        '
        'B_Other2
        '
        Me.B_Other2.BackColor = System.Drawing.Color.Gray
        Me.B_Other2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Other2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Other2.FlatAppearance.BorderSize = 0
        Me.B_Other2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Other2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Other2.ForeColor = System.Drawing.Color.White
        Me.B_Other2.Location = New System.Drawing.Point(734, 2398)
        Me.B_Other2.Name = "B_Other2"
        Me.B_Other2.Size = New System.Drawing.Size(152, 28)
        Me.B_Other2.TabIndex = 19723
        Me.B_Other2.Text = "Other2"
        Me.B_Other2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Other2.UseCompatibleTextRendering = True
        Me.B_Other2.UseVisualStyleBackColor = True
        '
        'T_Other3
        '
        Me.T_Other3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other3.Location = New System.Drawing.Point(528, 2434)
        Me.T_Other3.Name = "T_Other3"
        Me.T_Other3.Size = New System.Drawing.Size(201, 20)
        Me.T_Other3.TabIndex = 19724
        '
        'B_Other3
        '
        Me.B_Other3.BackColor = System.Drawing.Color.Gray
        Me.B_Other3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Other3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Other3.FlatAppearance.BorderSize = 0
        Me.B_Other3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Other3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Other3.ForeColor = System.Drawing.Color.White
        Me.B_Other3.Location = New System.Drawing.Point(734, 2428)
        Me.B_Other3.Name = "B_Other3"
        Me.B_Other3.Size = New System.Drawing.Size(152, 28)
        Me.B_Other3.TabIndex = 19725
        Me.B_Other3.Text = "Other3"
        Me.B_Other3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Other3.UseCompatibleTextRendering = True
        Me.B_Other3.UseVisualStyleBackColor = True
        '
        'T_Other4
        '
        Me.T_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other4.Location = New System.Drawing.Point(528, 2464)
        Me.T_Other4.Name = "T_Other4"
        Me.T_Other4.Size = New System.Drawing.Size(201, 20)
        Me.T_Other4.TabIndex = 19726
        '
        'B_Other4
        '
        Me.B_Other4.BackColor = System.Drawing.Color.Gray
        Me.B_Other4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Other4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Other4.FlatAppearance.BorderSize = 0
        Me.B_Other4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Other4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Other4.ForeColor = System.Drawing.Color.White
        Me.B_Other4.Location = New System.Drawing.Point(734, 2458)
        Me.B_Other4.Name = "B_Other4"
        Me.B_Other4.Size = New System.Drawing.Size(152, 28)
        Me.B_Other4.TabIndex = 19727
        Me.B_Other4.Text = "Other4"
        Me.B_Other4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Other4.UseCompatibleTextRendering = True
        Me.B_Other4.UseVisualStyleBackColor = True
        '
        'L_Online_Order_Notification
        '
        Me.L_Online_Order_Notification.AutoSize = True
        Me.L_Online_Order_Notification.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Online_Order_Notification.Location = New System.Drawing.Point(17, 2043)
        Me.L_Online_Order_Notification.Name = "L_Online_Order_Notification"
        Me.L_Online_Order_Notification.Size = New System.Drawing.Size(155, 17)
        Me.L_Online_Order_Notification.TabIndex = 19728
        Me.L_Online_Order_Notification.Text = "Online Order Notification"
        '
        'TG_Online_Order_Notification
        '
        Me.TG_Online_Order_Notification.Checked = False
        Me.TG_Online_Order_Notification.Location = New System.Drawing.Point(268, 2043)
        Me.TG_Online_Order_Notification.Name = "TG_Online_Order_Notification"
        Me.TG_Online_Order_Notification.Size = New System.Drawing.Size(42, 20)
        Me.TG_Online_Order_Notification.TabIndex = 19729
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(906, 1073)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 17)
        Me.Label8.TabIndex = 19730
        Me.Label8.Text = "RFID Sales Connector"
        '
        'TG_RFID_Sales_Connector
        '
        Me.TG_RFID_Sales_Connector.Checked = False
        Me.TG_RFID_Sales_Connector.Location = New System.Drawing.Point(1148, 1072)
        Me.TG_RFID_Sales_Connector.Name = "TG_RFID_Sales_Connector"
        Me.TG_RFID_Sales_Connector.Size = New System.Drawing.Size(42, 20)
        Me.TG_RFID_Sales_Connector.TabIndex = 19731
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(1304, 1038)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 17)
        Me.Label9.TabIndex = 19732
        Me.Label9.Text = "Sync Website Price"
        '
        'TG_Sync_Website_Price
        '
        Me.TG_Sync_Website_Price.Checked = False
        Me.TG_Sync_Website_Price.Location = New System.Drawing.Point(1585, 1038)
        Me.TG_Sync_Website_Price.Name = "TG_Sync_Website_Price"
        Me.TG_Sync_Website_Price.Size = New System.Drawing.Size(42, 20)
        Me.TG_Sync_Website_Price.TabIndex = 19733
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(907, 847)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(156, 17)
        Me.Label10.TabIndex = 19734
        Me.Label10.Text = "Services Extended Screen"
        '
        'TG_Services_Extended_Screen
        '
        Me.TG_Services_Extended_Screen.Checked = False
        Me.TG_Services_Extended_Screen.Location = New System.Drawing.Point(1149, 845)
        Me.TG_Services_Extended_Screen.Name = "TG_Services_Extended_Screen"
        Me.TG_Services_Extended_Screen.Size = New System.Drawing.Size(42, 20)
        Me.TG_Services_Extended_Screen.TabIndex = 19735
        '
        'Frm_VELTENIX_APP_CONFIG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(1028, 609)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TG_Services_Extended_Screen)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TG_Sync_Website_Price)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TG_RFID_Sales_Connector)
        Me.Controls.Add(Me.L_Online_Order_Notification)
        Me.Controls.Add(Me.TG_Online_Order_Notification)
        Me.Controls.Add(Me.T_Other4)
        Me.Controls.Add(Me.B_Other4)
        Me.Controls.Add(Me.T_Other3)
        Me.Controls.Add(Me.B_Other3)
        Me.Controls.Add(Me.T_Other2)
        Me.Controls.Add(Me.B_Other2)
        Me.Controls.Add(Me.T_Other1)
        Me.Controls.Add(Me.B_Other1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TG_Sync_Website_Qty)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TG_Return_Item_Print_Stock_Barcode)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.CB_Return_Default_Warehouse)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TG_Download_Images_Grouped_By_Category)
        Me.Controls.Add(Me.T_Menu_Ready_Made_Diamond)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.T_Menu_Ready_Made_Gold_Predefined)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.T_Menu_Ready_Made_Gold_Label)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TG_Auto_Download_Images)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.B_Row_Template_Height)
        Me.Controls.Add(Me.T_Search)
        Me.Controls.Add(Me.T_Row_Template_Height)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label207)
        Me.Controls.Add(Me.TG_Print_Double_Invoice)
        Me.Controls.Add(Me.B_Main_Image_Y_Axis)
        Me.Controls.Add(Me.T_Main_Image_Y_Axis)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.B_Main_Image_X_Axis)
        Me.Controls.Add(Me.T_Main_Image_X_Axis)
        Me.Controls.Add(Me.Label160)
        Me.Controls.Add(Me.B_Default_Sales_Source)
        Me.Controls.Add(Me.T_Default_Sales_Source)
        Me.Controls.Add(Me.Label159)
        Me.Controls.Add(Me.Label157)
        Me.Controls.Add(Me.TG_Print_External)
        Me.Controls.Add(Me.B_Main_Gold_Fund_Type)
        Me.Controls.Add(Me.T_Main_Gold_Fund_Type)
        Me.Controls.Add(Me.Label154)
        Me.Controls.Add(Me.Label146)
        Me.Controls.Add(Me.TG_Inventory_PO_Secondary_Currency)
        Me.Controls.Add(Me.Label144)
        Me.Controls.Add(Me.TG_Repair_Print_Tag_Automatic)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.TG_Production_Multiple_Qty_Handling)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.TG_Repair_Auto_Supp_Gold_Calc)
        Me.Controls.Add(Me.Label181)
        Me.Controls.Add(Me.TG_Load_Grid_After_Inventory_Maintenance)
        Me.Controls.Add(Me.Label180)
        Me.Controls.Add(Me.TG_Inv_Contain_Multiple_Wwarehouses)
        Me.Controls.Add(Me.Label179)
        Me.Controls.Add(Me.TG_Bill_Repairs)
        Me.Controls.Add(Me.B_Update_Migrated_Inventory_ID)
        Me.Controls.Add(Me.T_Update_Migrated_Inventory_ID)
        Me.Controls.Add(Me.B_Target_DB)
        Me.Controls.Add(Me.T_Target_DB)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.B_Source_DB)
        Me.Controls.Add(Me.T_Source_DB)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TG_Export_Stock)
        Me.Controls.Add(Me.TG_Import_Stock)
        Me.Controls.Add(Me.TG_Migrated)
        Me.Controls.Add(Me.B_Default_Client_Country)
        Me.Controls.Add(Me.T_Default_Client_Country)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.B_Service_Management_Module_Name)
        Me.Controls.Add(Me.T_Service_Management_Module_Name)
        Me.Controls.Add(Me.Label162)
        Me.Controls.Add(Me.B_Application_Location)
        Me.Controls.Add(Me.T_Application_Location)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.B_Sales_Order_Inventory_Default)
        Me.Controls.Add(Me.T_Sales_Order_Inventory_Default)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.B_Supplier_Image_Directory)
        Me.Controls.Add(Me.T_Supplier_Image_Directory)
        Me.Controls.Add(Me.Label125)
        Me.Controls.Add(Me.B_Invoice_Directory)
        Me.Controls.Add(Me.T_Invoice_Directory)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.B_Email_Password)
        Me.Controls.Add(Me.T_Email_Password)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.B_Email_User)
        Me.Controls.Add(Me.T_Email_User)
        Me.Controls.Add(Me.Label120)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.TG_Split_Charges)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button59)
        Me.Controls.Add(Me.T_Inv_Report_Print_Template)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.Button58)
        Me.Controls.Add(Me.T_Default_Main_Screen)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.B_Screen_Resolution)
        Me.Controls.Add(Me.T_Screen_Resolution)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.B_Invoice_Layout)
        Me.Controls.Add(Me.T_Invoice_Layout)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.B_Repair_Receipt_Copies)
        Me.Controls.Add(Me.T_Repair_Receipt_Copies)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.B_SMTP_Port)
        Me.Controls.Add(Me.T_SMTP_Port)
        Me.Controls.Add(Me.Label119)
        Me.Controls.Add(Me.B_SMTP_Server)
        Me.Controls.Add(Me.T_SMTP_Server)
        Me.Controls.Add(Me.Label118)
        Me.Controls.Add(Me.Button55)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label117)
        Me.Controls.Add(Me.B_Rappaprt_Password)
        Me.Controls.Add(Me.T_Rappaprt_Password)
        Me.Controls.Add(Me.Label113)
        Me.Controls.Add(Me.B_Rappaprt_User_Name)
        Me.Controls.Add(Me.T_Rappaprt_User_Name)
        Me.Controls.Add(Me.Label112)
        Me.Controls.Add(Me.B_Gem_Shapes)
        Me.Controls.Add(Me.T_Gem_Shapes)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.TG_Retrieve_Rappaport_Price_Automatically)
        Me.Controls.Add(Me.Label174)
        Me.Controls.Add(Me.TG_PO_Cost_To_Supplier)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.TG_Print_Invoice_A4)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.TG_Print_Invoice)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.TG_Skip_Bill)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.TG_Print_All_Data_In_The_Grid)
        Me.Controls.Add(Me.TG_Print_Payment_Voucher)
        Me.Controls.Add(Me.TG_Print_Receipt)
        Me.Controls.Add(Me.TG_Print_Certificate)
        Me.Controls.Add(Me.TG_Exchange)
        Me.Controls.Add(Me.B_Other_Stock_Cost_Price)
        Me.Controls.Add(Me.T_Other_Stock_Cost_Label)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.B_Exchange_Days)
        Me.Controls.Add(Me.T_Exchange_Days)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.B_Stock_Type)
        Me.Controls.Add(Me.T_Default_Stock_Type_PO_Gold)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.B_Cost_Stones)
        Me.Controls.Add(Me.T_Cost_Stones)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.B_Settings_S_ID)
        Me.Controls.Add(Me.T_Settings_S_ID)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.B_Tenant)
        Me.Controls.Add(Me.T_Tenant)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.B_Highlight)
        Me.Controls.Add(Me.T_Highlight)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.B_Repair_S_ID)
        Me.Controls.Add(Me.T_Repair_S_ID)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.B_Prod_S_ID)
        Me.Controls.Add(Me.T_Prod_S_ID)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label193)
        Me.Controls.Add(Me.TG_Allow_Zero_Gold_Prduction)
        Me.Controls.Add(Me.Label192)
        Me.Controls.Add(Me.TG_Quote_Management)
        Me.Controls.Add(Me.Label191)
        Me.Controls.Add(Me.TG_Inventory_Warehouses)
        Me.Controls.Add(Me.Label190)
        Me.Controls.Add(Me.TG_Daily_Summary_Transactions)
        Me.Controls.Add(Me.Label189)
        Me.Controls.Add(Me.TG_Inventory_Validation)
        Me.Controls.Add(Me.Label188)
        Me.Controls.Add(Me.TG_RV_PV_Approval)
        Me.Controls.Add(Me.Label187)
        Me.Controls.Add(Me.TG_Diamonds_Inventory_Filter_By_Ounce)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.TG_Supplier_Default_Currency)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.TG_Single_Product)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.TG_Inventory_Add_Deduct_Maintenance)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.TG_Repair_SMS_Automatic)
        Me.Controls.Add(Me.Label126)
        Me.Controls.Add(Me.TG_Client_Voucher_Extra_Copy)
        Me.Controls.Add(Me.Label124)
        Me.Controls.Add(Me.TG_Certificate_No_Layout)
        Me.Controls.Add(Me.Label123)
        Me.Controls.Add(Me.TG_Override_Exchange_Rate)
        Me.Controls.Add(Me.Label116)
        Me.Controls.Add(Me.TG_Payroll_Module)
        Me.Controls.Add(Me.Label115)
        Me.Controls.Add(Me.TG_Sales_Client_Supplier)
        Me.Controls.Add(Me.Label114)
        Me.Controls.Add(Me.TG_Future_Payments_Reminder)
        Me.Controls.Add(Me.Label107)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TG_Simplify_Cash_RV_PV_Screens)
        Me.Controls.Add(Me.TG_Sales_Order_Auto_Add)
        Me.Controls.Add(Me.TG_Order_Return_Lookup_Visible)
        Me.Controls.Add(Me.TG_Discount_Sales_Enabled)
        Me.Controls.Add(Me.TG_Client_PV)
        Me.Controls.Add(Me.TG_Print_Old_Tags)
        Me.Controls.Add(Me.TG_Skip_Price_Calculation)
        Me.Controls.Add(Me.TG_Auto_RV)
        Me.Controls.Add(Me.TG_Labor_Null)
        Me.Controls.Add(Me.TG_Attendance_Management)
        Me.Controls.Add(Me.Toggle9)
        Me.Controls.Add(Me.TG_Repair_Serial_Mandatory)
        Me.Controls.Add(Me.TG_Repair_Service_Enabled)
        Me.Controls.Add(Me.TG_End_Day_SMS)
        Me.Controls.Add(Me.TG_Exsting_Barcode)
        Me.Controls.Add(Me.TG_Client995)
        Me.Controls.Add(Me.TG_Email_Auto)
        Me.Controls.Add(Me.TG_Auto_SMS)
        Me.Controls.Add(Me.B_Default_Warehouse)
        Me.Controls.Add(Me.T_Default_Warehouse)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.B_Instance)
        Me.Controls.Add(Me.T_Instance)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.B_Server)
        Me.Controls.Add(Me.T_Server)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.B_SMS_Sales)
        Me.Controls.Add(Me.T_SMS_Sales)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Button54)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Button53)
        Me.Controls.Add(Me.T_Main_Image_Height)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button52)
        Me.Controls.Add(Me.T_Main_Image_Width)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.B_Main_Image)
        Me.Controls.Add(Me.T_Main_Image)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.B_Password)
        Me.Controls.Add(Me.T_Password)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.B_User_Name)
        Me.Controls.Add(Me.T_User_Name)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.B_Sender_ID)
        Me.Controls.Add(Me.T_Sender_ID)
        Me.Controls.Add(Me.Label22)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "Frm_VELTENIX_APP_CONFIG"
        Me.Text = "Frm_VELTENIX_APP_CONFIG"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
