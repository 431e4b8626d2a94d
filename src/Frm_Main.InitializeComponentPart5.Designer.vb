Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.B_WHOLESALES_RV.UseVisualStyleBackColor = False
        '
        'B_Expense_Payment_Voucher
        '
        Me.B_Expense_Payment_Voucher.BackColor = System.Drawing.Color.Gray
        Me.B_Expense_Payment_Voucher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Expense_Payment_Voucher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Expense_Payment_Voucher.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Expense_Payment_Voucher.FlatAppearance.BorderSize = 0
        Me.B_Expense_Payment_Voucher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Expense_Payment_Voucher.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Expense_Payment_Voucher.ForeColor = System.Drawing.Color.White
        Me.B_Expense_Payment_Voucher.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_Expense_Payment_Voucher.Location = New System.Drawing.Point(0, 143)
        Me.B_Expense_Payment_Voucher.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Expense_Payment_Voucher.Name = "B_Expense_Payment_Voucher"
        Me.B_Expense_Payment_Voucher.Size = New System.Drawing.Size(373, 32)
        Me.B_Expense_Payment_Voucher.TabIndex = 2028
        Me.B_Expense_Payment_Voucher.Text = "EXPENSE PAYMENT VOUCHER"
        Me.B_Expense_Payment_Voucher.UseVisualStyleBackColor = False
        '
        'B_Supplier_Payment_Voucher
        '
        Me.B_Supplier_Payment_Voucher.BackColor = System.Drawing.Color.Gray
        Me.B_Supplier_Payment_Voucher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Supplier_Payment_Voucher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Supplier_Payment_Voucher.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Supplier_Payment_Voucher.FlatAppearance.BorderSize = 0
        Me.B_Supplier_Payment_Voucher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Supplier_Payment_Voucher.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Supplier_Payment_Voucher.ForeColor = System.Drawing.Color.White
        Me.B_Supplier_Payment_Voucher.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_Supplier_Payment_Voucher.Location = New System.Drawing.Point(0, 111)
        Me.B_Supplier_Payment_Voucher.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Supplier_Payment_Voucher.Name = "B_Supplier_Payment_Voucher"
        Me.B_Supplier_Payment_Voucher.Size = New System.Drawing.Size(373, 32)
        Me.B_Supplier_Payment_Voucher.TabIndex = 2027
        Me.B_Supplier_Payment_Voucher.Text = "SUPPLIER PAYMENT VOUCHER"
        Me.B_Supplier_Payment_Voucher.UseVisualStyleBackColor = False
        '
        'B_Client_Payment_Voucher
        '
        Me.B_Client_Payment_Voucher.BackColor = System.Drawing.Color.Gray
        Me.B_Client_Payment_Voucher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Client_Payment_Voucher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Client_Payment_Voucher.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Client_Payment_Voucher.FlatAppearance.BorderSize = 0
        Me.B_Client_Payment_Voucher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Client_Payment_Voucher.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Client_Payment_Voucher.ForeColor = System.Drawing.Color.White
        Me.B_Client_Payment_Voucher.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_Client_Payment_Voucher.Location = New System.Drawing.Point(0, 80)
        Me.B_Client_Payment_Voucher.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Client_Payment_Voucher.Name = "B_Client_Payment_Voucher"
        Me.B_Client_Payment_Voucher.Size = New System.Drawing.Size(373, 32)
        Me.B_Client_Payment_Voucher.TabIndex = 2026
        Me.B_Client_Payment_Voucher.Text = "CLIENT PAYMENT VOUCHER"
        Me.B_Client_Payment_Voucher.UseVisualStyleBackColor = False
        '
        'B_Client_Receipt_Voucher
        '
        Me.B_Client_Receipt_Voucher.BackColor = System.Drawing.Color.Gray
        Me.B_Client_Receipt_Voucher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Client_Receipt_Voucher.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Client_Receipt_Voucher.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Client_Receipt_Voucher.FlatAppearance.BorderSize = 0
        Me.B_Client_Receipt_Voucher.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Client_Receipt_Voucher.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Client_Receipt_Voucher.ForeColor = System.Drawing.Color.White
        Me.B_Client_Receipt_Voucher.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_Client_Receipt_Voucher.Location = New System.Drawing.Point(0, 48)
        Me.B_Client_Receipt_Voucher.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Client_Receipt_Voucher.Name = "B_Client_Receipt_Voucher"
        Me.B_Client_Receipt_Voucher.Size = New System.Drawing.Size(373, 32)
        Me.B_Client_Receipt_Voucher.TabIndex = 2025
        Me.B_Client_Receipt_Voucher.Text = "CLIENT RECEIPT VOUCHER"
        Me.B_Client_Receipt_Voucher.UseVisualStyleBackColor = False
        '
        'B_Cash_Management
        '
        Me.B_Cash_Management.BackColor = System.Drawing.Color.Gray
        Me.B_Cash_Management.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cash_Management.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Cash_Management.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Cash_Management.FlatAppearance.BorderSize = 0
        Me.B_Cash_Management.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cash_Management.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cash_Management.ForeColor = System.Drawing.Color.White
        Me.B_Cash_Management.Location = New System.Drawing.Point(0, 0)
        Me.B_Cash_Management.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Cash_Management.Name = "B_Cash_Management"
        Me.B_Cash_Management.Size = New System.Drawing.Size(373, 48)
        Me.B_Cash_Management.TabIndex = 2012
        Me.B_Cash_Management.Text = "Cash Management"
        Me.B_Cash_Management.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_Cash_Management.UseVisualStyleBackColor = False
        '
        'P1
        '
        Me.P1.Controls.Add(Me.B_Consignment_Actions)
        Me.P1.Controls.Add(Me.B_Sales_Open_Orders)
        Me.P1.Controls.Add(Me.B_Consignment_Open)
        Me.P1.Controls.Add(Me.B_Sales_New)
        Me.P1.Controls.Add(Me.B_Consignment_New)
        Me.P1.Controls.Add(Me.B_Sales_Orders)
        Me.P1.Controls.Add(Me.B_SALES_SIMULATION)
        Me.P1.Controls.Add(Me.B_Sales_Return)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(419, 168)
        Me.P1.TabIndex = 2027
        '
        'B_Consignment_Actions
        '
        Me.B_Consignment_Actions.BackColor = System.Drawing.Color.Gray
        Me.B_Consignment_Actions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Consignment_Actions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Consignment_Actions.FlatAppearance.BorderSize = 0
        Me.B_Consignment_Actions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Consignment_Actions.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Consignment_Actions.ForeColor = System.Drawing.Color.White
        Me.B_Consignment_Actions.Location = New System.Drawing.Point(0, 228)
        Me.B_Consignment_Actions.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Consignment_Actions.Name = "B_Consignment_Actions"
        Me.B_Consignment_Actions.Size = New System.Drawing.Size(373, 32)
        Me.B_Consignment_Actions.TabIndex = 18825
        Me.B_Consignment_Actions.Text = "Consignment Actions"
        Me.B_Consignment_Actions.UseVisualStyleBackColor = False
        '
        'B_Sales_Open_Orders
        '
        Me.B_Sales_Open_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Open_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Open_Orders.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales_Open_Orders.FlatAppearance.BorderSize = 0
        Me.B_Sales_Open_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Open_Orders.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sales_Open_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Open_Orders.Location = New System.Drawing.Point(0, 77)
        Me.B_Sales_Open_Orders.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Sales_Open_Orders.Name = "B_Sales_Open_Orders"
        Me.B_Sales_Open_Orders.Size = New System.Drawing.Size(373, 32)
        Me.B_Sales_Open_Orders.TabIndex = 18820
        Me.B_Sales_Open_Orders.Text = "Sales Open Order"
        Me.B_Sales_Open_Orders.UseVisualStyleBackColor = False
        '
        'B_Consignment_Open
        '
        Me.B_Consignment_Open.BackColor = System.Drawing.Color.Gray
        Me.B_Consignment_Open.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Consignment_Open.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Consignment_Open.FlatAppearance.BorderSize = 0
        Me.B_Consignment_Open.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Consignment_Open.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Consignment_Open.ForeColor = System.Drawing.Color.White
        Me.B_Consignment_Open.Location = New System.Drawing.Point(0, 198)
        Me.B_Consignment_Open.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Consignment_Open.Name = "B_Consignment_Open"
        Me.B_Consignment_Open.Size = New System.Drawing.Size(373, 32)
        Me.B_Consignment_Open.TabIndex = 18824
        Me.B_Consignment_Open.Text = "Consignment Open"
        Me.B_Consignment_Open.UseVisualStyleBackColor = False
        '
        'B_Sales_New
        '
        Me.B_Sales_New.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_New.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales_New.FlatAppearance.BorderSize = 0
        Me.B_Sales_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_New.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sales_New.ForeColor = System.Drawing.Color.White
        Me.B_Sales_New.Location = New System.Drawing.Point(0, 46)
        Me.B_Sales_New.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Sales_New.Name = "B_Sales_New"
        Me.B_Sales_New.Size = New System.Drawing.Size(373, 32)
        Me.B_Sales_New.TabIndex = 18819
        Me.B_Sales_New.Text = "Sales New"
        Me.B_Sales_New.UseVisualStyleBackColor = False
        '
        'B_Consignment_New
        '
        Me.B_Consignment_New.BackColor = System.Drawing.Color.Gray
        Me.B_Consignment_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Consignment_New.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Consignment_New.FlatAppearance.BorderSize = 0
        Me.B_Consignment_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Consignment_New.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Consignment_New.ForeColor = System.Drawing.Color.White
        Me.B_Consignment_New.Location = New System.Drawing.Point(0, 168)
        Me.B_Consignment_New.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Consignment_New.Name = "B_Consignment_New"
        Me.B_Consignment_New.Size = New System.Drawing.Size(373, 32)
        Me.B_Consignment_New.TabIndex = 18823
        Me.B_Consignment_New.Text = "Consignment New"
        Me.B_Consignment_New.UseVisualStyleBackColor = False
        '
        'B_Sales_Orders
        '
        Me.B_Sales_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Orders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Sales_Orders.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Sales_Orders.FlatAppearance.BorderSize = 0
        Me.B_Sales_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Orders.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sales_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Orders.Location = New System.Drawing.Point(0, 0)
        Me.B_Sales_Orders.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Sales_Orders.Name = "B_Sales_Orders"
        Me.B_Sales_Orders.Size = New System.Drawing.Size(373, 48)
        Me.B_Sales_Orders.TabIndex = 2012
        Me.B_Sales_Orders.Text = "Sales Order"
        Me.B_Sales_Orders.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_Sales_Orders.UseVisualStyleBackColor = False
        '
        'B_SALES_SIMULATION
        '
        Me.B_SALES_SIMULATION.BackColor = System.Drawing.Color.Gray
        Me.B_SALES_SIMULATION.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SALES_SIMULATION.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_SALES_SIMULATION.FlatAppearance.BorderSize = 0
        Me.B_SALES_SIMULATION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SALES_SIMULATION.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SALES_SIMULATION.ForeColor = System.Drawing.Color.White
        Me.B_SALES_SIMULATION.Location = New System.Drawing.Point(0, 137)
        Me.B_SALES_SIMULATION.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_SALES_SIMULATION.Name = "B_SALES_SIMULATION"
        Me.B_SALES_SIMULATION.Size = New System.Drawing.Size(373, 32)
        Me.B_SALES_SIMULATION.TabIndex = 18822
        Me.B_SALES_SIMULATION.Text = "Sales Simulation"
        Me.B_SALES_SIMULATION.UseVisualStyleBackColor = False
        '
        'B_Sales_Return
        '
        Me.B_Sales_Return.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Return.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Return.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales_Return.FlatAppearance.BorderSize = 0
        Me.B_Sales_Return.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Return.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sales_Return.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Return.Location = New System.Drawing.Point(0, 108)
        Me.B_Sales_Return.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Sales_Return.Name = "B_Sales_Return"
        Me.B_Sales_Return.Size = New System.Drawing.Size(373, 32)
        Me.B_Sales_Return.TabIndex = 18821
        Me.B_Sales_Return.Text = "Sales Return"
        Me.B_Sales_Return.UseVisualStyleBackColor = False
        '
        'ImageTimer
        '
        Me.ImageTimer.Interval = 6000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.T_Ad)
        Me.Panel1.Controls.Add(Me.PB_Ads)
        Me.Panel1.Location = New System.Drawing.Point(417, 41)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 157)
        Me.Panel1.TabIndex = 18662
        '
        'T_Ad
        '
        Me.T_Ad.BackColor = System.Drawing.Color.White
        Me.T_Ad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Ad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ad.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Ad.Location = New System.Drawing.Point(13, 133)
        Me.T_Ad.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Ad.Multiline = True
        Me.T_Ad.Name = "T_Ad"
        Me.T_Ad.Size = New System.Drawing.Size(302, 18)
        Me.T_Ad.TabIndex = 18661
        Me.T_Ad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB_Ads
        '
        Me.PB_Ads.BackColor = System.Drawing.Color.White
        Me.PB_Ads.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PB_Ads.Location = New System.Drawing.Point(91, 3)
        Me.PB_Ads.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Ads.Name = "PB_Ads"
        Me.PB_Ads.Size = New System.Drawing.Size(149, 128)
        Me.PB_Ads.TabIndex = 18660
        Me.PB_Ads.TabStop = False
        '
        'DG_Temp
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Temp.DefaultCellStyle = DataGridViewCellStyle13
        Me.DG_Temp.Location = New System.Drawing.Point(1222, 270)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Temp.Name = "DG_Temp"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(58, 41)
        Me.DG_Temp.TabIndex = 18663
        Me.DG_Temp.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(9, 38)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 48)
        Me.PictureBox2.TabIndex = 18664
        Me.PictureBox2.TabStop = False
        '
        'P_Main_Image
        '
        Me.P_Main_Image.BackColor = System.Drawing.Color.White
        Me.P_Main_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Main_Image.Location = New System.Drawing.Point(1028, 340)
        Me.P_Main_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P_Main_Image.Name = "P_Main_Image"
        Me.P_Main_Image.Size = New System.Drawing.Size(286, 128)
        Me.P_Main_Image.TabIndex = 18662
        Me.P_Main_Image.TabStop = False
        '
        'PB_Kitco
        '
        Me.PB_Kitco.BackColor = System.Drawing.Color.Transparent
        Me.PB_Kitco.Location = New System.Drawing.Point(338, 326)
        Me.PB_Kitco.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Kitco.Name = "PB_Kitco"
        Me.PB_Kitco.Size = New System.Drawing.Size(410, 60)
        Me.PB_Kitco.TabIndex = 1956
        Me.PB_Kitco.TabStop = False
        '
        'B_LAYAWAY_MANAGEMENT
        '
        Me.B_LAYAWAY_MANAGEMENT.BackColor = System.Drawing.Color.Gray
        Me.B_LAYAWAY_MANAGEMENT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_LAYAWAY_MANAGEMENT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_LAYAWAY_MANAGEMENT.FlatAppearance.BorderSize = 0
        Me.B_LAYAWAY_MANAGEMENT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_LAYAWAY_MANAGEMENT.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_LAYAWAY_MANAGEMENT.ForeColor = System.Drawing.Color.White
        Me.B_LAYAWAY_MANAGEMENT.Location = New System.Drawing.Point(252, 39)
        Me.B_LAYAWAY_MANAGEMENT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_LAYAWAY_MANAGEMENT.Name = "B_LAYAWAY_MANAGEMENT"
        Me.B_LAYAWAY_MANAGEMENT.Size = New System.Drawing.Size(117, 48)
        Me.B_LAYAWAY_MANAGEMENT.TabIndex = 18659
        Me.B_LAYAWAY_MANAGEMENT.Text = "LAYAWAY MANAGEMENT"
        Me.B_LAYAWAY_MANAGEMENT.UseVisualStyleBackColor = False
        Me.B_LAYAWAY_MANAGEMENT.Visible = False
        '
        'BP_360
        '
        Me.BP_360.BackColor = System.Drawing.Color.Transparent
        Me.BP_360.BackgroundImage = CType(resources.GetObject("BP_360.BackgroundImage"), System.Drawing.Image)
        Me.BP_360.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_360.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_360.FlatAppearance.BorderSize = 0
        Me.BP_360.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_360.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_360.ForeColor = System.Drawing.Color.White
        Me.BP_360.Location = New System.Drawing.Point(193, 42)
        Me.BP_360.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_360.Name = "BP_360"
        Me.BP_360.Size = New System.Drawing.Size(43, 44)
        Me.BP_360.TabIndex = 18657
        Me.BP_360.UseVisualStyleBackColor = False
        '
        'B_WholeSale
        '
        Me.B_WholeSale.BackColor = System.Drawing.Color.Gray
        Me.B_WholeSale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_WholeSale.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_WholeSale.FlatAppearance.BorderSize = 0
        Me.B_WholeSale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_WholeSale.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_WholeSale.ForeColor = System.Drawing.Color.White
        Me.B_WholeSale.Location = New System.Drawing.Point(252, 92)
        Me.B_WholeSale.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_WholeSale.Name = "B_WholeSale"
        Me.B_WholeSale.Size = New System.Drawing.Size(117, 45)
        Me.B_WholeSale.TabIndex = 2040
        Me.B_WholeSale.Text = "WHOLESALE"
        Me.B_WholeSale.UseVisualStyleBackColor = False
        Me.B_WholeSale.Visible = False
        '
        'BP_Dashboard
        '
        Me.BP_Dashboard.BackColor = System.Drawing.Color.Transparent
        Me.BP_Dashboard.BackgroundImage = CType(resources.GetObject("BP_Dashboard.BackgroundImage"), System.Drawing.Image)
        Me.BP_Dashboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Dashboard.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Dashboard.FlatAppearance.BorderSize = 0
        Me.BP_Dashboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Dashboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Dashboard.ForeColor = System.Drawing.Color.White
        Me.BP_Dashboard.Location = New System.Drawing.Point(69, 37)
        Me.BP_Dashboard.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Dashboard.Name = "BP_Dashboard"
        Me.BP_Dashboard.Size = New System.Drawing.Size(43, 49)
        Me.BP_Dashboard.TabIndex = 2039
        Me.BP_Dashboard.UseVisualStyleBackColor = False
        '
        'B_Daily_Transactions
        '
        Me.B_Daily_Transactions.BackColor = System.Drawing.Color.Gray
        Me.B_Daily_Transactions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Daily_Transactions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Daily_Transactions.FlatAppearance.BorderSize = 0
        Me.B_Daily_Transactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Daily_Transactions.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Daily_Transactions.ForeColor = System.Drawing.Color.White
        Me.B_Daily_Transactions.Location = New System.Drawing.Point(1048, 204)
        Me.B_Daily_Transactions.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Daily_Transactions.Name = "B_Daily_Transactions"
        Me.B_Daily_Transactions.Size = New System.Drawing.Size(230, 47)
        Me.B_Daily_Transactions.TabIndex = 2038
        Me.B_Daily_Transactions.Text = "DAILY TRANSACTIONS"
        Me.B_Daily_Transactions.UseVisualStyleBackColor = False
        Me.B_Daily_Transactions.Visible = False
        '
        'BP_Finger_Print
        '
        Me.BP_Finger_Print.BackColor = System.Drawing.Color.Transparent
        Me.BP_Finger_Print.BackgroundImage = CType(resources.GetObject("BP_Finger_Print.BackgroundImage"), System.Drawing.Image)
        Me.BP_Finger_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BP_Finger_Print.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.BP_Finger_Print.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Finger_Print.FlatAppearance.BorderSize = 0
        Me.BP_Finger_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Finger_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.2!)
        Me.BP_Finger_Print.ForeColor = System.Drawing.Color.White
        Me.BP_Finger_Print.Location = New System.Drawing.Point(130, 42)
        Me.BP_Finger_Print.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Finger_Print.Name = "BP_Finger_Print"
        Me.BP_Finger_Print.Size = New System.Drawing.Size(44, 44)
        Me.BP_Finger_Print.TabIndex = 2025
        Me.BP_Finger_Print.UseVisualStyleBackColor = False
        '
        'PB_Kitco_Gold
        '
        Me.PB_Kitco_Gold.BackColor = System.Drawing.Color.Transparent
        Me.PB_Kitco_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Kitco_Gold.Location = New System.Drawing.Point(489, 204)
        Me.PB_Kitco_Gold.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Kitco_Gold.Name = "PB_Kitco_Gold"
        Me.PB_Kitco_Gold.Size = New System.Drawing.Size(199, 160)
        Me.PB_Kitco_Gold.TabIndex = 1958
        Me.PB_Kitco_Gold.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(8, 103)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(131, 33)
        Me.PictureBox1.TabIndex = 18665
        Me.PictureBox1.TabStop = False
        '
        'L_360
        '
        Me.L_360.BackColor = System.Drawing.Color.Transparent
        Me.L_360.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_360.ForeColor = System.Drawing.Color.Black
        Me.L_360.Location = New System.Drawing.Point(174, 62)
        Me.L_360.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_360.Name = "L_360"
        Me.L_360.Size = New System.Drawing.Size(79, 28)
        Me.L_360.TabIndex = 18655
        Me.L_360.Text = "Client Dashboard"
        Me.L_360.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_360.Visible = False
        '
        'L_Face_Attendance
        '
        Me.L_Face_Attendance.BackColor = System.Drawing.Color.Transparent
        Me.L_Face_Attendance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Face_Attendance.ForeColor = System.Drawing.Color.Black
        Me.L_Face_Attendance.Location = New System.Drawing.Point(124, 62)
        Me.L_Face_Attendance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Face_Attendance.Name = "L_Face_Attendance"
        Me.L_Face_Attendance.Size = New System.Drawing.Size(79, 28)
        Me.L_Face_Attendance.TabIndex = 18666
        Me.L_Face_Attendance.Text = "Face Attendance"
        Me.L_Face_Attendance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_Face_Attendance.Visible = False
        '
        'L_My_Dashboard
        '
        Me.L_My_Dashboard.BackColor = System.Drawing.Color.Transparent
        Me.L_My_Dashboard.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_My_Dashboard.ForeColor = System.Drawing.Color.Black
        Me.L_My_Dashboard.Location = New System.Drawing.Point(67, 62)
        Me.L_My_Dashboard.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_My_Dashboard.Name = "L_My_Dashboard"
        Me.L_My_Dashboard.Size = New System.Drawing.Size(79, 28)
        Me.L_My_Dashboard.TabIndex = 18667
        Me.L_My_Dashboard.Text = "My Dashboard"
        Me.L_My_Dashboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_My_Dashboard.Visible = False
        '
        'L_PostIt
        '
        Me.L_PostIt.BackColor = System.Drawing.Color.Transparent
        Me.L_PostIt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_PostIt.ForeColor = System.Drawing.Color.Black
        Me.L_PostIt.Location = New System.Drawing.Point(7, 63)
        Me.L_PostIt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_PostIt.Name = "L_PostIt"
        Me.L_PostIt.Size = New System.Drawing.Size(79, 28)
        Me.L_PostIt.TabIndex = 18668
        Me.L_PostIt.Text = "Post It!"
        Me.L_PostIt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_PostIt.Visible = False
        '
        'CB_Template
        '
        Me.CB_Template.BackColor = System.Drawing.Color.White
        Me.CB_Template.ForeColor = System.Drawing.Color.Black
        Me.CB_Template.FormattingEnabled = True
        Me.CB_Template.Location = New System.Drawing.Point(145, 119)
        Me.CB_Template.Name = "CB_Template"
        Me.CB_Template.Size = New System.Drawing.Size(100, 21)
        Me.CB_Template.TabIndex = 18818
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(32, 19)
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1045, 626)
        Me.Controls.Add(Me.CB_Template)
        Me.Controls.Add(Me.L_PostIt)
        Me.Controls.Add(Me.L_My_Dashboard)
        Me.Controls.Add(Me.L_Face_Attendance)
        Me.Controls.Add(Me.L_360)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.P_Main_Image)
        Me.Controls.Add(Me.B_LAYAWAY_MANAGEMENT)
        Me.Controls.Add(Me.P_Order)
        Me.Controls.Add(Me.BP_360)
        Me.Controls.Add(Me.B_WholeSale)
        Me.Controls.Add(Me.BP_Dashboard)
        Me.Controls.Add(Me.B_Daily_Transactions)
        Me.Controls.Add(Me.BP_Finger_Print)
        Me.Controls.Add(Me.L_Soft_Name)
        Me.Controls.Add(Me.T_Clock_Temp)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.P_Main)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PB_Kitco)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PB_Kitco_Gold)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TheJewelSoftware by Brightline Labs"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.P_Order.ResumeLayout(False)
        Me.P_Order.PerformLayout()
        Me.P_O_Delivery.ResumeLayout(False)
        Me.P_O_Delivery.PerformLayout()
        CType(Me.PB_Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Main.ResumeLayout(False)
        Me.P5.ResumeLayout(False)
        Me.P_Cost_Price.ResumeLayout(False)
        Me.P_Cost_Price.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Check_Status.ResumeLayout(False)
        Me.P_Check_Status.PerformLayout()
        Me.P4.ResumeLayout(False)
        Me.P3.ResumeLayout(False)
        Me.P2.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB_Ads, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P_Main_Image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Kitco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Kitco_Gold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
