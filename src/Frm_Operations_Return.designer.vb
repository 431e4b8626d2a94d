Partial Class Frm_Operations_Return
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Return))
        Me.T_Invoice_Number2 = New System.Windows.Forms.TextBox()
        Me.T_Client = New System.Windows.Forms.TextBox()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DG_Buffer = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.P_TOTAL = New System.Windows.Forms.Panel()
        Me.T_Total_Money = New System.Windows.Forms.TextBox()
        Me.L_Total_Money = New System.Windows.Forms.Label()
        Me.T_Total_Gold_995 = New System.Windows.Forms.TextBox()
        Me.L_Gold_995 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.T_Credit = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_ID = New System.Windows.Forms.TextBox()
        Me.DG_Return_Details = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Item_Qty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.P_Discount = New System.Windows.Forms.Panel()
        Me.B_Cancel_Return = New System.Windows.Forms.Button()
        Me.B_Setdiscount = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_New_Price = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Item_Discount = New System.Windows.Forms.TextBox()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.BP_Select = New System.Windows.Forms.Button()
        Me.P_Ounce = New System.Windows.Forms.Panel()
        Me.L_Current = New System.Windows.Forms.Label()
        Me.L_Sold = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.B_Save_Sales = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.P_VAT = New System.Windows.Forms.Panel()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_VAT = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.CB_REFUND = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.CB_Print_A4 = New System.Windows.Forms.CheckBox()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.P_Carat = New System.Windows.Forms.Panel()
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_TOTAL.SuspendLayout()
        CType(Me.DG_Return_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Discount.SuspendLayout()
        Me.P_Ounce.SuspendLayout()
        Me.P_VAT.SuspendLayout()
        Me.P_Carat.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Invoice_Number2
        '
        Me.T_Invoice_Number2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Number2.Location = New System.Drawing.Point(1131, 0)
        Me.T_Invoice_Number2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Invoice_Number2.Name = "T_Invoice_Number2"
        Me.T_Invoice_Number2.Size = New System.Drawing.Size(51, 34)
        Me.T_Invoice_Number2.TabIndex = 378
        Me.T_Invoice_Number2.Visible = False
        '
        'T_Client
        '
        Me.T_Client.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client.ForeColor = System.Drawing.Color.Black
        Me.T_Client.Location = New System.Drawing.Point(1257, 753)
        Me.T_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client.Name = "T_Client"
        Me.T_Client.Size = New System.Drawing.Size(347, 26)
        Me.T_Client.TabIndex = 1890
        Me.T_Client.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(13, 30)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.ReadOnly = True
        Me.T_Total.Size = New System.Drawing.Size(175, 26)
        Me.T_Total.TabIndex = 294
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(16, 10)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 20)
        Me.Label10.TabIndex = 293
        Me.Label10.Text = "TOTAL"
        '
        'DG_Buffer
        '
        Me.DG_Buffer.BackgroundColor = System.Drawing.Color.White
        Me.DG_Buffer.ColumnHeadersHeight = 29
        Me.DG_Buffer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Buffer.DefaultCellStyle = DataGridViewCellStyle5
        Me.DG_Buffer.Location = New System.Drawing.Point(7, 89)
        Me.DG_Buffer.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Buffer.Name = "DG_Buffer"
        Me.DG_Buffer.RowHeadersVisible = False
        Me.DG_Buffer.RowHeadersWidth = 57
        Me.DG_Buffer.RowTemplate.Height = 40
        Me.DG_Buffer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Buffer.Size = New System.Drawing.Size(1771, 368)
        Me.DG_Buffer.TabIndex = 1855
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.MinimumWidth = 7
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "RETURN ITEM"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 25
        '
        'P_TOTAL
        '
        Me.P_TOTAL.Controls.Add(Me.T_Total_Money)
        Me.P_TOTAL.Controls.Add(Me.L_Total_Money)
        Me.P_TOTAL.Controls.Add(Me.T_Total_Gold_995)
        Me.P_TOTAL.Controls.Add(Me.L_Gold_995)
        Me.P_TOTAL.Controls.Add(Me.T_Invoice_Number2)
        Me.P_TOTAL.Controls.Add(Me.T_Total)
        Me.P_TOTAL.Controls.Add(Me.Label10)
        Me.P_TOTAL.Controls.Add(Me.Label23)
        Me.P_TOTAL.Controls.Add(Me.Label22)
        Me.P_TOTAL.Controls.Add(Me.T_Invoice_Number)
        Me.P_TOTAL.Controls.Add(Me.T_Credit)
        Me.P_TOTAL.Location = New System.Drawing.Point(7, 731)
        Me.P_TOTAL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_TOTAL.Name = "P_TOTAL"
        Me.P_TOTAL.Size = New System.Drawing.Size(393, 142)
        Me.P_TOTAL.TabIndex = 1857
        '
        'T_Total_Money
        '
        Me.T_Total_Money.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Money.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Money.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Money.Location = New System.Drawing.Point(13, 90)
        Me.T_Total_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Money.Name = "T_Total_Money"
        Me.T_Total_Money.ReadOnly = True
        Me.T_Total_Money.Size = New System.Drawing.Size(175, 26)
        Me.T_Total_Money.TabIndex = 382
        Me.T_Total_Money.Visible = False
        '
        'L_Total_Money
        '
        Me.L_Total_Money.AutoSize = True
        Me.L_Total_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Money.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Money.Location = New System.Drawing.Point(8, 66)
        Me.L_Total_Money.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_Money.Name = "L_Total_Money"
        Me.L_Total_Money.Size = New System.Drawing.Size(117, 20)
        Me.L_Total_Money.TabIndex = 381
        Me.L_Total_Money.Text = "TOTAL Money"
        Me.L_Total_Money.Visible = False
        '
        'T_Total_Gold_995
        '
        Me.T_Total_Gold_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold_995.Location = New System.Drawing.Point(209, 30)
        Me.T_Total_Gold_995.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold_995.Name = "T_Total_Gold_995"
        Me.T_Total_Gold_995.ReadOnly = True
        Me.T_Total_Gold_995.Size = New System.Drawing.Size(164, 26)
        Me.T_Total_Gold_995.TabIndex = 380
        Me.T_Total_Gold_995.Visible = False
        '
        'L_Gold_995
        '
        Me.L_Gold_995.AutoSize = True
        Me.L_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_995.Location = New System.Drawing.Point(205, 10)
        Me.L_Gold_995.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Gold_995.Name = "L_Gold_995"
        Me.L_Gold_995.Size = New System.Drawing.Size(135, 20)
        Me.L_Gold_995.TabIndex = 379
        Me.L_Gold_995.Text = "TOTAL Gold 995"
        Me.L_Gold_995.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(933, 11)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 29)
        Me.Label23.TabIndex = 351
        Me.Label23.Text = "Credit"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(933, 41)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(117, 29)
        Me.Label22.TabIndex = 349
        Me.Label22.Text = "Invoice #"
        Me.Label22.Visible = False
        '
        'T_Invoice_Number
        '
        Me.T_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Number.Location = New System.Drawing.Point(939, -12)
        Me.T_Invoice_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Invoice_Number.Name = "T_Invoice_Number"
        Me.T_Invoice_Number.Size = New System.Drawing.Size(51, 34)
        Me.T_Invoice_Number.TabIndex = 348
        Me.T_Invoice_Number.Visible = False
        '
        'T_Credit
        '
        Me.T_Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Credit.Location = New System.Drawing.Point(1007, -12)
        Me.T_Credit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Credit.Name = "T_Credit"
        Me.T_Credit.Size = New System.Drawing.Size(51, 34)
        Me.T_Credit.TabIndex = 350
        Me.T_Credit.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(408, 96)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 29)
        Me.Label5.TabIndex = 1852
        Me.Label5.Text = "ID"
        Me.Label5.Visible = False
        '
        'T_ID
        '
        Me.T_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ID.Location = New System.Drawing.Point(455, 96)
        Me.T_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_ID.Name = "T_ID"
        Me.T_ID.Size = New System.Drawing.Size(51, 34)
        Me.T_ID.TabIndex = 1851
        Me.T_ID.Visible = False
        '
        'DG_Return_Details
        '
        Me.DG_Return_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Return_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Return_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Return_Details.DefaultCellStyle = DataGridViewCellStyle6
        Me.DG_Return_Details.Location = New System.Drawing.Point(7, 480)
        Me.DG_Return_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Return_Details.Name = "DG_Return_Details"
        Me.DG_Return_Details.RowHeadersVisible = False
        Me.DG_Return_Details.RowHeadersWidth = 57
        Me.DG_Return_Details.RowTemplate.Height = 80
        Me.DG_Return_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Return_Details.Size = New System.Drawing.Size(1597, 244)
        Me.DG_Return_Details.TabIndex = 1895
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 53
        '
        'T_Item_Qty
        '
        Me.T_Item_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Item_Qty.Location = New System.Drawing.Point(27, 33)
        Me.T_Item_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Item_Qty.Name = "T_Item_Qty"
        Me.T_Item_Qty.Size = New System.Drawing.Size(77, 26)
        Me.T_Item_Qty.TabIndex = 1899
        Me.T_Item_Qty.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(37, 10)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 20)
        Me.Label8.TabIndex = 1898
        Me.Label8.Text = "QTY"
        Me.Label8.Visible = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(133, 27)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(63, 37)
        Me.DG_TEMP.TabIndex = 1900
        Me.DG_TEMP.Visible = False
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(216, 27)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 57
        Me.DG_Drop.Size = New System.Drawing.Size(63, 37)
        Me.DG_Drop.TabIndex = 1901
        Me.DG_Drop.Visible = False
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Client_Name.Location = New System.Drawing.Point(141, 33)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(365, 26)
        Me.T_Client_Name.TabIndex = 1902
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(153, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 20)
        Me.Label1.TabIndex = 1904
        Me.Label1.Text = "RETURN TO DIFFERENT CLIENT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1253, 731)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 1905
        Me.Label2.Text = "ORIGINAL BUYER"
        '
        'P_Discount
        '
        Me.P_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Discount.Controls.Add(Me.B_Cancel_Return)
        Me.P_Discount.Controls.Add(Me.B_Setdiscount)
        Me.P_Discount.Controls.Add(Me.Label28)
        Me.P_Discount.Controls.Add(Me.T_New_Price)
        Me.P_Discount.Controls.Add(Me.Label26)
        Me.P_Discount.Controls.Add(Me.T_Item_Discount)
        Me.P_Discount.Location = New System.Drawing.Point(1611, 479)
        Me.P_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Discount.Name = "P_Discount"
        Me.P_Discount.Size = New System.Drawing.Size(165, 244)
        Me.P_Discount.TabIndex = 1944
        Me.P_Discount.Visible = False
        '
        'B_Cancel_Return
        '
        Me.B_Cancel_Return.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel_Return.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel_Return.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Cancel_Return.FlatAppearance.BorderSize = 0
        Me.B_Cancel_Return.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel_Return.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel_Return.ForeColor = System.Drawing.Color.White
        Me.B_Cancel_Return.Location = New System.Drawing.Point(5, 181)
        Me.B_Cancel_Return.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cancel_Return.Name = "B_Cancel_Return"
        Me.B_Cancel_Return.Size = New System.Drawing.Size(139, 55)
        Me.B_Cancel_Return.TabIndex = 18649
        Me.B_Cancel_Return.Text = "CANCEL RETURN"
        Me.B_Cancel_Return.UseVisualStyleBackColor = True
        '
        'B_Setdiscount
        '
        Me.B_Setdiscount.BackColor = System.Drawing.Color.Gray
        Me.B_Setdiscount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Setdiscount.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Setdiscount.FlatAppearance.BorderSize = 0
        Me.B_Setdiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Setdiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Setdiscount.ForeColor = System.Drawing.Color.White
        Me.B_Setdiscount.Location = New System.Drawing.Point(5, 118)
        Me.B_Setdiscount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Setdiscount.Name = "B_Setdiscount"
        Me.B_Setdiscount.Size = New System.Drawing.Size(139, 55)
        Me.B_Setdiscount.TabIndex = 18641
        Me.B_Setdiscount.Text = "SET DISCOUNT"
        Me.B_Setdiscount.UseVisualStyleBackColor = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(11, 3)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(103, 20)
        Me.Label28.TabIndex = 1916
        Me.Label28.Text = "NEW PRICE"
        '
        'T_New_Price
        '
        Me.T_New_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Price.Location = New System.Drawing.Point(16, 27)
        Me.T_New_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_New_Price.Name = "T_New_Price"
        Me.T_New_Price.Size = New System.Drawing.Size(127, 26)
        Me.T_New_Price.TabIndex = 1915
        Me.T_New_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(19, 60)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 20)
        Me.Label26.TabIndex = 1914
        Me.Label26.Text = "ITEM DISC"
        '
        'T_Item_Discount
        '
        Me.T_Item_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Discount.Location = New System.Drawing.Point(16, 84)
        Me.T_Item_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Item_Discount.Name = "T_Item_Discount"
        Me.T_Item_Discount.Size = New System.Drawing.Size(127, 26)
        Me.T_Item_Discount.TabIndex = 305
        Me.T_Item_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1617, 821)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(139, 64)
        Me.B_Close1.TabIndex = 18640
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'BP_Select
        '
        Me.BP_Select.BackColor = System.Drawing.Color.Transparent
        Me.BP_Select.BackgroundImage = CType(resources.GetObject("BP_Select.BackgroundImage"), System.Drawing.Image)
        Me.BP_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Select.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Select.FlatAppearance.BorderSize = 0
        Me.BP_Select.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Select.ForeColor = System.Drawing.Color.Black
        Me.BP_Select.Location = New System.Drawing.Point(516, 22)
        Me.BP_Select.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Select.Name = "BP_Select"
        Me.BP_Select.Size = New System.Drawing.Size(44, 46)
        Me.BP_Select.TabIndex = 18645
        Me.BP_Select.UseVisualStyleBackColor = False
        '
        'P_Ounce
        '
        Me.P_Ounce.Controls.Add(Me.L_Current)
        Me.P_Ounce.Controls.Add(Me.L_Sold)
        Me.P_Ounce.Controls.Add(Me.TextBox1)
        Me.P_Ounce.Controls.Add(Me.Label6)
        Me.P_Ounce.Controls.Add(Me.Label7)
        Me.P_Ounce.Controls.Add(Me.TextBox3)
        Me.P_Ounce.Controls.Add(Me.TextBox4)
        Me.P_Ounce.Location = New System.Drawing.Point(1257, 788)
        Me.P_Ounce.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Ounce.Name = "P_Ounce"
        Me.P_Ounce.Size = New System.Drawing.Size(347, 104)
        Me.P_Ounce.TabIndex = 1858
        '
        'L_Current
        '
        Me.L_Current.AutoSize = True
        Me.L_Current.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Current.ForeColor = System.Drawing.Color.Black
        Me.L_Current.Location = New System.Drawing.Point(5, 48)
        Me.L_Current.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Current.Name = "L_Current"
        Me.L_Current.Size = New System.Drawing.Size(208, 20)
        Me.L_Current.TabIndex = 1918
        Me.L_Current.Text = "Current Gold Ounce Price:"
        '
        'L_Sold
        '
        Me.L_Sold.AutoSize = True
        Me.L_Sold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Sold.ForeColor = System.Drawing.Color.Black
        Me.L_Sold.Location = New System.Drawing.Point(1, 9)
        Me.L_Sold.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Sold.Name = "L_Sold"
        Me.L_Sold.Size = New System.Drawing.Size(204, 20)
        Me.L_Sold.TabIndex = 1917
        Me.L_Sold.Text = "Sold at Gold Ounce Price:"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(1131, 0)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(51, 34)
        Me.TextBox1.TabIndex = 378
        Me.TextBox1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(933, 11)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 29)
        Me.Label6.TabIndex = 351
        Me.Label6.Text = "Credit"
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(933, 41)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 29)
        Me.Label7.TabIndex = 349
        Me.Label7.Text = "Invoice #"
        Me.Label7.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(939, -12)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(51, 34)
        Me.TextBox3.TabIndex = 348
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(1007, -12)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(51, 34)
        Me.TextBox4.TabIndex = 350
        Me.TextBox4.Visible = False
        '
        'B_Save_Sales
        '
        Me.B_Save_Sales.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Sales.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save_Sales.FlatAppearance.BorderSize = 0
        Me.B_Save_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Save_Sales.ForeColor = System.Drawing.Color.White
        Me.B_Save_Sales.Location = New System.Drawing.Point(1034, 818)
        Me.B_Save_Sales.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Sales.Name = "B_Save_Sales"
        Me.B_Save_Sales.Size = New System.Drawing.Size(153, 58)
        Me.B_Save_Sales.TabIndex = 18648
        Me.B_Save_Sales.Text = "SAVE && GO TO SALES ORDER"
        Me.B_Save_Sales.UseVisualStyleBackColor = True
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Enabled = False
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(686, 7)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(690, 31)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'P_VAT
        '
        Me.P_VAT.Controls.Add(Me.T_Total_TTC)
        Me.P_VAT.Controls.Add(Me.Label3)
        Me.P_VAT.Controls.Add(Me.T_Total_VAT)
        Me.P_VAT.Controls.Add(Me.Label4)
        Me.P_VAT.Controls.Add(Me.TextBox6)
        Me.P_VAT.Controls.Add(Me.Label11)
        Me.P_VAT.Controls.Add(Me.Label12)
        Me.P_VAT.Controls.Add(Me.TextBox8)
        Me.P_VAT.Controls.Add(Me.TextBox9)
        Me.P_VAT.Location = New System.Drawing.Point(409, 731)
        Me.P_VAT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_VAT.Name = "P_VAT"
        Me.P_VAT.Size = New System.Drawing.Size(182, 142)
        Me.P_VAT.TabIndex = 1858
        Me.P_VAT.Visible = False
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.Location = New System.Drawing.Point(25, 83)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.ReadOnly = True
        Me.T_Total_TTC.Size = New System.Drawing.Size(150, 26)
        Me.T_Total_TTC.TabIndex = 382
        Me.T_Total_TTC.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 60)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 381
        Me.Label3.Text = "TOTAL TTC"
        Me.Label3.Visible = False
        '
        'T_Total_VAT
        '
        Me.T_Total_VAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_VAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_VAT.Location = New System.Drawing.Point(25, 30)
        Me.T_Total_VAT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_VAT.Name = "T_Total_VAT"
        Me.T_Total_VAT.ReadOnly = True
        Me.T_Total_VAT.Size = New System.Drawing.Size(150, 26)
        Me.T_Total_VAT.TabIndex = 380
        Me.T_Total_VAT.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(21, 7)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 379
        Me.Label4.Text = "TOTAL TAX"
        Me.Label4.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(1131, 0)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(51, 34)
        Me.TextBox6.TabIndex = 378
        Me.TextBox6.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(933, 11)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 29)
        Me.Label11.TabIndex = 351
        Me.Label11.Text = "Credit"
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(933, 41)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 29)
        Me.Label12.TabIndex = 349
        Me.Label12.Text = "Invoice #"
        Me.Label12.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(939, -12)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(51, 34)
        Me.TextBox8.TabIndex = 348
        Me.TextBox8.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(1007, -12)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(51, 34)
        Me.TextBox9.TabIndex = 350
        Me.TextBox9.Visible = False
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(878, 817)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(146, 58)
        Me.B_Save.TabIndex = 18688
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'CB_REFUND
        '
        Me.CB_REFUND.BackColor = System.Drawing.Color.Gray
        Me.CB_REFUND.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_REFUND.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_REFUND.ForeColor = System.Drawing.Color.White
        Me.CB_REFUND.Location = New System.Drawing.Point(878, 750)
        Me.CB_REFUND.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.CB_REFUND.Name = "CB_REFUND"
        Me.CB_REFUND.Size = New System.Drawing.Size(146, 57)
        Me.CB_REFUND.TabIndex = 18696
        Me.CB_REFUND.Text = "REFUND CASH"
        Me.CB_REFUND.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(612, 733)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 20)
        Me.Label9.TabIndex = 18698
        Me.Label9.Text = "REMARKS"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(611, 761)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(238, 112)
        Me.T_Remarks.TabIndex = 18697
        Me.T_Remarks.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Print_A4
        '
        Me.CB_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_A4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Print_A4.ForeColor = System.Drawing.Color.White
        Me.CB_Print_A4.Location = New System.Drawing.Point(1034, 746)
        Me.CB_Print_A4.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.CB_Print_A4.Name = "CB_Print_A4"
        Me.CB_Print_A4.Size = New System.Drawing.Size(155, 57)
        Me.CB_Print_A4.TabIndex = 18699
        Me.CB_Print_A4.Text = "PRINT A4"
        Me.CB_Print_A4.UseVisualStyleBackColor = True
        '
        'CB_Source
        '
        Me.CB_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Location = New System.Drawing.Point(929, 31)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(272, 26)
        Me.CB_Source.TabIndex = 18704
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(925, 7)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 20)
        Me.Label13.TabIndex = 18705
        Me.Label13.Text = "SOURCE"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(9, 3)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 20)
        Me.Label14.TabIndex = 18707
        Me.Label14.Text = "Carat"
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(14, 27)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(113, 26)
        Me.T_Carat.TabIndex = 18706
        Me.T_Carat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(9, 60)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 20)
        Me.Label15.TabIndex = 18709
        Me.Label15.Text = "Qty"
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(14, 84)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(113, 26)
        Me.T_Qty.TabIndex = 18708
        Me.T_Qty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1257, 13)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(139, 55)
        Me.Button1.TabIndex = 18650
        Me.Button1.Text = "Retrieve Again"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'P_Carat
        '
        Me.P_Carat.Controls.Add(Me.T_Qty)
        Me.P_Carat.Controls.Add(Me.T_Carat)
        Me.P_Carat.Controls.Add(Me.Label15)
        Me.P_Carat.Controls.Add(Me.Label14)
        Me.P_Carat.Location = New System.Drawing.Point(1786, 89)
        Me.P_Carat.Name = "P_Carat"
        Me.P_Carat.Size = New System.Drawing.Size(188, 139)
        Me.P_Carat.TabIndex = 18710
        '
        'Frm_Operations_Return
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 905)
        Me.Controls.Add(Me.P_Carat)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CB_Source)
        Me.Controls.Add(Me.CB_Print_A4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.CB_REFUND)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.P_VAT)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Save_Sales)
        Me.Controls.Add(Me.P_Ounce)
        Me.Controls.Add(Me.BP_Select)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.P_Discount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Item_Qty)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DG_Return_Details)
        Me.Controls.Add(Me.T_Client)
        Me.Controls.Add(Me.DG_Buffer)
        Me.Controls.Add(Me.P_TOTAL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_ID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Operations_Return"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Return"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_TOTAL.ResumeLayout(False)
        Me.P_TOTAL.PerformLayout()
        CType(Me.DG_Return_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Discount.ResumeLayout(False)
        Me.P_Discount.PerformLayout()
        Me.P_Ounce.ResumeLayout(False)
        Me.P_Ounce.PerformLayout()
        Me.P_VAT.ResumeLayout(False)
        Me.P_VAT.PerformLayout()
        Me.P_Carat.ResumeLayout(False)
        Me.P_Carat.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
