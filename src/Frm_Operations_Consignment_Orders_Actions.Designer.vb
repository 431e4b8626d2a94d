<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Consignment_Orders_Actions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Consignment_Orders_Actions))
        Me.T_Barcode_Filter = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Description_Filter = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_Return__Sell_Qty = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Sell_Item = New System.Windows.Forms.Button()
        Me.B_Return_To_Stock = New System.Windows.Forms.Button()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.B_Return_All = New System.Windows.Forms.Button()
        Me.B_Sell_All = New System.Windows.Forms.Button()
        Me.CB_QTY = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.T_External_Ref_Number_Filter = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DG_Consignment_Barcodes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BarcodeFilter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_Add_Multiple_Barcode = New System.Windows.Forms.Button()
        Me.T_Consignment_Barcode = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CB_Load_Filetered_Barcodes = New System.Windows.Forms.CheckBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Consignment_Barcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Barcode_Filter
        '
        Me.T_Barcode_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_Filter.ForeColor = System.Drawing.Color.Red
        Me.T_Barcode_Filter.Location = New System.Drawing.Point(14, 150)
        Me.T_Barcode_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Filter.Name = "T_Barcode_Filter"
        Me.T_Barcode_Filter.Size = New System.Drawing.Size(180, 26)
        Me.T_Barcode_Filter.TabIndex = 2043
        Me.T_Barcode_Filter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(9, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 25)
        Me.Label2.TabIndex = 2042
        Me.Label2.Text = "Barcode Filter"
        '
        'T_Description_Filter
        '
        Me.T_Description_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_Filter.ForeColor = System.Drawing.Color.Red
        Me.T_Description_Filter.Location = New System.Drawing.Point(14, 89)
        Me.T_Description_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description_Filter.Name = "T_Description_Filter"
        Me.T_Description_Filter.Size = New System.Drawing.Size(364, 26)
        Me.T_Description_Filter.TabIndex = 2032
        Me.T_Description_Filter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeight = 29
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle9
        Me.DG.Location = New System.Drawing.Point(12, 194)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1377, 618)
        Me.DG.TabIndex = 2027
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Item"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 83
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(933, 7)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(51, 32)
        Me.DG_Drop.TabIndex = 2026
        Me.DG_Drop.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(9, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 25)
        Me.Label5.TabIndex = 2025
        Me.Label5.Text = "Description Filter"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1456, 732)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(249, 65)
        Me.Button4.TabIndex = 2041
        Me.Button4.Text = "Close"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'B_Load
        '
        Me.B_Load.BackColor = System.Drawing.Color.Gray
        Me.B_Load.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load.FlatAppearance.BorderSize = 0
        Me.B_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.B_Load.ForeColor = System.Drawing.Color.White
        Me.B_Load.Location = New System.Drawing.Point(848, 121)
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(351, 65)
        Me.B_Load.TabIndex = 2037
        Me.B_Load.Text = "LOAD PENDING CONSIGNMENTS"
        Me.B_Load.UseVisualStyleBackColor = False
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackgroundImage = My.Resources.Resources.search_2906
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(387, 7)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(66, 41)
        Me.BP_Load_Client.TabIndex = 18632
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(14, 22)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(364, 26)
        Me.T_Client_Name.TabIndex = 18631
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.T_Return__Sell_Qty)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.B_Sell_Item)
        Me.Panel1.Controls.Add(Me.B_Return_To_Stock)
        Me.Panel1.Location = New System.Drawing.Point(1395, 185)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 238)
        Me.Panel1.TabIndex = 18633
        Me.Panel1.Visible = False
        '
        'T_Return__Sell_Qty
        '
        Me.T_Return__Sell_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Return__Sell_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Return__Sell_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Return__Sell_Qty.ForeColor = System.Drawing.Color.Red
        Me.T_Return__Sell_Qty.Location = New System.Drawing.Point(101, 28)
        Me.T_Return__Sell_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Return__Sell_Qty.Name = "T_Return__Sell_Qty"
        Me.T_Return__Sell_Qty.Size = New System.Drawing.Size(104, 26)
        Me.T_Return__Sell_Qty.TabIndex = 18704
        Me.T_Return__Sell_Qty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(22, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(256, 25)
        Me.Label3.TabIndex = 18703
        Me.Label3.Text = "RETURN QTY  / SELL QTY"
        '
        'B_Sell_Item
        '
        Me.B_Sell_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Sell_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sell_Item.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sell_Item.FlatAppearance.BorderSize = 0
        Me.B_Sell_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sell_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.B_Sell_Item.ForeColor = System.Drawing.Color.White
        Me.B_Sell_Item.Location = New System.Drawing.Point(61, 157)
        Me.B_Sell_Item.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Sell_Item.Name = "B_Sell_Item"
        Me.B_Sell_Item.Size = New System.Drawing.Size(249, 65)
        Me.B_Sell_Item.TabIndex = 18635
        Me.B_Sell_Item.Text = "Sell Item"
        Me.B_Sell_Item.UseVisualStyleBackColor = False
        '
        'B_Return_To_Stock
        '
        Me.B_Return_To_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Return_To_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Return_To_Stock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Return_To_Stock.FlatAppearance.BorderSize = 0
        Me.B_Return_To_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Return_To_Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.B_Return_To_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Return_To_Stock.Location = New System.Drawing.Point(61, 62)
        Me.B_Return_To_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Return_To_Stock.Name = "B_Return_To_Stock"
        Me.B_Return_To_Stock.Size = New System.Drawing.Size(249, 65)
        Me.B_Return_To_Stock.TabIndex = 18634
        Me.B_Return_To_Stock.Text = "Return To Stock"
        Me.B_Return_To_Stock.UseVisualStyleBackColor = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1754, 7)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(63, 37)
        Me.DG_TEMP.TabIndex = 18634
        Me.DG_TEMP.Visible = False
        '
        'B_Return_All
        '
        Me.B_Return_All.BackColor = System.Drawing.Color.Gray
        Me.B_Return_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Return_All.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Return_All.FlatAppearance.BorderSize = 0
        Me.B_Return_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Return_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.B_Return_All.ForeColor = System.Drawing.Color.White
        Me.B_Return_All.Location = New System.Drawing.Point(1456, 472)
        Me.B_Return_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Return_All.Name = "B_Return_All"
        Me.B_Return_All.Size = New System.Drawing.Size(249, 65)
        Me.B_Return_All.TabIndex = 18636
        Me.B_Return_All.Text = "Return All ItemsTo Stock"
        Me.B_Return_All.UseVisualStyleBackColor = False
        '
        'B_Sell_All
        '
        Me.B_Sell_All.BackColor = System.Drawing.Color.Gray
        Me.B_Sell_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sell_All.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sell_All.FlatAppearance.BorderSize = 0
        Me.B_Sell_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sell_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.B_Sell_All.ForeColor = System.Drawing.Color.White
        Me.B_Sell_All.Location = New System.Drawing.Point(1456, 571)
        Me.B_Sell_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Sell_All.Name = "B_Sell_All"
        Me.B_Sell_All.Size = New System.Drawing.Size(249, 65)
        Me.B_Sell_All.TabIndex = 18636
        Me.B_Sell_All.Text = "Sell All Items"
        Me.B_Sell_All.UseVisualStyleBackColor = False
        '
        'CB_QTY
        '
        Me.CB_QTY.BackColor = System.Drawing.Color.Gray
        Me.CB_QTY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CB_QTY.ForeColor = System.Drawing.Color.White
        Me.CB_QTY.Location = New System.Drawing.Point(848, 66)
        Me.CB_QTY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_QTY.Name = "CB_QTY"
        Me.CB_QTY.Size = New System.Drawing.Size(351, 37)
        Me.CB_QTY.TabIndex = 18664
        Me.CB_QTY.Text = "QTY > 0"
        Me.CB_QTY.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(13, 820)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(249, 65)
        Me.Button5.TabIndex = 18665
        Me.Button5.Text = "EXPORT LIST"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(416, 66)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(395, 120)
        Me.GroupBox1.TabIndex = 18702
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CONSIGNMENT DATE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(166, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 20)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 35)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(135, 57)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(242, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(142, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(166, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 253
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(242, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(142, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'T_External_Ref_Number_Filter
        '
        Me.T_External_Ref_Number_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number_Filter.ForeColor = System.Drawing.Color.Red
        Me.T_External_Ref_Number_Filter.Location = New System.Drawing.Point(211, 150)
        Me.T_External_Ref_Number_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_External_Ref_Number_Filter.Name = "T_External_Ref_Number_Filter"
        Me.T_External_Ref_Number_Filter.Size = New System.Drawing.Size(167, 26)
        Me.T_External_Ref_Number_Filter.TabIndex = 18704
        Me.T_External_Ref_Number_Filter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(206, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 25)
        Me.Label6.TabIndex = 18703
        Me.Label6.Text = "External Ref# "
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DG_Consignment_Barcodes)
        Me.Panel3.Controls.Add(Me.B_Add_Multiple_Barcode)
        Me.Panel3.Controls.Add(Me.T_Consignment_Barcode)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(1746, 187)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(296, 535)
        Me.Panel3.TabIndex = 18788
        '
        'DG_Consignment_Barcodes
        '
        Me.DG_Consignment_Barcodes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Consignment_Barcodes.BackgroundColor = System.Drawing.Color.White
        Me.DG_Consignment_Barcodes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Consignment_Barcodes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.BarcodeFilter})
        Me.DG_Consignment_Barcodes.Location = New System.Drawing.Point(4, 62)
        Me.DG_Consignment_Barcodes.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Consignment_Barcodes.Name = "DG_Consignment_Barcodes"
        Me.DG_Consignment_Barcodes.RowHeadersVisible = False
        Me.DG_Consignment_Barcodes.RowHeadersWidth = 51
        Me.DG_Consignment_Barcodes.RowTemplate.Height = 35
        Me.DG_Consignment_Barcodes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Consignment_Barcodes.Size = New System.Drawing.Size(286, 470)
        Me.DG_Consignment_Barcodes.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 55
        '
        'BarcodeFilter
        '
        Me.BarcodeFilter.HeaderText = "Barcode"
        Me.BarcodeFilter.MinimumWidth = 6
        Me.BarcodeFilter.Name = "BarcodeFilter"
        Me.BarcodeFilter.Width = 90
        '
        'B_Add_Multiple_Barcode
        '
        Me.B_Add_Multiple_Barcode.BackColor = System.Drawing.Color.Gray
        Me.B_Add_Multiple_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_Multiple_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Add_Multiple_Barcode.FlatAppearance.BorderSize = 0
        Me.B_Add_Multiple_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_Multiple_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add_Multiple_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Add_Multiple_Barcode.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.B_Add_Multiple_Barcode.Location = New System.Drawing.Point(243, 10)
        Me.B_Add_Multiple_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Add_Multiple_Barcode.Name = "B_Add_Multiple_Barcode"
        Me.B_Add_Multiple_Barcode.Size = New System.Drawing.Size(47, 39)
        Me.B_Add_Multiple_Barcode.TabIndex = 18639
        Me.B_Add_Multiple_Barcode.UseVisualStyleBackColor = True
        '
        'T_Consignment_Barcode
        '
        Me.T_Consignment_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Consignment_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Consignment_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Consignment_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Consignment_Barcode.Location = New System.Drawing.Point(99, 17)
        Me.T_Consignment_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Consignment_Barcode.Name = "T_Consignment_Barcode"
        Me.T_Consignment_Barcode.Size = New System.Drawing.Size(136, 26)
        Me.T_Consignment_Barcode.TabIndex = 18640
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 21)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 20)
        Me.Label24.TabIndex = 18641
        Me.Label24.Text = "BARCODE"
        '
        'CB_Load_Filetered_Barcodes
        '
        Me.CB_Load_Filetered_Barcodes.AutoSize = True
        Me.CB_Load_Filetered_Barcodes.BackColor = System.Drawing.Color.Gray
        Me.CB_Load_Filetered_Barcodes.ForeColor = System.Drawing.Color.White
        Me.CB_Load_Filetered_Barcodes.Location = New System.Drawing.Point(1746, 150)
        Me.CB_Load_Filetered_Barcodes.Name = "CB_Load_Filetered_Barcodes"
        Me.CB_Load_Filetered_Barcodes.Size = New System.Drawing.Size(218, 21)
        Me.CB_Load_Filetered_Barcodes.TabIndex = 18789
        Me.CB_Load_Filetered_Barcodes.Text = "Load Filtered Barcodes Below"
        Me.CB_Load_Filetered_Barcodes.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Consignment_Orders_Actions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 881)
        Me.Controls.Add(Me.CB_Load_Filetered_Barcodes)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.T_External_Ref_Number_Filter)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.CB_QTY)
        Me.Controls.Add(Me.B_Sell_All)
        Me.Controls.Add(Me.B_Return_All)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.T_Barcode_Filter)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.T_Description_Filter)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Operations_Consignment_Orders_Actions"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Consignment Orders Actions"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Consignment_Barcodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Barcode_Filter As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents B_Load As Button
    Friend WithEvents T_Description_Filter As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents B_Sell_Item As Button
    Friend WithEvents B_Return_To_Stock As Button
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents B_Return_All As Button
    Friend WithEvents B_Sell_All As Button
    Friend WithEvents CB_QTY As CheckBox
    Friend WithEvents Button5 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents T_Return__Sell_Qty As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_External_Ref_Number_Filter As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DG_Consignment_Barcodes As DataGridView
    Friend WithEvents B_Add_Multiple_Barcode As Button
    Friend WithEvents T_Consignment_Barcode As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents CB_Load_Filetered_Barcodes As CheckBox
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents BarcodeFilter As DataGridViewTextBoxColumn
End Class
