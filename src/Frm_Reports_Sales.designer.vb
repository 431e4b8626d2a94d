Partial Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Sales))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.L_Discount = New System.Windows.Forms.Label()
        Me.T_Total_Costs = New System.Windows.Forms.TextBox()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total_Sales = New System.Windows.Forms.TextBox()
        Me.T_Description_Filter = New System.Windows.Forms.TextBox()
        Me.L_Revenue = New System.Windows.Forms.Label()
        Me.T_Total_Revenue = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_TOTAL_SALES_AFTER_RETURNS = New System.Windows.Forms.TextBox()
        Me.T_Barcode_Filter = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.L_Total_Gold = New System.Windows.Forms.Label()
        Me.T_Total_Gold = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_Qty = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Total_Revenue_Percentage = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Total_Tax = New System.Windows.Forms.TextBox()
        Me.L_Total_TAX = New System.Windows.Forms.Label()
        Me.T_TOTAL_SILVER = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_TOTAL_PLATINUM = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Export = New System.Windows.Forms.Button()
        Me.B_Sales = New System.Windows.Forms.Button()
        Me.B_Load_Export = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_All_But_Services = New System.Windows.Forms.RadioButton()
        Me.RB_Diamonds = New System.Windows.Forms.RadioButton()
        Me.RB_Services = New System.Windows.Forms.RadioButton()
        Me.RB_Gems = New System.Windows.Forms.RadioButton()
        Me.RB_All = New System.Windows.Forms.RadioButton()
        Me.RB_GOLD = New System.Windows.Forms.RadioButton()
        Me.T_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_Sales_Employee = New System.Windows.Forms.Button()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_Model = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.CB_Revenues = New System.Windows.Forms.CheckBox()
        Me.CB_Exclude_Open_Orders = New System.Windows.Forms.CheckBox()
        Me.CB_COST_PRICE = New System.Windows.Forms.CheckBox()
        Me.CB_With_Images = New System.Windows.Forms.CheckBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.B_Sales_Gems_Details_Part123 = New System.Windows.Forms.Button()
        Me.B_Sales_Gems_Details_From_Production = New System.Windows.Forms.Button()
        Me.T_SALES_SOURCE = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.T_REMARKS = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.B_Gold_Sales = New System.Windows.Forms.Button()
        Me.CB_Location = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.B_Secondary = New System.Windows.Forms.Button()
        Me.CB_Exclude_Customers = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Total_Carat = New System.Windows.Forms.TextBox()
        Me.T_Employee = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.B_LOAD_RETURNS = New System.Windows.Forms.Button()
        Me.CB_Exclude_Filetered_Categories = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CB_Category_Filter = New System.Windows.Forms.ComboBox()
        Me.DG_Sales_Category = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BP_Add_Multiple_Categories = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.B_Export2 = New System.Windows.Forms.Button()
        Me.B_Stock_Type_Group = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CB_Item_Type = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB_PRICE_RANGE = New System.Windows.Forms.ComboBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Total_Fixing_Difference = New System.Windows.Forms.TextBox()
        Me.B_Load_To_Export_Odoo = New System.Windows.Forms.Button()
        Me.B_Export_Odoo = New System.Windows.Forms.Button()
        Me.CB_Other2 = New System.Windows.Forms.ComboBox()
        Me.L_Other2 = New System.Windows.Forms.Label()
        Me.CB_Other1 = New System.Windows.Forms.ComboBox()
        Me.L_Other1 = New System.Windows.Forms.Label()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.L_Other4 = New System.Windows.Forms.Label()
        Me.T_Other3 = New System.Windows.Forms.TextBox()
        Me.L_Other3 = New System.Windows.Forms.Label()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Sales_Category, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 20)
        Me.Label5.TabIndex = 427
        Me.Label5.Text = "DESCRIPTION"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(908, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 423
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(985, 7)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 422
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(908, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 20)
        Me.Label3.TabIndex = 425
        Me.Label3.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(985, 46)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 424
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(2152, 39)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(51, 32)
        Me.DG_Drop.TabIndex = 614
        Me.DG_Drop.Visible = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeight = 29
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle14
        Me.DG.Location = New System.Drawing.Point(5, 287)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1795, 434)
        Me.DG.TabIndex = 616
        '
        'L_Discount
        '
        Me.L_Discount.AutoSize = True
        Me.L_Discount.BackColor = System.Drawing.Color.White
        Me.L_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Discount.Location = New System.Drawing.Point(9, 21)
        Me.L_Discount.Name = "L_Discount"
        Me.L_Discount.Size = New System.Drawing.Size(119, 20)
        Me.L_Discount.TabIndex = 630
        Me.L_Discount.Text = "TOTAL  COST"
        '
        'T_Total_Costs
        '
        Me.T_Total_Costs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Costs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Costs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Costs.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Costs.HideSelection = False
        Me.T_Total_Costs.Location = New System.Drawing.Point(13, 47)
        Me.T_Total_Costs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Costs.Name = "T_Total_Costs"
        Me.T_Total_Costs.Size = New System.Drawing.Size(151, 26)
        Me.T_Total_Costs.TabIndex = 629
        Me.T_Total_Costs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(16, 770)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(127, 20)
        Me.L_CASH.TabIndex = 622
        Me.L_CASH.Text = "TOTAL  SALES"
        '
        'T_Total_Sales
        '
        Me.T_Total_Sales.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Sales.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Sales.HideSelection = False
        Me.T_Total_Sales.Location = New System.Drawing.Point(16, 798)
        Me.T_Total_Sales.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Sales.Name = "T_Total_Sales"
        Me.T_Total_Sales.Size = New System.Drawing.Size(186, 26)
        Me.T_Total_Sales.TabIndex = 621
        Me.T_Total_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Description_Filter
        '
        Me.T_Description_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_Filter.ForeColor = System.Drawing.Color.Red
        Me.T_Description_Filter.Location = New System.Drawing.Point(11, 30)
        Me.T_Description_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description_Filter.Name = "T_Description_Filter"
        Me.T_Description_Filter.Size = New System.Drawing.Size(225, 26)
        Me.T_Description_Filter.TabIndex = 1823
        Me.T_Description_Filter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Revenue
        '
        Me.L_Revenue.AutoSize = True
        Me.L_Revenue.BackColor = System.Drawing.Color.White
        Me.L_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Revenue.ForeColor = System.Drawing.Color.Black
        Me.L_Revenue.Location = New System.Drawing.Point(184, 21)
        Me.L_Revenue.Name = "L_Revenue"
        Me.L_Revenue.Size = New System.Drawing.Size(148, 20)
        Me.L_Revenue.TabIndex = 1827
        Me.L_Revenue.Text = "TOTAL REVENUE"
        '
        'T_Total_Revenue
        '
        Me.T_Total_Revenue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Revenue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Revenue.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Revenue.HideSelection = False
        Me.T_Total_Revenue.Location = New System.Drawing.Point(189, 47)
        Me.T_Total_Revenue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Revenue.Name = "T_Total_Revenue"
        Me.T_Total_Revenue.Size = New System.Drawing.Size(187, 26)
        Me.T_Total_Revenue.TabIndex = 1826
        Me.T_Total_Revenue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 846)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(271, 20)
        Me.Label1.TabIndex = 1829
        Me.Label1.Text = "TOTAL  SALES AFTER RETURNS"
        Me.Label1.Visible = False
        '
        'T_TOTAL_SALES_AFTER_RETURNS
        '
        Me.T_TOTAL_SALES_AFTER_RETURNS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_SALES_AFTER_RETURNS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_SALES_AFTER_RETURNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TOTAL_SALES_AFTER_RETURNS.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_SALES_AFTER_RETURNS.HideSelection = False
        Me.T_TOTAL_SALES_AFTER_RETURNS.Location = New System.Drawing.Point(16, 870)
        Me.T_TOTAL_SALES_AFTER_RETURNS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_SALES_AFTER_RETURNS.Name = "T_TOTAL_SALES_AFTER_RETURNS"
        Me.T_TOTAL_SALES_AFTER_RETURNS.Size = New System.Drawing.Size(186, 26)
        Me.T_TOTAL_SALES_AFTER_RETURNS.TabIndex = 1828
        Me.T_TOTAL_SALES_AFTER_RETURNS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_TOTAL_SALES_AFTER_RETURNS.Visible = False
        '
        'T_Barcode_Filter
        '
        Me.T_Barcode_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_Filter.ForeColor = System.Drawing.Color.Red
        Me.T_Barcode_Filter.Location = New System.Drawing.Point(11, 86)
        Me.T_Barcode_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Filter.Name = "T_Barcode_Filter"
        Me.T_Barcode_Filter.Size = New System.Drawing.Size(113, 26)
        Me.T_Barcode_Filter.TabIndex = 2020
        Me.T_Barcode_Filter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 20)
        Me.Label2.TabIndex = 2019
        Me.Label2.Text = "BARCODE"
        '
        'L_Total_Gold
        '
        Me.L_Total_Gold.AutoSize = True
        Me.L_Total_Gold.BackColor = System.Drawing.Color.White
        Me.L_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Gold.Location = New System.Drawing.Point(579, 23)
        Me.L_Total_Gold.Name = "L_Total_Gold"
        Me.L_Total_Gold.Size = New System.Drawing.Size(117, 20)
        Me.L_Total_Gold.TabIndex = 2022
        Me.L_Total_Gold.Text = "TOTAL GOLD"
        '
        'T_Total_Gold
        '
        Me.T_Total_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold.HideSelection = False
        Me.T_Total_Gold.Location = New System.Drawing.Point(583, 47)
        Me.T_Total_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Gold.Name = "T_Total_Gold"
        Me.T_Total_Gold.Size = New System.Drawing.Size(155, 26)
        Me.T_Total_Gold.TabIndex = 2021
        Me.T_Total_Gold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(773, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 20)
        Me.Label6.TabIndex = 2024
        Me.Label6.Text = "TOTAL QTY"
        '
        'T_Total_Qty
        '
        Me.T_Total_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Qty.HideSelection = False
        Me.T_Total_Qty.Location = New System.Drawing.Point(777, 49)
        Me.T_Total_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Qty.Name = "T_Total_Qty"
        Me.T_Total_Qty.Size = New System.Drawing.Size(142, 26)
        Me.T_Total_Qty.TabIndex = 2023
        Me.T_Total_Qty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(251, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 20)
        Me.Label29.TabIndex = 2026
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(253, 30)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(229, 28)
        Me.CB_S_Category.TabIndex = 2025
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(251, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 20)
        Me.Label7.TabIndex = 2028
        Me.Label7.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(255, 84)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(228, 28)
        Me.CB_Supplier.TabIndex = 2027
        '
        'P_Details
        '
        Me.P_Details.Controls.Add(Me.T_Total_Labor)
        Me.P_Details.Controls.Add(Me.Label17)
        Me.P_Details.Controls.Add(Me.T_Total_Qty)
        Me.P_Details.Controls.Add(Me.T_Total_Costs)
        Me.P_Details.Controls.Add(Me.T_Total_Revenue_Percentage)
        Me.P_Details.Controls.Add(Me.L_Discount)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.T_Total_Revenue)
        Me.P_Details.Controls.Add(Me.L_Revenue)
        Me.P_Details.Controls.Add(Me.Label6)
        Me.P_Details.Controls.Add(Me.T_Total_Gold)
        Me.P_Details.Controls.Add(Me.L_Total_Gold)
        Me.P_Details.Controls.Add(Me.T_Total_Tax)
        Me.P_Details.Controls.Add(Me.L_Total_TAX)
        Me.P_Details.Location = New System.Drawing.Point(208, 750)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1237, 80)
        Me.P_Details.TabIndex = 2029
        '
        'T_Total_Labor
        '
        Me.T_Total_Labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor.HideSelection = False
        Me.T_Total_Labor.Location = New System.Drawing.Point(949, 47)
        Me.T_Total_Labor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Labor.Name = "T_Total_Labor"
        Me.T_Total_Labor.Size = New System.Drawing.Size(119, 26)
        Me.T_Total_Labor.TabIndex = 2033
        Me.T_Total_Labor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(945, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(126, 20)
        Me.Label17.TabIndex = 2034
        Me.Label17.Text = "TOTAL LABOR"
        '
        'T_Total_Revenue_Percentage
        '
        Me.T_Total_Revenue_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Revenue_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Revenue_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Revenue_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Revenue_Percentage.HideSelection = False
        Me.T_Total_Revenue_Percentage.Location = New System.Drawing.Point(396, 47)
        Me.T_Total_Revenue_Percentage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Revenue_Percentage.Name = "T_Total_Revenue_Percentage"
        Me.T_Total_Revenue_Percentage.Size = New System.Drawing.Size(155, 26)
        Me.T_Total_Revenue_Percentage.TabIndex = 2031
        Me.T_Total_Revenue_Percentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(401, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 20)
        Me.Label12.TabIndex = 2032
        Me.Label12.Text = "REVENUE %"
        '
        'T_Total_Tax
        '
        Me.T_Total_Tax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Tax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Tax.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Tax.HideSelection = False
        Me.T_Total_Tax.Location = New System.Drawing.Point(1103, 47)
        Me.T_Total_Tax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Tax.Name = "T_Total_Tax"
        Me.T_Total_Tax.Size = New System.Drawing.Size(119, 26)
        Me.T_Total_Tax.TabIndex = 2029
        Me.T_Total_Tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total_TAX
        '
        Me.L_Total_TAX.AutoSize = True
        Me.L_Total_TAX.BackColor = System.Drawing.Color.White
        Me.L_Total_TAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_TAX.ForeColor = System.Drawing.Color.Black
        Me.L_Total_TAX.Location = New System.Drawing.Point(1099, 20)
        Me.L_Total_TAX.Name = "L_Total_TAX"
        Me.L_Total_TAX.Size = New System.Drawing.Size(100, 20)
        Me.L_Total_TAX.TabIndex = 2030
        Me.L_Total_TAX.Text = "TOTAL TAX"
        '
        'T_TOTAL_SILVER
        '
        Me.T_TOTAL_SILVER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_SILVER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_SILVER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TOTAL_SILVER.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_SILVER.HideSelection = False
        Me.T_TOTAL_SILVER.Location = New System.Drawing.Point(977, 859)
        Me.T_TOTAL_SILVER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_SILVER.Name = "T_TOTAL_SILVER"
        Me.T_TOTAL_SILVER.Size = New System.Drawing.Size(155, 26)
        Me.T_TOTAL_SILVER.TabIndex = 2027
        Me.T_TOTAL_SILVER.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(977, 834)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 20)
        Me.Label10.TabIndex = 2028
        Me.Label10.Text = "TOTAL SILVER"
        '
        'T_TOTAL_PLATINUM
        '
        Me.T_TOTAL_PLATINUM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_PLATINUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_PLATINUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TOTAL_PLATINUM.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_PLATINUM.HideSelection = False
        Me.T_TOTAL_PLATINUM.Location = New System.Drawing.Point(789, 859)
        Me.T_TOTAL_PLATINUM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_PLATINUM.Name = "T_TOTAL_PLATINUM"
        Me.T_TOTAL_PLATINUM.Size = New System.Drawing.Size(155, 26)
        Me.T_TOTAL_PLATINUM.TabIndex = 2025
        Me.T_TOTAL_PLATINUM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(787, 836)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 20)
        Me.Label9.TabIndex = 2026
        Me.Label9.Text = "TOTAL PLATINUM"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1655, 766)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(175, 65)
        Me.Button4.TabIndex = 2018
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'B_Print
        '
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(1475, 766)
        Me.B_Print.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(175, 65)
        Me.B_Print.TabIndex = 2017
        Me.B_Print.Text = "PRINT REPORT"
        Me.B_Print.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1397, 2)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(189, 46)
        Me.Button2.TabIndex = 2016
        Me.Button2.Text = "LOAD SALES SUMMARY"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'B_Export
        '
        Me.B_Export.BackColor = System.Drawing.Color.Gray
        Me.B_Export.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export.FlatAppearance.BorderSize = 0
        Me.B_Export.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Export.ForeColor = System.Drawing.Color.White
        Me.B_Export.Location = New System.Drawing.Point(2024, 58)
        Me.B_Export.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Export.Name = "B_Export"
        Me.B_Export.Size = New System.Drawing.Size(189, 46)
        Me.B_Export.TabIndex = 2015
        Me.B_Export.Text = "EXPORT REPORT"
        Me.B_Export.UseVisualStyleBackColor = False
        Me.B_Export.Visible = False
        '
        'B_Sales
        '
        Me.B_Sales.BackColor = System.Drawing.Color.Gray
        Me.B_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales.FlatAppearance.BorderSize = 0
        Me.B_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Sales.ForeColor = System.Drawing.Color.White
        Me.B_Sales.Location = New System.Drawing.Point(1193, 2)
        Me.B_Sales.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Sales.Name = "B_Sales"
        Me.B_Sales.Size = New System.Drawing.Size(189, 46)
        Me.B_Sales.TabIndex = 2014
        Me.B_Sales.Text = "LOAD SALES DETAILS"
        Me.B_Sales.UseVisualStyleBackColor = False
        '
        'B_Load_Export
        '
        Me.B_Load_Export.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Export.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Export.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Export.FlatAppearance.BorderSize = 0
        Me.B_Load_Export.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Export.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Load_Export.ForeColor = System.Drawing.Color.White
        Me.B_Load_Export.Location = New System.Drawing.Point(2024, 7)
        Me.B_Load_Export.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_Export.Name = "B_Load_Export"
        Me.B_Load_Export.Size = New System.Drawing.Size(189, 46)
        Me.B_Load_Export.TabIndex = 2030
        Me.B_Load_Export.Text = "LOAD TO EXPORT"
        Me.B_Load_Export.UseVisualStyleBackColor = False
        Me.B_Load_Export.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1609, 57)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(189, 46)
        Me.Button1.TabIndex = 2032
        Me.Button1.Text = "LOAD SALES PER SUPPLIER"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1397, 57)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(189, 46)
        Me.Button3.TabIndex = 2031
        Me.Button3.Text = "LOAD GROUPED ITEMS"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(491, 62)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18684
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(491, 86)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(193, 28)
        Me.CB_Warehouse.TabIndex = 18685
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_All_But_Services)
        Me.GroupBox2.Controls.Add(Me.RB_Diamonds)
        Me.GroupBox2.Controls.Add(Me.RB_Services)
        Me.GroupBox2.Controls.Add(Me.RB_Gems)
        Me.GroupBox2.Controls.Add(Me.RB_All)
        Me.GroupBox2.Controls.Add(Me.RB_GOLD)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(723, 9)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(177, 207)
        Me.GroupBox2.TabIndex = 18690
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "INVENTORY TYPE"
        '
        'RB_All_But_Services
        '
        Me.RB_All_But_Services.AutoSize = True
        Me.RB_All_But_Services.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_All_But_Services.ForeColor = System.Drawing.Color.Black
        Me.RB_All_But_Services.Location = New System.Drawing.Point(5, 177)
        Me.RB_All_But_Services.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_All_But_Services.Name = "RB_All_But_Services"
        Me.RB_All_But_Services.Size = New System.Drawing.Size(143, 24)
        Me.RB_All_But_Services.TabIndex = 304
        Me.RB_All_But_Services.Text = "All Ex Services"
        Me.RB_All_But_Services.UseVisualStyleBackColor = True
        '
        'RB_Diamonds
        '
        Me.RB_Diamonds.AutoSize = True
        Me.RB_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.RB_Diamonds.Location = New System.Drawing.Point(5, 146)
        Me.RB_Diamonds.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Diamonds.Name = "RB_Diamonds"
        Me.RB_Diamonds.Size = New System.Drawing.Size(121, 24)
        Me.RB_Diamonds.TabIndex = 303
        Me.RB_Diamonds.Text = "DIAMONDS"
        Me.RB_Diamonds.UseVisualStyleBackColor = True
        '
        'RB_Services
        '
        Me.RB_Services.AutoSize = True
        Me.RB_Services.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Services.ForeColor = System.Drawing.Color.Black
        Me.RB_Services.Location = New System.Drawing.Point(7, 54)
        Me.RB_Services.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Services.Name = "RB_Services"
        Me.RB_Services.Size = New System.Drawing.Size(113, 24)
        Me.RB_Services.TabIndex = 302
        Me.RB_Services.Text = "SERVICES"
        Me.RB_Services.UseVisualStyleBackColor = True
        '
        'RB_Gems
        '
        Me.RB_Gems.AutoSize = True
        Me.RB_Gems.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gems.ForeColor = System.Drawing.Color.Black
        Me.RB_Gems.Location = New System.Drawing.Point(5, 85)
        Me.RB_Gems.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Gems.Name = "RB_Gems"
        Me.RB_Gems.Size = New System.Drawing.Size(79, 24)
        Me.RB_Gems.TabIndex = 301
        Me.RB_Gems.Text = "GEMS"
        Me.RB_Gems.UseVisualStyleBackColor = True
        '
        'RB_All
        '
        Me.RB_All.AutoSize = True
        Me.RB_All.Checked = True
        Me.RB_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_All.ForeColor = System.Drawing.Color.Black
        Me.RB_All.Location = New System.Drawing.Point(8, 23)
        Me.RB_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_All.Name = "RB_All"
        Me.RB_All.Size = New System.Drawing.Size(61, 24)
        Me.RB_All.TabIndex = 267
        Me.RB_All.TabStop = True
        Me.RB_All.Text = "ALL"
        Me.RB_All.UseVisualStyleBackColor = True
        '
        'RB_GOLD
        '
        Me.RB_GOLD.AutoSize = True
        Me.RB_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_GOLD.ForeColor = System.Drawing.Color.Black
        Me.RB_GOLD.Location = New System.Drawing.Point(5, 116)
        Me.RB_GOLD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_GOLD.Name = "RB_GOLD"
        Me.RB_GOLD.Size = New System.Drawing.Size(79, 24)
        Me.RB_GOLD.TabIndex = 265
        Me.RB_GOLD.Text = "GOLD"
        Me.RB_GOLD.UseVisualStyleBackColor = True
        '
        'T_Invoice_Number
        '
        Me.T_Invoice_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Invoice_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Invoice_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Invoice_Number.Location = New System.Drawing.Point(133, 86)
        Me.T_Invoice_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Invoice_Number.Name = "T_Invoice_Number"
        Me.T_Invoice_Number.Size = New System.Drawing.Size(102, 26)
        Me.T_Invoice_Number.TabIndex = 18705
        Me.T_Invoice_Number.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(133, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 20)
        Me.Label8.TabIndex = 18704
        Me.Label8.Text = "INV / RET #"
        '
        'B_Sales_Employee
        '
        Me.B_Sales_Employee.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Employee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Employee.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales_Employee.FlatAppearance.BorderSize = 0
        Me.B_Sales_Employee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Sales_Employee.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Employee.Location = New System.Drawing.Point(1609, 110)
        Me.B_Sales_Employee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Sales_Employee.Name = "B_Sales_Employee"
        Me.B_Sales_Employee.Size = New System.Drawing.Size(189, 46)
        Me.B_Sales_Employee.TabIndex = 18706
        Me.B_Sales_Employee.Text = "LOAD SALES PER EMPLOYEE"
        Me.B_Sales_Employee.UseVisualStyleBackColor = False
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(491, 30)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(196, 28)
        Me.CB_Collection.TabIndex = 18772
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(491, 7)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(116, 20)
        Me.Label45.TabIndex = 18771
        Me.Label45.Text = "COLLECTION"
        '
        'T_Model
        '
        Me.T_Model.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Model.ForeColor = System.Drawing.Color.Black
        Me.T_Model.Location = New System.Drawing.Point(253, 138)
        Me.T_Model.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Model.Name = "T_Model"
        Me.T_Model.Size = New System.Drawing.Size(229, 26)
        Me.T_Model.TabIndex = 18774
        Me.T_Model.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(256, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 20)
        Me.Label11.TabIndex = 18773
        Me.Label11.Text = "MODEL"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1397, 110)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(189, 46)
        Me.Button5.TabIndex = 18775
        Me.Button5.Text = "LOAD SALES PER COUNTRY"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(1609, 5)
        Me.Button6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(189, 46)
        Me.Button6.TabIndex = 18777
        Me.Button6.Text = "LOAD SALES PER CLIENT"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(1193, 57)
        Me.Button7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(189, 46)
        Me.Button7.TabIndex = 18778
        Me.Button7.Text = "LOAD SALES DETAILS 2"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(1397, 164)
        Me.Button8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(189, 46)
        Me.Button8.TabIndex = 18779
        Me.Button8.Text = "LOAD SALES PER SOURCE"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gray
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(2024, 162)
        Me.Button9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(189, 46)
        Me.Button9.TabIndex = 18780
        Me.Button9.Text = "READY ITEMS COSTING"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(1816, 6)
        Me.Button10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(189, 46)
        Me.Button10.TabIndex = 18781
        Me.Button10.Text = "LOAD JEWELRY SALES  REMAINING STOCK"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gray
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(1816, 59)
        Me.Button11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(189, 46)
        Me.Button11.TabIndex = 18782
        Me.Button11.Text = "LOAD SALES / AGING ITEM"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'CB_Revenues
        '
        Me.CB_Revenues.BackColor = System.Drawing.Color.Gray
        Me.CB_Revenues.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Revenues.Checked = True
        Me.CB_Revenues.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Revenues.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Revenues.ForeColor = System.Drawing.Color.White
        Me.CB_Revenues.Location = New System.Drawing.Point(1659, 730)
        Me.CB_Revenues.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Revenues.Name = "CB_Revenues"
        Me.CB_Revenues.Size = New System.Drawing.Size(171, 26)
        Me.CB_Revenues.TabIndex = 18783
        Me.CB_Revenues.Text = "WITH REVENUE"
        Me.CB_Revenues.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Revenues.UseVisualStyleBackColor = True
        '
        'CB_Exclude_Open_Orders
        '
        Me.CB_Exclude_Open_Orders.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Open_Orders.Checked = True
        Me.CB_Exclude_Open_Orders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Exclude_Open_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Exclude_Open_Orders.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Open_Orders.Location = New System.Drawing.Point(903, 138)
        Me.CB_Exclude_Open_Orders.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Exclude_Open_Orders.Name = "CB_Exclude_Open_Orders"
        Me.CB_Exclude_Open_Orders.Size = New System.Drawing.Size(261, 21)
        Me.CB_Exclude_Open_Orders.TabIndex = 18784
        Me.CB_Exclude_Open_Orders.Text = "EXCLUDE OPEN ORDERS"
        Me.CB_Exclude_Open_Orders.UseVisualStyleBackColor = True
        '
        'CB_COST_PRICE
        '
        Me.CB_COST_PRICE.BackColor = System.Drawing.Color.Gray
        Me.CB_COST_PRICE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_COST_PRICE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_COST_PRICE.ForeColor = System.Drawing.Color.White
        Me.CB_COST_PRICE.Location = New System.Drawing.Point(1475, 730)
        Me.CB_COST_PRICE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_COST_PRICE.Name = "CB_COST_PRICE"
        Me.CB_COST_PRICE.Size = New System.Drawing.Size(175, 27)
        Me.CB_COST_PRICE.TabIndex = 18785
        Me.CB_COST_PRICE.Text = "PRINT COST PRICE"
        Me.CB_COST_PRICE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_COST_PRICE.UseVisualStyleBackColor = True
        '
        'CB_With_Images
        '
        Me.CB_With_Images.BackColor = System.Drawing.Color.Gray
        Me.CB_With_Images.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_With_Images.ForeColor = System.Drawing.Color.White
        Me.CB_With_Images.Location = New System.Drawing.Point(903, 110)
        Me.CB_With_Images.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_With_Images.Name = "CB_With_Images"
        Me.CB_With_Images.Size = New System.Drawing.Size(261, 21)
        Me.CB_With_Images.TabIndex = 18786
        Me.CB_With_Images.Text = "REPORT WITH IMAGES"
        Me.CB_With_Images.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gray
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(2024, 215)
        Me.Button12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(189, 46)
        Me.Button12.TabIndex = 18787
        Me.Button12.Text = "LOAD GEMS SUMMARY FROM SALES"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'B_Sales_Gems_Details_Part123
        '
        Me.B_Sales_Gems_Details_Part123.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Gems_Details_Part123.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Gems_Details_Part123.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales_Gems_Details_Part123.FlatAppearance.BorderSize = 0
        Me.B_Sales_Gems_Details_Part123.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Gems_Details_Part123.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Sales_Gems_Details_Part123.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Gems_Details_Part123.Location = New System.Drawing.Point(2024, 274)
        Me.B_Sales_Gems_Details_Part123.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Sales_Gems_Details_Part123.Name = "B_Sales_Gems_Details_Part123"
        Me.B_Sales_Gems_Details_Part123.Size = New System.Drawing.Size(189, 46)
        Me.B_Sales_Gems_Details_Part123.TabIndex = 18788
        Me.B_Sales_Gems_Details_Part123.Text = "READY MADE ITEMS GEMS DETAILS FROM SALES"
        Me.B_Sales_Gems_Details_Part123.UseVisualStyleBackColor = False
        '
        'B_Sales_Gems_Details_From_Production
        '
        Me.B_Sales_Gems_Details_From_Production.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Gems_Details_From_Production.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Gems_Details_From_Production.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales_Gems_Details_From_Production.FlatAppearance.BorderSize = 0
        Me.B_Sales_Gems_Details_From_Production.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Gems_Details_From_Production.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Sales_Gems_Details_From_Production.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Gems_Details_From_Production.Location = New System.Drawing.Point(2024, 332)
        Me.B_Sales_Gems_Details_From_Production.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Sales_Gems_Details_From_Production.Name = "B_Sales_Gems_Details_From_Production"
        Me.B_Sales_Gems_Details_From_Production.Size = New System.Drawing.Size(189, 46)
        Me.B_Sales_Gems_Details_From_Production.TabIndex = 18789
        Me.B_Sales_Gems_Details_From_Production.Text = "PRODUCTION ITEMS GEMS DETAILS FROM SALES"
        Me.B_Sales_Gems_Details_From_Production.UseVisualStyleBackColor = False
        '
        'T_SALES_SOURCE
        '
        Me.T_SALES_SOURCE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SALES_SOURCE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SALES_SOURCE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SALES_SOURCE.ForeColor = System.Drawing.Color.Red
        Me.T_SALES_SOURCE.Location = New System.Drawing.Point(11, 138)
        Me.T_SALES_SOURCE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SALES_SOURCE.Name = "T_SALES_SOURCE"
        Me.T_SALES_SOURCE.Size = New System.Drawing.Size(225, 26)
        Me.T_SALES_SOURCE.TabIndex = 18791
        Me.T_SALES_SOURCE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(7, 116)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(139, 20)
        Me.Label13.TabIndex = 18790
        Me.Label13.Text = "SALES SOURCE"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gray
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(1816, 111)
        Me.Button13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(189, 46)
        Me.Button13.TabIndex = 18792
        Me.Button13.Text = "LOAD GROUPED CATEGORY"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Gray
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(1816, 164)
        Me.Button14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(189, 46)
        Me.Button14.TabIndex = 18793
        Me.Button14.Text = "LOAD GROUPED COLLEECTION"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(491, 138)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(197, 26)
        Me.T_External_Ref_Number.TabIndex = 18795
        Me.T_External_Ref_Number.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(491, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(144, 20)
        Me.Label14.TabIndex = 18794
        Me.Label14.Text = "EXTERNAL REF#"
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Gray
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(1816, 224)
        Me.Button15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(189, 46)
        Me.Button15.TabIndex = 18796
        Me.Button15.Text = "LOAD LOSS FROM SALES"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Gray
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(1193, 111)
        Me.Button16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(189, 46)
        Me.Button16.TabIndex = 18797
        Me.Button16.Text = "LOAD GEMS SALES"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'T_REMARKS
        '
        Me.T_REMARKS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_REMARKS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_REMARKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_REMARKS.ForeColor = System.Drawing.Color.Red
        Me.T_REMARKS.Location = New System.Drawing.Point(11, 190)
        Me.T_REMARKS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_REMARKS.Name = "T_REMARKS"
        Me.T_REMARKS.Size = New System.Drawing.Size(225, 26)
        Me.T_REMARKS.TabIndex = 18799
        Me.T_REMARKS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 164)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 20)
        Me.Label16.TabIndex = 18798
        Me.Label16.Text = "REMARKS"
        '
        'B_Gold_Sales
        '
        Me.B_Gold_Sales.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Sales.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Gold_Sales.FlatAppearance.BorderSize = 0
        Me.B_Gold_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Gold_Sales.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Sales.Location = New System.Drawing.Point(1193, 165)
        Me.B_Gold_Sales.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Gold_Sales.Name = "B_Gold_Sales"
        Me.B_Gold_Sales.Size = New System.Drawing.Size(189, 46)
        Me.B_Gold_Sales.TabIndex = 18800
        Me.B_Gold_Sales.Text = "LOAD GOLD SALES"
        Me.B_Gold_Sales.UseVisualStyleBackColor = False
        '
        'CB_Location
        '
        Me.CB_Location.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Location.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Location.ForeColor = System.Drawing.Color.Black
        Me.CB_Location.FormattingEnabled = True
        Me.CB_Location.Location = New System.Drawing.Point(253, 186)
        Me.CB_Location.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(229, 27)
        Me.CB_Location.TabIndex = 18801
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(253, 162)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 20)
        Me.Label18.TabIndex = 18802
        Me.Label18.Text = "LOCATION"
        '
        'B_Secondary
        '
        Me.B_Secondary.BackColor = System.Drawing.Color.Gray
        Me.B_Secondary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Secondary.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Secondary.FlatAppearance.BorderSize = 0
        Me.B_Secondary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Secondary.ForeColor = System.Drawing.Color.White
        Me.B_Secondary.Location = New System.Drawing.Point(903, 166)
        Me.B_Secondary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Secondary.Name = "B_Secondary"
        Me.B_Secondary.Size = New System.Drawing.Size(263, 46)
        Me.B_Secondary.TabIndex = 18803
        Me.B_Secondary.Text = "LOAD SALES"
        Me.B_Secondary.UseVisualStyleBackColor = False
        '
        'CB_Exclude_Customers
        '
        Me.CB_Exclude_Customers.AutoSize = True
        Me.CB_Exclude_Customers.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Customers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Exclude_Customers.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Customers.Location = New System.Drawing.Point(903, 82)
        Me.CB_Exclude_Customers.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Exclude_Customers.Name = "CB_Exclude_Customers"
        Me.CB_Exclude_Customers.Size = New System.Drawing.Size(261, 21)
        Me.CB_Exclude_Customers.TabIndex = 18804
        Me.CB_Exclude_Customers.Text = "EXCLUDE CLIENTS WITH BALANCE"
        Me.CB_Exclude_Customers.UseVisualStyleBackColor = True
        Me.CB_Exclude_Customers.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(597, 832)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(124, 20)
        Me.Label19.TabIndex = 18806
        Me.Label19.Text = "TOTAL CARAT"
        '
        'T_Total_Carat
        '
        Me.T_Total_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Carat.HideSelection = False
        Me.T_Total_Carat.Location = New System.Drawing.Point(597, 859)
        Me.T_Total_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Carat.Name = "T_Total_Carat"
        Me.T_Total_Carat.Size = New System.Drawing.Size(186, 26)
        Me.T_Total_Carat.TabIndex = 18805
        Me.T_Total_Carat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Employee
        '
        Me.T_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Employee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Employee.ForeColor = System.Drawing.Color.Black
        Me.T_Employee.Location = New System.Drawing.Point(491, 190)
        Me.T_Employee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Employee.Name = "T_Employee"
        Me.T_Employee.Size = New System.Drawing.Size(197, 26)
        Me.T_Employee.TabIndex = 18808
        Me.T_Employee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(491, 167)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 20)
        Me.Label20.TabIndex = 18807
        Me.Label20.Text = "EMPLOYEE"
        '
        'B_LOAD_RETURNS
        '
        Me.B_LOAD_RETURNS.BackColor = System.Drawing.Color.Gray
        Me.B_LOAD_RETURNS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_LOAD_RETURNS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_LOAD_RETURNS.FlatAppearance.BorderSize = 0
        Me.B_LOAD_RETURNS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_LOAD_RETURNS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_LOAD_RETURNS.ForeColor = System.Drawing.Color.White
        Me.B_LOAD_RETURNS.Location = New System.Drawing.Point(1609, 164)
        Me.B_LOAD_RETURNS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_LOAD_RETURNS.Name = "B_LOAD_RETURNS"
        Me.B_LOAD_RETURNS.Size = New System.Drawing.Size(189, 46)
        Me.B_LOAD_RETURNS.TabIndex = 18809
        Me.B_LOAD_RETURNS.Text = "LOAD RETURNS"
        Me.B_LOAD_RETURNS.UseVisualStyleBackColor = False
        '
        'CB_Exclude_Filetered_Categories
        '
        Me.CB_Exclude_Filetered_Categories.AutoSize = True
        Me.CB_Exclude_Filetered_Categories.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Filetered_Categories.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Filetered_Categories.Location = New System.Drawing.Point(1816, 497)
        Me.CB_Exclude_Filetered_Categories.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Exclude_Filetered_Categories.Name = "CB_Exclude_Filetered_Categories"
        Me.CB_Exclude_Filetered_Categories.Size = New System.Drawing.Size(243, 21)
        Me.CB_Exclude_Filetered_Categories.TabIndex = 18810
        Me.CB_Exclude_Filetered_Categories.Text = "Exclude Filtered Categories Below"
        Me.CB_Exclude_Filetered_Categories.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CB_Category_Filter)
        Me.Panel3.Controls.Add(Me.DG_Sales_Category)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Categories)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(1816, 522)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(501, 194)
        Me.Panel3.TabIndex = 18811
        '
        'CB_Category_Filter
        '
        Me.CB_Category_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Category_Filter.FormattingEnabled = True
        Me.CB_Category_Filter.Location = New System.Drawing.Point(143, 16)
        Me.CB_Category_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Category_Filter.Name = "CB_Category_Filter"
        Me.CB_Category_Filter.Size = New System.Drawing.Size(177, 28)
        Me.CB_Category_Filter.TabIndex = 18643
        '
        'DG_Sales_Category
        '
        Me.DG_Sales_Category.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Sales_Category.BackgroundColor = System.Drawing.Color.White
        Me.DG_Sales_Category.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Sales_Category.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        Me.DG_Sales_Category.Location = New System.Drawing.Point(4, 62)
        Me.DG_Sales_Category.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_Sales_Category.Name = "DG_Sales_Category"
        Me.DG_Sales_Category.RowHeadersVisible = False
        Me.DG_Sales_Category.RowHeadersWidth = 51
        Me.DG_Sales_Category.RowTemplate.Height = 35
        Me.DG_Sales_Category.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Sales_Category.Size = New System.Drawing.Size(385, 116)
        Me.DG_Sales_Category.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 55
        '
        'BP_Add_Multiple_Categories
        '
        Me.BP_Add_Multiple_Categories.BackColor = System.Drawing.Color.Transparent
        Me.BP_Add_Multiple_Categories.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add_Multiple_Categories.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add_Multiple_Categories.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add_Multiple_Categories.FlatAppearance.BorderSize = 0
        Me.BP_Add_Multiple_Categories.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add_Multiple_Categories.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add_Multiple_Categories.ForeColor = System.Drawing.Color.Black
        Me.BP_Add_Multiple_Categories.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add_Multiple_Categories.Location = New System.Drawing.Point(331, 10)
        Me.BP_Add_Multiple_Categories.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BP_Add_Multiple_Categories.Name = "BP_Add_Multiple_Categories"
        Me.BP_Add_Multiple_Categories.Size = New System.Drawing.Size(37, 39)
        Me.BP_Add_Multiple_Categories.TabIndex = 18639
        Me.BP_Add_Multiple_Categories.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 21)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(101, 20)
        Me.Label24.TabIndex = 18641
        Me.Label24.Text = "CATEGORY"
        '
        'B_Export2
        '
        Me.B_Export2.BackColor = System.Drawing.Color.Gray
        Me.B_Export2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export2.FlatAppearance.BorderSize = 0
        Me.B_Export2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Export2.ForeColor = System.Drawing.Color.White
        Me.B_Export2.Location = New System.Drawing.Point(2023, 389)
        Me.B_Export2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Export2.Name = "B_Export2"
        Me.B_Export2.Size = New System.Drawing.Size(189, 46)
        Me.B_Export2.TabIndex = 18812
        Me.B_Export2.Text = "EXPORT QUICKBOOKS"
        Me.B_Export2.UseVisualStyleBackColor = False
        '
        'B_Stock_Type_Group
        '
        Me.B_Stock_Type_Group.BackColor = System.Drawing.Color.Gray
        Me.B_Stock_Type_Group.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Stock_Type_Group.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Stock_Type_Group.FlatAppearance.BorderSize = 0
        Me.B_Stock_Type_Group.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Stock_Type_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Stock_Type_Group.ForeColor = System.Drawing.Color.White
        Me.B_Stock_Type_Group.Location = New System.Drawing.Point(1816, 281)
        Me.B_Stock_Type_Group.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Stock_Type_Group.Name = "B_Stock_Type_Group"
        Me.B_Stock_Type_Group.Size = New System.Drawing.Size(189, 46)
        Me.B_Stock_Type_Group.TabIndex = 18813
        Me.B_Stock_Type_Group.Text = "LOAD GROUPED STOCK TYPE"
        Me.B_Stock_Type_Group.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(701, 238)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 20)
        Me.Label21.TabIndex = 18819
        Me.Label21.Text = "ITEM TYPE"
        '
        'CB_Item_Type
        '
        Me.CB_Item_Type.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Item_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Item_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Item_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Item_Type.FormattingEnabled = True
        Me.CB_Item_Type.Items.AddRange(New Object() {"Bulk", "Piece"})
        Me.CB_Item_Type.Location = New System.Drawing.Point(807, 234)
        Me.CB_Item_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Item_Type.Name = "CB_Item_Type"
        Me.CB_Item_Type.Size = New System.Drawing.Size(88, 28)
        Me.CB_Item_Type.TabIndex = 18820
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(905, 223)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(123, 20)
        Me.Label22.TabIndex = 18873
        Me.Label22.Text = "PRICE RANGE"
        '
        'CB_PRICE_RANGE
        '
        Me.CB_PRICE_RANGE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_PRICE_RANGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_PRICE_RANGE.ForeColor = System.Drawing.Color.Black
        Me.CB_PRICE_RANGE.FormattingEnabled = True
        Me.CB_PRICE_RANGE.Location = New System.Drawing.Point(1028, 217)
        Me.CB_PRICE_RANGE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_PRICE_RANGE.Name = "CB_PRICE_RANGE"
        Me.CB_PRICE_RANGE.Size = New System.Drawing.Size(329, 28)
        Me.CB_PRICE_RANGE.TabIndex = 18872
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Gray
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Location = New System.Drawing.Point(1816, 337)
        Me.Button17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(189, 46)
        Me.Button17.TabIndex = 18874
        Me.Button17.Text = "Load Sales Per Range"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(11, 242)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(224, 28)
        Me.CB_Group.TabIndex = 18875
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(17, 223)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(78, 16)
        Me.Label23.TabIndex = 18876
        Me.Label23.Text = "Item Group"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Gray
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(1816, 391)
        Me.Button18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(189, 46)
        Me.Button18.TabIndex = 18877
        Me.Button18.Text = "Price Range Of Stock Qty Per Category"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "", "Titanium", "", "Leather", "", "Silicone", "", "Rubber", "", "Plastic", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(493, 242)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(199, 28)
        Me.CB_Stock_Type.TabIndex = 18887
        Me.CB_Stock_Type.Tag = ""
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(489, 217)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 20)
        Me.Label25.TabIndex = 18886
        Me.Label25.Text = "Stock Type"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(255, 220)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 20)
        Me.Label26.TabIndex = 18885
        Me.Label26.Text = "Origin"
        '
        'CB_Origin
        '
        Me.CB_Origin.BackColor = System.Drawing.Color.White
        Me.CB_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_Origin.FormattingEnabled = True
        Me.CB_Origin.Location = New System.Drawing.Point(255, 242)
        Me.CB_Origin.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Origin.Name = "CB_Origin"
        Me.CB_Origin.Size = New System.Drawing.Size(227, 28)
        Me.CB_Origin.TabIndex = 18884
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Gray
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button19.FlatAppearance.BorderSize = 0
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(2024, 111)
        Me.Button19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(189, 46)
        Me.Button19.TabIndex = 18888
        Me.Button19.Text = "Load Grouped Category Net"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(397, 832)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(136, 20)
        Me.Label27.TabIndex = 18890
        Me.Label27.Text = "Fixing Difference"
        '
        'T_Total_Fixing_Difference
        '
        Me.T_Total_Fixing_Difference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Fixing_Difference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Fixing_Difference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Fixing_Difference.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Fixing_Difference.HideSelection = False
        Me.T_Total_Fixing_Difference.Location = New System.Drawing.Point(397, 859)
        Me.T_Total_Fixing_Difference.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Fixing_Difference.Name = "T_Total_Fixing_Difference"
        Me.T_Total_Fixing_Difference.Size = New System.Drawing.Size(186, 26)
        Me.T_Total_Fixing_Difference.TabIndex = 18889
        Me.T_Total_Fixing_Difference.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Load_To_Export_Odoo
        '
        Me.B_Load_To_Export_Odoo.BackColor = System.Drawing.Color.Gray
        Me.B_Load_To_Export_Odoo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_To_Export_Odoo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_To_Export_Odoo.FlatAppearance.BorderSize = 0
        Me.B_Load_To_Export_Odoo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_To_Export_Odoo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Load_To_Export_Odoo.ForeColor = System.Drawing.Color.White
        Me.B_Load_To_Export_Odoo.Location = New System.Drawing.Point(1816, 446)
        Me.B_Load_To_Export_Odoo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_To_Export_Odoo.Name = "B_Load_To_Export_Odoo"
        Me.B_Load_To_Export_Odoo.Size = New System.Drawing.Size(189, 46)
        Me.B_Load_To_Export_Odoo.TabIndex = 18892
        Me.B_Load_To_Export_Odoo.Text = "Load To Export Odoo"
        Me.B_Load_To_Export_Odoo.UseVisualStyleBackColor = False
        '
        'B_Export_Odoo
        '
        Me.B_Export_Odoo.BackColor = System.Drawing.Color.Gray
        Me.B_Export_Odoo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export_Odoo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export_Odoo.FlatAppearance.BorderSize = 0
        Me.B_Export_Odoo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export_Odoo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Export_Odoo.ForeColor = System.Drawing.Color.White
        Me.B_Export_Odoo.Location = New System.Drawing.Point(2023, 446)
        Me.B_Export_Odoo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Export_Odoo.Name = "B_Export_Odoo"
        Me.B_Export_Odoo.Size = New System.Drawing.Size(189, 46)
        Me.B_Export_Odoo.TabIndex = 18891
        Me.B_Export_Odoo.Text = "Export Odoo"
        Me.B_Export_Odoo.UseVisualStyleBackColor = False
        '
        'CB_Other2
        '
        Me.CB_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other2.ForeColor = System.Drawing.Color.Black
        Me.CB_Other2.FormattingEnabled = True
        Me.CB_Other2.Location = New System.Drawing.Point(2087, 750)
        Me.CB_Other2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Other2.Name = "CB_Other2"
        Me.CB_Other2.Size = New System.Drawing.Size(197, 28)
        Me.CB_Other2.TabIndex = 18897
        '
        'L_Other2
        '
        Me.L_Other2.AutoSize = True
        Me.L_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other2.Location = New System.Drawing.Point(2085, 726)
        Me.L_Other2.Name = "L_Other2"
        Me.L_Other2.Size = New System.Drawing.Size(60, 20)
        Me.L_Other2.TabIndex = 18898
        Me.L_Other2.Text = "Other2"
        '
        'CB_Other1
        '
        Me.CB_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other1.ForeColor = System.Drawing.Color.Black
        Me.CB_Other1.FormattingEnabled = True
        Me.CB_Other1.Location = New System.Drawing.Point(1863, 750)
        Me.CB_Other1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Other1.Name = "CB_Other1"
        Me.CB_Other1.Size = New System.Drawing.Size(199, 28)
        Me.CB_Other1.TabIndex = 18895
        '
        'L_Other1
        '
        Me.L_Other1.AutoSize = True
        Me.L_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other1.Location = New System.Drawing.Point(1863, 726)
        Me.L_Other1.Name = "L_Other1"
        Me.L_Other1.Size = New System.Drawing.Size(60, 20)
        Me.L_Other1.TabIndex = 18896
        Me.L_Other1.Text = "Other1"
        '
        'T_Other4
        '
        Me.T_Other4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other4.ForeColor = System.Drawing.Color.Black
        Me.T_Other4.Location = New System.Drawing.Point(2080, 815)
        Me.T_Other4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Other4.Name = "T_Other4"
        Me.T_Other4.Size = New System.Drawing.Size(205, 26)
        Me.T_Other4.TabIndex = 18901
        '
        'L_Other4
        '
        Me.L_Other4.AutoSize = True
        Me.L_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other4.Location = New System.Drawing.Point(2080, 793)
        Me.L_Other4.Name = "L_Other4"
        Me.L_Other4.Size = New System.Drawing.Size(60, 20)
        Me.L_Other4.TabIndex = 18902
        Me.L_Other4.Text = "Other4"
        '
        'T_Other3
        '
        Me.T_Other3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other3.ForeColor = System.Drawing.Color.Black
        Me.T_Other3.Location = New System.Drawing.Point(1863, 815)
        Me.T_Other3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Other3.Name = "T_Other3"
        Me.T_Other3.Size = New System.Drawing.Size(201, 26)
        Me.T_Other3.TabIndex = 18899
        '
        'L_Other3
        '
        Me.L_Other3.AutoSize = True
        Me.L_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other3.Location = New System.Drawing.Point(1863, 793)
        Me.L_Other3.Name = "L_Other3"
        Me.L_Other3.Size = New System.Drawing.Size(60, 20)
        Me.L_Other3.TabIndex = 18900
        Me.L_Other3.Text = "Other3"
        '
        'Frm_Reports_Sales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1784, 750)
        Me.Controls.Add(Me.T_Other4)
        Me.Controls.Add(Me.L_Other4)
        Me.Controls.Add(Me.T_Other3)
        Me.Controls.Add(Me.L_Other3)
        Me.Controls.Add(Me.CB_Other2)
        Me.Controls.Add(Me.L_Other2)
        Me.Controls.Add(Me.CB_Other1)
        Me.Controls.Add(Me.L_Other1)
        Me.Controls.Add(Me.B_Load_To_Export_Odoo)
        Me.Controls.Add(Me.B_Export_Odoo)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.T_Total_Fixing_Difference)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.CB_Origin)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.CB_PRICE_RANGE)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CB_Item_Type)
        Me.Controls.Add(Me.B_Stock_Type_Group)
        Me.Controls.Add(Me.B_Export2)
        Me.Controls.Add(Me.CB_Exclude_Filetered_Categories)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.B_LOAD_RETURNS)
        Me.Controls.Add(Me.T_Employee)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_Total_Carat)
        Me.Controls.Add(Me.CB_Exclude_Customers)
        Me.Controls.Add(Me.B_Secondary)
        Me.Controls.Add(Me.CB_Location)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.B_Gold_Sales)
        Me.Controls.Add(Me.T_REMARKS)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.T_External_Ref_Number)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.T_SALES_SOURCE)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_TOTAL_SILVER)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_TOTAL_PLATINUM)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.B_Sales_Gems_Details_From_Production)
        Me.Controls.Add(Me.B_Sales_Gems_Details_Part123)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.CB_With_Images)
        Me.Controls.Add(Me.CB_COST_PRICE)
        Me.Controls.Add(Me.CB_Exclude_Open_Orders)
        Me.Controls.Add(Me.CB_Revenues)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.T_Model)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.B_Sales_Employee)
        Me.Controls.Add(Me.T_Invoice_Number)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.B_Load_Export)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.T_Barcode_Filter)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.B_Export)
        Me.Controls.Add(Me.B_Sales)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_TOTAL_SALES_AFTER_RETURNS)
        Me.Controls.Add(Me.T_Description_Filter)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total_Sales)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DTP_TO)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Reports_Sales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Sales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Sales_Category, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
