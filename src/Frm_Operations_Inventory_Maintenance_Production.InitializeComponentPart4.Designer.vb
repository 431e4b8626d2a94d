Partial Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Maintenance_Production))
        '
        'L_MarginProfit
        '
        Me.L_MarginProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_MarginProfit.ForeColor = System.Drawing.Color.Black
        Me.L_MarginProfit.Location = New System.Drawing.Point(676, 240)
        Me.L_MarginProfit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_MarginProfit.Name = "L_MarginProfit"
        Me.L_MarginProfit.Size = New System.Drawing.Size(128, 17)
        Me.L_MarginProfit.TabIndex = 18666
        Me.L_MarginProfit.Text = "MARGIN PROFIT%"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(893, 186)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(88, 17)
        Me.Label50.TabIndex = 18665
        Me.Label50.Text = "FINAL COST"
        '
        'T_P_Selling_Price
        '
        Me.T_P_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Selling_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Selling_Price.Location = New System.Drawing.Point(830, 258)
        Me.T_P_Selling_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_P_Selling_Price.Name = "T_P_Selling_Price"
        Me.T_P_Selling_Price.Size = New System.Drawing.Size(188, 22)
        Me.T_P_Selling_Price.TabIndex = 18660
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(676, 96)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(114, 17)
        Me.Label72.TabIndex = 18663
        Me.Label72.Text = "OVERALL COST"
        '
        'BP_Print_Barcode
        '
        Me.BP_Print_Barcode.BackgroundImage = CType(resources.GetObject("BP_Print_Barcode.BackgroundImage"), System.Drawing.Image)
        Me.BP_Print_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Print_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Print_Barcode.FlatAppearance.BorderSize = 0
        Me.BP_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Print_Barcode.ForeColor = System.Drawing.Color.Black
        Me.BP_Print_Barcode.Location = New System.Drawing.Point(1234, 3)
        Me.BP_Print_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Print_Barcode.Name = "BP_Print_Barcode"
        Me.BP_Print_Barcode.Size = New System.Drawing.Size(48, 41)
        Me.BP_Print_Barcode.TabIndex = 1959
        Me.BP_Print_Barcode.UseVisualStyleBackColor = True
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(452, 22)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(52, 22)
        Me.T_QTY.TabIndex = 1958
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(450, 3)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 17)
        Me.Label11.TabIndex = 1957
        Me.Label11.Text = "QTY"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1172, 271)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(40, 41)
        Me.DG_Temp.TabIndex = 1925
        Me.DG_Temp.Visible = False
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Enabled = False
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(9, 22)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.ReadOnly = True
        Me.T_Barcode.Size = New System.Drawing.Size(106, 22)
        Me.T_Barcode.TabIndex = 1852
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(10, 3)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 17)
        Me.Label2.TabIndex = 1854
        Me.Label2.Text = "BARCODE"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(122, 22)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(322, 22)
        Me.T_Description.TabIndex = 1851
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(118, 3)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 1853
        Me.Label13.Text = "DESCRIPTION"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(436, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 17)
        Me.Label5.TabIndex = 18667
        Me.Label5.Text = "DESCRIPTION"
        '
        'T_Total_Weight
        '
        Me.T_Total_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Weight.Location = New System.Drawing.Point(16, 791)
        Me.T_Total_Weight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total_Weight.Name = "T_Total_Weight"
        Me.T_Total_Weight.Size = New System.Drawing.Size(162, 22)
        Me.T_Total_Weight.TabIndex = 18667
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(13, 767)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 17)
        Me.Label6.TabIndex = 18668
        Me.Label6.Text = "TOTAL 18K WEIGHT"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(12, 99)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 17)
        Me.Label24.TabIndex = 18670
        Me.Label24.Text = "WEIGHT"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(9, 119)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(116, 22)
        Me.T_Weight.TabIndex = 18669
        '
        'L_Supplier
        '
        Me.L_Supplier.AutoSize = True
        Me.L_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Supplier.ForeColor = System.Drawing.Color.Black
        Me.L_Supplier.Location = New System.Drawing.Point(206, 790)
        Me.L_Supplier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Supplier.Name = "L_Supplier"
        Me.L_Supplier.Size = New System.Drawing.Size(60, 17)
        Me.L_Supplier.TabIndex = 18689
        Me.L_Supplier.Text = "Supplier"
        '
        'L_Active_Date
        '
        Me.L_Active_Date.AutoSize = True
        Me.L_Active_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Active_Date.ForeColor = System.Drawing.Color.Black
        Me.L_Active_Date.Location = New System.Drawing.Point(574, 790)
        Me.L_Active_Date.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Active_Date.Name = "L_Active_Date"
        Me.L_Active_Date.Size = New System.Drawing.Size(80, 17)
        Me.L_Active_Date.TabIndex = 18690
        Me.L_Active_Date.Text = "Active Date"
        '
        'P_Scroll
        '
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Up)
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Down)
        Me.P_Scroll.Location = New System.Drawing.Point(1354, 108)
        Me.P_Scroll.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Scroll.Name = "P_Scroll"
        Me.P_Scroll.Size = New System.Drawing.Size(73, 154)
        Me.P_Scroll.TabIndex = 18694
        Me.P_Scroll.Visible = False
        '
        'BP_Scroll_Up
        '
        Me.BP_Scroll_Up.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Up.BackgroundImage = CType(resources.GetObject("BP_Scroll_Up.BackgroundImage"), System.Drawing.Image)
        Me.BP_Scroll_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Up.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Up.ForeColor = System.Drawing.Color.Black
        Me.BP_Scroll_Up.Location = New System.Drawing.Point(6, 9)
        Me.BP_Scroll_Up.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Scroll_Up.Name = "BP_Scroll_Up"
        Me.BP_Scroll_Up.Size = New System.Drawing.Size(60, 58)
        Me.BP_Scroll_Up.TabIndex = 18692
        Me.BP_Scroll_Up.UseVisualStyleBackColor = False
        '
        'BP_Scroll_Down
        '
        Me.BP_Scroll_Down.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Down.BackgroundImage = CType(resources.GetObject("BP_Scroll_Down.BackgroundImage"), System.Drawing.Image)
        Me.BP_Scroll_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Down.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Down.ForeColor = System.Drawing.Color.Black
        Me.BP_Scroll_Down.Location = New System.Drawing.Point(6, 89)
        Me.BP_Scroll_Down.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Scroll_Down.Name = "BP_Scroll_Down"
        Me.BP_Scroll_Down.Size = New System.Drawing.Size(60, 58)
        Me.BP_Scroll_Down.TabIndex = 18693
        Me.BP_Scroll_Down.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(620, 97)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(227, 45)
        Me.GroupBox2.TabIndex = 18695
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Quantity"
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(128, 11)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(42, 21)
        Me.RB_QTY_Less_1.TabIndex = 301
        Me.RB_QTY_Less_1.Text = "<="
        Me.RB_QTY_Less_1.UseVisualStyleBackColor = True
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(70, 13)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(51, 21)
        Me.RB_Qty_All.TabIndex = 267
        Me.RB_Qty_All.TabStop = True
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.AutoSize = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(21, 14)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(46, 21)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'T_NUM
        '
        Me.T_NUM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NUM.ForeColor = System.Drawing.Color.Black
        Me.T_NUM.Location = New System.Drawing.Point(178, 11)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(39, 22)
        Me.T_NUM.TabIndex = 300
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(296, 87)
        Me.GroupBox1.TabIndex = 18696
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM CREATION DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(122, 24)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 17)
        Me.Label36.TabIndex = 251
        Me.Label36.Text = "FROM"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.AutoSize = True
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(4, 31)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(102, 21)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(179, 21)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(108, 22)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(134, 56)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(28, 17)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(179, 50)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(108, 22)
        Me.DTP_TO.TabIndex = 252
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(130, 98)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(75, 17)
        Me.Label41.TabIndex = 18698
        Me.Label41.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(134, 117)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(168, 24)
        Me.CB_Supplier.TabIndex = 18697
        '
        'L_Warehouse_Search
        '
        Me.L_Warehouse_Search.AutoSize = True
        Me.L_Warehouse_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse_Search.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse_Search.Location = New System.Drawing.Point(625, 1)
        Me.L_Warehouse_Search.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse_Search.Name = "L_Warehouse_Search"
        Me.L_Warehouse_Search.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse_Search.TabIndex = 18699
        Me.L_Warehouse_Search.Text = "WAREHOUSE"
        '
        'CB_Warehouse_Search
        '
        Me.CB_Warehouse_Search.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Search.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Search.FormattingEnabled = True
        Me.CB_Warehouse_Search.Location = New System.Drawing.Point(626, 20)
        Me.CB_Warehouse_Search.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Warehouse_Search.Name = "CB_Warehouse_Search"
        Me.CB_Warehouse_Search.Size = New System.Drawing.Size(171, 24)
        Me.CB_Warehouse_Search.TabIndex = 18700
        '
        'CB_S_Collection
        '
        Me.CB_S_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Collection.FormattingEnabled = True
        Me.CB_S_Collection.Location = New System.Drawing.Point(441, 119)
        Me.CB_S_Collection.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_S_Collection.Name = "CB_S_Collection"
        Me.CB_S_Collection.Size = New System.Drawing.Size(174, 24)
        Me.CB_S_Collection.TabIndex = 18762
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(440, 102)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(95, 17)
        Me.Label44.TabIndex = 18761
        Me.Label44.Text = "COLLECTION"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(310, 58)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(120, 17)
        Me.Label53.TabIndex = 18764
        Me.Label53.Text = "EXTERNAL REF#"
        '
        'T_S_External_Ref_Number
        '
        Me.T_S_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_S_External_Ref_Number.Location = New System.Drawing.Point(313, 75)
        Me.T_S_External_Ref_Number.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_External_Ref_Number.Name = "T_S_External_Ref_Number"
        Me.T_S_External_Ref_Number.Size = New System.Drawing.Size(119, 22)
        Me.T_S_External_Ref_Number.TabIndex = 18763
        '
        'L_EXCHANGE_RATE
        '
        Me.L_EXCHANGE_RATE.AutoSize = True
        Me.L_EXCHANGE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.L_EXCHANGE_RATE.Location = New System.Drawing.Point(1222, 767)
        Me.L_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_EXCHANGE_RATE.Name = "L_EXCHANGE_RATE"
        Me.L_EXCHANGE_RATE.Size = New System.Drawing.Size(107, 15)
        Me.L_EXCHANGE_RATE.TabIndex = 18793
        Me.L_EXCHANGE_RATE.Text = "EXCHANGE RATE"
        Me.L_EXCHANGE_RATE.Visible = False
        '
        'T_EXCHANGE_RATE
        '
        Me.T_EXCHANGE_RATE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EXCHANGE_RATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EXCHANGE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.T_EXCHANGE_RATE.Location = New System.Drawing.Point(1222, 785)
        Me.T_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_EXCHANGE_RATE.Name = "T_EXCHANGE_RATE"
        Me.T_EXCHANGE_RATE.Size = New System.Drawing.Size(150, 22)
        Me.T_EXCHANGE_RATE.TabIndex = 18792
        Me.T_EXCHANGE_RATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_EXCHANGE_RATE.Visible = False
        '
        'T_Gold_Ounce
        '
        Me.T_Gold_Ounce.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Ounce.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Gold_Ounce.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Ounce.Location = New System.Drawing.Point(863, 791)
        Me.T_Gold_Ounce.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Gold_Ounce.Name = "T_Gold_Ounce"
        Me.T_Gold_Ounce.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_Ounce.TabIndex = 1942
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(866, 771)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(101, 17)
        Me.Label54.TabIndex = 1942
        Me.Label54.Text = "GOLD OUNCE"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(629, 53)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(75, 17)
        Me.Label55.TabIndex = 18796
        Me.Label55.Text = "REMARKS"
        '
        'T_S_Remarks
        '
        Me.T_S_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_S_Remarks.Location = New System.Drawing.Point(626, 72)
        Me.T_S_Remarks.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_Remarks.Name = "T_S_Remarks"
        Me.T_S_Remarks.Size = New System.Drawing.Size(177, 22)
        Me.T_S_Remarks.TabIndex = 18795
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(316, 99)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(38, 17)
        Me.Label61.TabIndex = 18798
        Me.Label61.Text = "SIZE"
        '
        'T_S_SIZE
        '
        Me.T_S_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_SIZE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_SIZE.ForeColor = System.Drawing.Color.Black
        Me.T_S_SIZE.Location = New System.Drawing.Point(313, 119)
        Me.T_S_SIZE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_SIZE.Name = "T_S_SIZE"
        Me.T_S_SIZE.Size = New System.Drawing.Size(119, 22)
        Me.T_S_SIZE.TabIndex = 18797
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(857, 1)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(158, 17)
        Me.Label65.TabIndex = 18800
        Me.Label65.Text = "WEBSITE PRODUCT ID"
        '
        'T_S_PRODUCT_ID
        '
        Me.T_S_PRODUCT_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_PRODUCT_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_PRODUCT_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_PRODUCT_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_PRODUCT_ID.Location = New System.Drawing.Point(854, 20)
        Me.T_S_PRODUCT_ID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_PRODUCT_ID.Name = "T_S_PRODUCT_ID"
        Me.T_S_PRODUCT_ID.Size = New System.Drawing.Size(177, 22)
        Me.T_S_PRODUCT_ID.TabIndex = 18799
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(857, 54)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(149, 17)
        Me.Label66.TabIndex = 18802
        Me.Label66.Text = "WEBSITE VARIANT ID"
        '
        'T_S_VARIANT_ID
        '
        Me.T_S_VARIANT_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_VARIANT_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_VARIANT_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_VARIANT_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_VARIANT_ID.Location = New System.Drawing.Point(854, 73)
        Me.T_S_VARIANT_ID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_VARIANT_ID.Name = "T_S_VARIANT_ID"
        Me.T_S_VARIANT_ID.Size = New System.Drawing.Size(177, 22)
        Me.T_S_VARIANT_ID.TabIndex = 18801
        '
        'CB_Load_Filetered_Barcodes
        '
        Me.CB_Load_Filetered_Barcodes.AutoSize = True
        Me.CB_Load_Filetered_Barcodes.BackColor = System.Drawing.Color.Gray
        Me.CB_Load_Filetered_Barcodes.ForeColor = System.Drawing.Color.White
        Me.CB_Load_Filetered_Barcodes.Location = New System.Drawing.Point(1769, 11)
        Me.CB_Load_Filetered_Barcodes.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Load_Filetered_Barcodes.Name = "CB_Load_Filetered_Barcodes"
        Me.CB_Load_Filetered_Barcodes.Size = New System.Drawing.Size(167, 17)
        Me.CB_Load_Filetered_Barcodes.TabIndex = 18803
        Me.CB_Load_Filetered_Barcodes.Text = "Load Filtered Barcodes Below"
        Me.CB_Load_Filetered_Barcodes.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.L_Search_By_Stone)
        Me.Panel3.Controls.Add(Me.T_Filter_External)
        Me.Panel3.Controls.Add(Me.Label68)
        Me.Panel3.Controls.Add(Me.DG_Catalog_Barcodes)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Barcode)
        Me.Panel3.Controls.Add(Me.T_Filter_Barcode)
        Me.Panel3.Controls.Add(Me.Label67)
        Me.Panel3.Location = New System.Drawing.Point(1736, 32)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(251, 258)
        Me.Panel3.TabIndex = 18804
        '
        'L_Search_By_Stone
        '
        Me.L_Search_By_Stone.AutoSize = True
        Me.L_Search_By_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.L_Search_By_Stone.ForeColor = System.Drawing.Color.Red
        Me.L_Search_By_Stone.Location = New System.Drawing.Point(80, 59)
        Me.L_Search_By_Stone.Name = "L_Search_By_Stone"
        Me.L_Search_By_Stone.Size = New System.Drawing.Size(108, 13)
        Me.L_Search_By_Stone.TabIndex = 18645
        Me.L_Search_By_Stone.Text = "SEARCH BY STONE"
        '
        'T_Filter_External
        '
        Me.T_Filter_External.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_External.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_External.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.T_Filter_External.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_External.Location = New System.Drawing.Point(76, 30)
        Me.T_Filter_External.Name = "T_Filter_External"
        Me.T_Filter_External.Size = New System.Drawing.Size(119, 20)
        Me.T_Filter_External.TabIndex = 18643
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(1, 35)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(64, 13)
        Me.Label68.TabIndex = 18644
        Me.Label68.Text = "EXTERNAL"
        '
        'DG_Catalog_Barcodes
        '
        Me.DG_Catalog_Barcodes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Catalog_Barcodes.BackgroundColor = System.Drawing.Color.White
        Me.DG_Catalog_Barcodes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Catalog_Barcodes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.Barcode, Me.External})
        Me.DG_Catalog_Barcodes.Location = New System.Drawing.Point(1, 77)
        Me.DG_Catalog_Barcodes.Name = "DG_Catalog_Barcodes"
        Me.DG_Catalog_Barcodes.RowHeadersVisible = False
        Me.DG_Catalog_Barcodes.RowHeadersWidth = 51
        Me.DG_Catalog_Barcodes.RowTemplate.Height = 35
        Me.DG_Catalog_Barcodes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Catalog_Barcodes.Size = New System.Drawing.Size(245, 178)
        Me.DG_Catalog_Barcodes.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 44
        '
        'Barcode
        '
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.MinimumWidth = 6
        Me.Barcode.Name = "Barcode"
        Me.Barcode.Width = 72
        '
        'External
        '
        Me.External.HeaderText = "External"
        Me.External.MinimumWidth = 6
        Me.External.Name = "External"
        Me.External.Width = 70
        '
        'BP_Add_Multiple_Barcode
        '
        Me.BP_Add_Multiple_Barcode.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add_Multiple_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add_Multiple_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add_Multiple_Barcode.FlatAppearance.BorderSize = 0
        Me.BP_Add_Multiple_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add_Multiple_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add_Multiple_Barcode.ForeColor = System.Drawing.Color.Black
        Me.BP_Add_Multiple_Barcode.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add_Multiple_Barcode.Location = New System.Drawing.Point(204, 6)
        Me.BP_Add_Multiple_Barcode.Name = "BP_Add_Multiple_Barcode"
        Me.BP_Add_Multiple_Barcode.Size = New System.Drawing.Size(42, 43)
        Me.BP_Add_Multiple_Barcode.TabIndex = 18639
        Me.BP_Add_Multiple_Barcode.UseVisualStyleBackColor = True
        '
        'T_Filter_Barcode
        '
        Me.T_Filter_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.T_Filter_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Barcode.Location = New System.Drawing.Point(76, 6)
        Me.T_Filter_Barcode.Name = "T_Filter_Barcode"
        Me.T_Filter_Barcode.Size = New System.Drawing.Size(119, 20)
        Me.T_Filter_Barcode.TabIndex = 18640
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(1, 10)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(59, 13)
        Me.Label67.TabIndex = 18641
        Me.Label67.Text = "BARCODE"
        '
        'CB_Secondary_Currency
        '
        Me.CB_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.CB_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Secondary_Currency.Location = New System.Drawing.Point(1222, 809)
        Me.CB_Secondary_Currency.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Secondary_Currency.Name = "CB_Secondary_Currency"
        Me.CB_Secondary_Currency.Size = New System.Drawing.Size(152, 37)
        Me.CB_Secondary_Currency.TabIndex = 18794
        Me.CB_Secondary_Currency.Text = "PRINT LABEL IN SECONDARY CURRENCY"
        Me.CB_Secondary_Currency.UseVisualStyleBackColor = False
        Me.CB_Secondary_Currency.Visible = False
        '
        'B_PRINT_ITEM_DETAILS
        '
        Me.B_PRINT_ITEM_DETAILS.BackColor = System.Drawing.Color.Gray
        Me.B_PRINT_ITEM_DETAILS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_PRINT_ITEM_DETAILS.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_PRINT_ITEM_DETAILS.FlatAppearance.BorderSize = 0
        Me.B_PRINT_ITEM_DETAILS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PRINT_ITEM_DETAILS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_PRINT_ITEM_DETAILS.ForeColor = System.Drawing.Color.White
        Me.B_PRINT_ITEM_DETAILS.Location = New System.Drawing.Point(1056, 770)
        Me.B_PRINT_ITEM_DETAILS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_PRINT_ITEM_DETAILS.Name = "B_PRINT_ITEM_DETAILS"
        Me.B_PRINT_ITEM_DETAILS.Size = New System.Drawing.Size(158, 45)
        Me.B_PRINT_ITEM_DETAILS.TabIndex = 18791
        Me.B_PRINT_ITEM_DETAILS.Text = "PRINT ITEM SHEET"
        Me.B_PRINT_ITEM_DETAILS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_PRINT_ITEM_DETAILS.UseCompatibleTextRendering = True
        Me.B_PRINT_ITEM_DETAILS.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(205, 811)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(245, 29)
        Me.Button2.TabIndex = 18690
        Me.Button2.Text = "CHANGE SUPPLIER"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1220, 13)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(136, 56)
        Me.B_Search.TabIndex = 1994
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(857, 99)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(154, 17)
        Me.Label71.TabIndex = 18806
        Me.Label71.Text = "Parcel / Gems Barcode"
        '
        'T_Parcel
        '
        Me.T_Parcel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Parcel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Parcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Parcel.ForeColor = System.Drawing.Color.Black
        Me.T_Parcel.Location = New System.Drawing.Point(854, 119)
        Me.T_Parcel.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Parcel.Name = "T_Parcel"
        Me.T_Parcel.Size = New System.Drawing.Size(177, 22)
        Me.T_Parcel.TabIndex = 18805
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(1038, 0)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(102, 17)
        Me.Label75.TabIndex = 18807
        Me.Label75.Text = "Inventory Type"
        '
        'CB_Inventory_Type
        '
        Me.CB_Inventory_Type.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Inventory_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Inventory_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Inventory_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Inventory_Type.FormattingEnabled = True
        Me.CB_Inventory_Type.Items.AddRange(New Object() {"Gold PO", "Diamond PO", "Production"})
        Me.CB_Inventory_Type.Location = New System.Drawing.Point(1040, 20)
        Me.CB_Inventory_Type.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Inventory_Type.Name = "CB_Inventory_Type"
        Me.CB_Inventory_Type.Size = New System.Drawing.Size(154, 24)
        Me.CB_Inventory_Type.TabIndex = 18808
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(1050, 98)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(170, 17)
        Me.Label77.TabIndex = 18810
        Me.Label77.Text = "Diamond Weight Between"
        '
        'T_Diamond_Weight_From
        '
        Me.T_Diamond_Weight_From.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Diamond_Weight_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_Weight_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Diamond_Weight_From.ForeColor = System.Drawing.Color.Black
        Me.T_Diamond_Weight_From.Location = New System.Drawing.Point(1235, 91)
        Me.T_Diamond_Weight_From.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Diamond_Weight_From.Name = "T_Diamond_Weight_From"
        Me.T_Diamond_Weight_From.Size = New System.Drawing.Size(48, 22)
        Me.T_Diamond_Weight_From.TabIndex = 18809
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(1050, 120)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(200, 17)
        Me.Label78.TabIndex = 18812
        Me.Label78.Text = "Non Diamond Weight Between"
        '
        'T_Non_Diamond_Weight_From
        '
        Me.T_Non_Diamond_Weight_From.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Non_Diamond_Weight_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Non_Diamond_Weight_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Non_Diamond_Weight_From.ForeColor = System.Drawing.Color.Black
        Me.T_Non_Diamond_Weight_From.Location = New System.Drawing.Point(1235, 119)
        Me.T_Non_Diamond_Weight_From.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Non_Diamond_Weight_From.Name = "T_Non_Diamond_Weight_From"
        Me.T_Non_Diamond_Weight_From.Size = New System.Drawing.Size(48, 22)
        Me.T_Non_Diamond_Weight_From.TabIndex = 18811
        '
        'T_Diamond_Weight_To
        '
        Me.T_Diamond_Weight_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Diamond_Weight_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_Weight_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Diamond_Weight_To.ForeColor = System.Drawing.Color.Black
        Me.T_Diamond_Weight_To.Location = New System.Drawing.Point(1297, 91)
        Me.T_Diamond_Weight_To.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Diamond_Weight_To.Name = "T_Diamond_Weight_To"
        Me.T_Diamond_Weight_To.Size = New System.Drawing.Size(46, 22)
        Me.T_Diamond_Weight_To.TabIndex = 18813
        '
        'T_Non_Diamond_Weight_To
        '
        Me.T_Non_Diamond_Weight_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Non_Diamond_Weight_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Non_Diamond_Weight_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Non_Diamond_Weight_To.ForeColor = System.Drawing.Color.Black
        Me.T_Non_Diamond_Weight_To.Location = New System.Drawing.Point(1295, 119)
        Me.T_Non_Diamond_Weight_To.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Non_Diamond_Weight_To.Name = "T_Non_Diamond_Weight_To"
        Me.T_Non_Diamond_Weight_To.Size = New System.Drawing.Size(48, 22)
        Me.T_Non_Diamond_Weight_To.TabIndex = 18817
        '
        'CB_Other3
        '
        Me.CB_Other3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other3.ForeColor = System.Drawing.Color.Black
        Me.CB_Other3.FormattingEnabled = True
        Me.CB_Other3.Location = New System.Drawing.Point(1537, 389)
        Me.CB_Other3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other3.Name = "CB_Other3"
        Me.CB_Other3.Size = New System.Drawing.Size(149, 24)
        Me.CB_Other3.TabIndex = 77859
        '
        'Frm_Operations_Inventory_Maintenance_Production
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 609)
        Me.Controls.Add(Me.T_Non_Diamond_Weight_To)
        Me.Controls.Add(Me.T_Diamond_Weight_To)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.T_Non_Diamond_Weight_From)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.T_Diamond_Weight_From)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.CB_Inventory_Type)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.T_Parcel)
        Me.Controls.Add(Me.CB_Load_Filetered_Barcodes)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.T_S_VARIANT_ID)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.T_S_PRODUCT_ID)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.T_S_SIZE)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.T_S_Remarks)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.T_Gold_Ounce)
        Me.Controls.Add(Me.L_EXCHANGE_RATE)
        Me.Controls.Add(Me.CB_Secondary_Currency)
        Me.Controls.Add(Me.T_EXCHANGE_RATE)
        Me.Controls.Add(Me.B_PRINT_ITEM_DETAILS)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.T_S_External_Ref_Number)
        Me.Controls.Add(Me.CB_S_Collection)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.L_Warehouse_Search)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.CB_Warehouse_Search)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.P_Scroll)
        Me.Controls.Add(Me.L_Active_Date)
        Me.Controls.Add(Me.L_Supplier)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.T_Total_Weight)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_S_Description)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_S_Barcode)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Frm_Operations_Inventory_Maintenance_Production"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Inventory Maintenance Production"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_Valuation.ResumeLayout(False)
        Me.P_Valuation.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PB_Gallery2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Normal.ResumeLayout(False)
        Me.P_Normal.PerformLayout()
        Me.P_Other_Details.ResumeLayout(False)
        Me.P_Other_Details.PerformLayout()
        Me.P_Weight_Details.ResumeLayout(False)
        Me.P_Weight_Details.PerformLayout()
        Me.P_STONES.ResumeLayout(False)
        Me.P_STONES.PerformLayout()
        Me.P_Diamond_PO_Virtual_Cost.ResumeLayout(False)
        Me.P_Diamond_PO_Virtual_Cost.PerformLayout()
        Me.P_Production.ResumeLayout(False)
        Me.P_Production.PerformLayout()
        CType(Me.PB_Shopify, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Add_Deduct.ResumeLayout(False)
        Me.P_Add_Deduct.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Scroll.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
