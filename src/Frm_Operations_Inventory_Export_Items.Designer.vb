<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Inventory_Export_Items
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Export_Items))
        Me.CB_Load_Filetered_Barcodes = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_Import_From_List = New System.Windows.Forms.Button()
        Me.CB_List = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Catalog_External = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG_Catalog_Barcodes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.External = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP_Add_Multiple_Barcode = New System.Windows.Forms.Button()
        Me.T_Catalog_Barcode = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_PRICE_RANGE = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.T_WEIGHT_MAX = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_WEIGHT_MIN = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB_Inventory_Type_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_Diamond = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.T_PRICE_MAX = New System.Windows.Forms.TextBox()
        Me.CB_Labor_Selling = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_PRICE_MIN = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.B_Load_Catalog = New System.Windows.Forms.Button()
        Me.DG_Main = New System.Windows.Forms.DataGridView()
        Me.DG_Stones = New System.Windows.Forms.DataGridView()
        Me.DG_Other = New System.Windows.Forms.DataGridView()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CB_Deduct_Qty = New System.Windows.Forms.CheckBox()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Stones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Other, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_Load_Filetered_Barcodes
        '
        Me.CB_Load_Filetered_Barcodes.AutoSize = True
        Me.CB_Load_Filetered_Barcodes.BackColor = System.Drawing.Color.Gray
        Me.CB_Load_Filetered_Barcodes.ForeColor = System.Drawing.Color.White
        Me.CB_Load_Filetered_Barcodes.Location = New System.Drawing.Point(1792, 13)
        Me.CB_Load_Filetered_Barcodes.Name = "CB_Load_Filetered_Barcodes"
        Me.CB_Load_Filetered_Barcodes.Size = New System.Drawing.Size(218, 21)
        Me.CB_Load_Filetered_Barcodes.TabIndex = 18788
        Me.CB_Load_Filetered_Barcodes.Text = "Load Filtered Barcodes Below"
        Me.CB_Load_Filetered_Barcodes.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.B_Import_From_List)
        Me.Panel3.Controls.Add(Me.CB_List)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.T_Catalog_External)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.DG_Catalog_Barcodes)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Barcode)
        Me.Panel3.Controls.Add(Me.T_Catalog_Barcode)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(1748, 40)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(335, 556)
        Me.Panel3.TabIndex = 18789
        '
        'B_Import_From_List
        '
        Me.B_Import_From_List.BackColor = System.Drawing.Color.Gray
        Me.B_Import_From_List.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Import_From_List.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Import_From_List.FlatAppearance.BorderSize = 0
        Me.B_Import_From_List.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import_From_List.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Import_From_List.ForeColor = System.Drawing.Color.White
        Me.B_Import_From_List.Location = New System.Drawing.Point(88, 32)
        Me.B_Import_From_List.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Import_From_List.Name = "B_Import_From_List"
        Me.B_Import_From_List.Size = New System.Drawing.Size(179, 33)
        Me.B_Import_From_List.TabIndex = 18879
        Me.B_Import_From_List.Text = "Import From List"
        Me.B_Import_From_List.UseVisualStyleBackColor = False
        '
        'CB_List
        '
        Me.CB_List.BackColor = System.Drawing.Color.White
        Me.CB_List.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_List.ForeColor = System.Drawing.Color.Black
        Me.CB_List.FormattingEnabled = True
        Me.CB_List.Items.AddRange(New Object() {"", "GOLD", "DIAMONDS", "STONES"})
        Me.CB_List.Location = New System.Drawing.Point(88, 4)
        Me.CB_List.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_List.Name = "CB_List"
        Me.CB_List.Size = New System.Drawing.Size(183, 24)
        Me.CB_List.TabIndex = 18645
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 7)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 18646
        Me.Label10.Text = "List Name"
        '
        'T_Catalog_External
        '
        Me.T_Catalog_External.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Catalog_External.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Catalog_External.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Catalog_External.ForeColor = System.Drawing.Color.Black
        Me.T_Catalog_External.Location = New System.Drawing.Point(109, 111)
        Me.T_Catalog_External.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Catalog_External.Name = "T_Catalog_External"
        Me.T_Catalog_External.Size = New System.Drawing.Size(158, 26)
        Me.T_Catalog_External.TabIndex = 18643
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 115)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 20)
        Me.Label3.TabIndex = 18644
        Me.Label3.Text = "EXTERNAL"
        '
        'DG_Catalog_Barcodes
        '
        Me.DG_Catalog_Barcodes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Catalog_Barcodes.BackgroundColor = System.Drawing.Color.White
        Me.DG_Catalog_Barcodes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Catalog_Barcodes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.Barcode, Me.External})
        Me.DG_Catalog_Barcodes.Location = New System.Drawing.Point(29, 145)
        Me.DG_Catalog_Barcodes.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Catalog_Barcodes.Name = "DG_Catalog_Barcodes"
        Me.DG_Catalog_Barcodes.RowHeadersVisible = False
        Me.DG_Catalog_Barcodes.RowHeadersWidth = 51
        Me.DG_Catalog_Barcodes.RowTemplate.Height = 35
        Me.DG_Catalog_Barcodes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Catalog_Barcodes.Size = New System.Drawing.Size(302, 392)
        Me.DG_Catalog_Barcodes.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 55
        '
        'Barcode
        '
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.MinimumWidth = 6
        Me.Barcode.Name = "Barcode"
        Me.Barcode.Width = 90
        '
        'External
        '
        Me.External.HeaderText = "External"
        Me.External.MinimumWidth = 6
        Me.External.Name = "External"
        Me.External.Width = 88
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
        Me.BP_Add_Multiple_Barcode.Location = New System.Drawing.Point(275, 77)
        Me.BP_Add_Multiple_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Add_Multiple_Barcode.Name = "BP_Add_Multiple_Barcode"
        Me.BP_Add_Multiple_Barcode.Size = New System.Drawing.Size(56, 53)
        Me.BP_Add_Multiple_Barcode.TabIndex = 18639
        Me.BP_Add_Multiple_Barcode.UseVisualStyleBackColor = True
        '
        'T_Catalog_Barcode
        '
        Me.T_Catalog_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Catalog_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Catalog_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Catalog_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Catalog_Barcode.Location = New System.Drawing.Point(109, 77)
        Me.T_Catalog_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Catalog_Barcode.Name = "T_Catalog_Barcode"
        Me.T_Catalog_Barcode.Size = New System.Drawing.Size(158, 26)
        Me.T_Catalog_Barcode.TabIndex = 18640
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 81)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 20)
        Me.Label24.TabIndex = 18641
        Me.Label24.Text = "BARCODE"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(696, 130)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 20)
        Me.Label22.TabIndex = 18890
        Me.Label22.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.White
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(696, 153)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(208, 28)
        Me.CB_COLOR.TabIndex = 18889
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(415, 126)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 20)
        Me.Label7.TabIndex = 18888
        Me.Label7.Text = "PRICE RANGE"
        '
        'CB_PRICE_RANGE
        '
        Me.CB_PRICE_RANGE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_PRICE_RANGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_PRICE_RANGE.ForeColor = System.Drawing.Color.Black
        Me.CB_PRICE_RANGE.FormattingEnabled = True
        Me.CB_PRICE_RANGE.Location = New System.Drawing.Point(419, 153)
        Me.CB_PRICE_RANGE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_PRICE_RANGE.Name = "CB_PRICE_RANGE"
        Me.CB_PRICE_RANGE.Size = New System.Drawing.Size(254, 28)
        Me.CB_PRICE_RANGE.TabIndex = 18887
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(936, 5)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 20)
        Me.Label8.TabIndex = 18884
        Me.Label8.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(929, 28)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(218, 28)
        Me.CB_Supplier.TabIndex = 18883
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(1, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(395, 107)
        Me.GroupBox1.TabIndex = 18882
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM ENTRY DATE"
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
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 42)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(151, 50)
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(166, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 20)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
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
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(696, 32)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(208, 28)
        Me.CB_Collection.TabIndex = 18881
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(695, 9)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(116, 20)
        Me.Label45.TabIndex = 18880
        Me.Label45.Text = "COLLECTION"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(925, 68)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18878
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(928, 92)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(219, 28)
        Me.CB_Warehouse.TabIndex = 18879
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(419, 94)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(254, 26)
        Me.T_Description.TabIndex = 18876
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(415, 70)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 20)
        Me.Label6.TabIndex = 18877
        Me.Label6.Text = "DESCRIPTION"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(415, 5)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 20)
        Me.Label29.TabIndex = 18875
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(419, 32)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(254, 28)
        Me.CB_S_Category.TabIndex = 18872
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(696, 94)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(208, 26)
        Me.T_S_REF_NUMBER.TabIndex = 18873
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(692, 70)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 20)
        Me.Label23.TabIndex = 18874
        Me.Label23.Text = "BARCODE"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.T_WEIGHT_MAX)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.T_WEIGHT_MIN)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(1193, 142)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(309, 54)
        Me.GroupBox5.TabIndex = 18894
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "FILTER BY WEIGHT RANGE"
        '
        'T_WEIGHT_MAX
        '
        Me.T_WEIGHT_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_WEIGHT_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_MAX.Location = New System.Drawing.Point(207, 21)
        Me.T_WEIGHT_MAX.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_WEIGHT_MAX.Name = "T_WEIGHT_MAX"
        Me.T_WEIGHT_MAX.Size = New System.Drawing.Size(71, 26)
        Me.T_WEIGHT_MAX.TabIndex = 301
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(119, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 20)
        Me.Label2.TabIndex = 18780
        Me.Label2.Text = ">=     <="
        '
        'T_WEIGHT_MIN
        '
        Me.T_WEIGHT_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_WEIGHT_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_MIN.Location = New System.Drawing.Point(38, 22)
        Me.T_WEIGHT_MIN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_WEIGHT_MIN.Name = "T_WEIGHT_MIN"
        Me.T_WEIGHT_MIN.Size = New System.Drawing.Size(71, 26)
        Me.T_WEIGHT_MIN.TabIndex = 300
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_Gold)
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_Diamond)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(1512, 21)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(208, 99)
        Me.GroupBox4.TabIndex = 18893
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TYPE"
        '
        'RB_Inventory_Type_Gold
        '
        Me.RB_Inventory_Type_Gold.AutoSize = True
        Me.RB_Inventory_Type_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Gold.Location = New System.Drawing.Point(13, 61)
        Me.RB_Inventory_Type_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Gold.Name = "RB_Inventory_Type_Gold"
        Me.RB_Inventory_Type_Gold.Size = New System.Drawing.Size(134, 24)
        Me.RB_Inventory_Type_Gold.TabIndex = 301
        Me.RB_Inventory_Type_Gold.Text = "GOLD ITEMS"
        Me.RB_Inventory_Type_Gold.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_Diamond
        '
        Me.RB_Inventory_Type_Diamond.AutoSize = True
        Me.RB_Inventory_Type_Diamond.Checked = True
        Me.RB_Inventory_Type_Diamond.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_Diamond.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Diamond.Location = New System.Drawing.Point(13, 28)
        Me.RB_Inventory_Type_Diamond.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Diamond.Name = "RB_Inventory_Type_Diamond"
        Me.RB_Inventory_Type_Diamond.Size = New System.Drawing.Size(165, 24)
        Me.RB_Inventory_Type_Diamond.TabIndex = 265
        Me.RB_Inventory_Type_Diamond.TabStop = True
        Me.RB_Inventory_Type_Diamond.Text = "DIAMOND ITEMS"
        Me.RB_Inventory_Type_Diamond.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.T_PRICE_MAX)
        Me.GroupBox3.Controls.Add(Me.CB_Labor_Selling)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.T_PRICE_MIN)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(1193, 80)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(309, 54)
        Me.GroupBox3.TabIndex = 18892
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PRICE RANGE"
        '
        'T_PRICE_MAX
        '
        Me.T_PRICE_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MAX.Location = New System.Drawing.Point(207, 25)
        Me.T_PRICE_MAX.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PRICE_MAX.Name = "T_PRICE_MAX"
        Me.T_PRICE_MAX.Size = New System.Drawing.Size(71, 26)
        Me.T_PRICE_MAX.TabIndex = 301
        '
        'CB_Labor_Selling
        '
        Me.CB_Labor_Selling.AutoSize = True
        Me.CB_Labor_Selling.BackColor = System.Drawing.Color.Gray
        Me.CB_Labor_Selling.ForeColor = System.Drawing.Color.White
        Me.CB_Labor_Selling.Location = New System.Drawing.Point(152, 0)
        Me.CB_Labor_Selling.Name = "CB_Labor_Selling"
        Me.CB_Labor_Selling.Size = New System.Drawing.Size(129, 24)
        Me.CB_Labor_Selling.TabIndex = 18781
        Me.CB_Labor_Selling.Text = "Labor Selling"
        Me.CB_Labor_Selling.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(120, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 20)
        Me.Label1.TabIndex = 18780
        Me.Label1.Text = ">=     <="
        '
        'T_PRICE_MIN
        '
        Me.T_PRICE_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MIN.Location = New System.Drawing.Point(38, 25)
        Me.T_PRICE_MIN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PRICE_MIN.Name = "T_PRICE_MIN"
        Me.T_PRICE_MIN.Size = New System.Drawing.Size(71, 26)
        Me.T_PRICE_MIN.TabIndex = 300
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(1193, 13)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(309, 54)
        Me.GroupBox2.TabIndex = 18891
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "QUANTITY"
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(183, 21)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(50, 24)
        Me.RB_QTY_Less_1.TabIndex = 301
        Me.RB_QTY_Less_1.Text = "<="
        Me.RB_QTY_Less_1.UseVisualStyleBackColor = True
        '
        'T_NUM
        '
        Me.T_NUM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NUM.ForeColor = System.Drawing.Color.Black
        Me.T_NUM.Location = New System.Drawing.Point(248, 18)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(51, 26)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(104, 21)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(61, 24)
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
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(31, 21)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(54, 24)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'B_Load_Catalog
        '
        Me.B_Load_Catalog.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Catalog.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Catalog.FlatAppearance.BorderSize = 0
        Me.B_Load_Catalog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Catalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Catalog.ForeColor = System.Drawing.Color.White
        Me.B_Load_Catalog.Location = New System.Drawing.Point(1512, 130)
        Me.B_Load_Catalog.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Load_Catalog.Name = "B_Load_Catalog"
        Me.B_Load_Catalog.Size = New System.Drawing.Size(208, 54)
        Me.B_Load_Catalog.TabIndex = 18895
        Me.B_Load_Catalog.Text = "Load Items"
        Me.B_Load_Catalog.UseVisualStyleBackColor = False
        '
        'DG_Main
        '
        Me.DG_Main.BackgroundColor = System.Drawing.Color.White
        Me.DG_Main.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG_Main.ColumnHeadersHeight = 29
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Main.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Main.Location = New System.Drawing.Point(9, 215)
        Me.DG_Main.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Main.Name = "DG_Main"
        Me.DG_Main.RowHeadersVisible = False
        Me.DG_Main.RowHeadersWidth = 57
        Me.DG_Main.RowTemplate.Height = 40
        Me.DG_Main.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Main.Size = New System.Drawing.Size(1577, 186)
        Me.DG_Main.TabIndex = 18896
        '
        'DG_Stones
        '
        Me.DG_Stones.BackgroundColor = System.Drawing.Color.White
        Me.DG_Stones.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG_Stones.ColumnHeadersHeight = 29
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Stones.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Stones.Location = New System.Drawing.Point(9, 411)
        Me.DG_Stones.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Stones.Name = "DG_Stones"
        Me.DG_Stones.RowHeadersVisible = False
        Me.DG_Stones.RowHeadersWidth = 57
        Me.DG_Stones.RowTemplate.Height = 40
        Me.DG_Stones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Stones.Size = New System.Drawing.Size(776, 185)
        Me.DG_Stones.TabIndex = 18897
        '
        'DG_Other
        '
        Me.DG_Other.BackgroundColor = System.Drawing.Color.White
        Me.DG_Other.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG_Other.ColumnHeadersHeight = 29
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Other.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Other.Location = New System.Drawing.Point(790, 409)
        Me.DG_Other.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Other.Name = "DG_Other"
        Me.DG_Other.RowHeadersVisible = False
        Me.DG_Other.RowHeadersWidth = 57
        Me.DG_Other.RowTemplate.Height = 40
        Me.DG_Other.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Other.Size = New System.Drawing.Size(796, 187)
        Me.DG_Other.TabIndex = 18898
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(2148, 121)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(148, 41)
        Me.DG_TEMP.TabIndex = 18900
        Me.DG_TEMP.Visible = False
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
        Me.Button1.Location = New System.Drawing.Point(1260, 633)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(208, 54)
        Me.Button1.TabIndex = 18901
        Me.Button1.Text = "Export To Files"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1512, 633)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(208, 54)
        Me.Button2.TabIndex = 18902
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'CB_Deduct_Qty
        '
        Me.CB_Deduct_Qty.BackColor = System.Drawing.Color.Gray
        Me.CB_Deduct_Qty.ForeColor = System.Drawing.Color.White
        Me.CB_Deduct_Qty.Location = New System.Drawing.Point(1072, 633)
        Me.CB_Deduct_Qty.Name = "CB_Deduct_Qty"
        Me.CB_Deduct_Qty.Size = New System.Drawing.Size(156, 54)
        Me.CB_Deduct_Qty.TabIndex = 18782
        Me.CB_Deduct_Qty.Text = "Deduct Qty with Transfer"
        Me.CB_Deduct_Qty.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Inventory_Export_Items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1055)
        Me.Controls.Add(Me.CB_Deduct_Qty)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.DG_Other)
        Me.Controls.Add(Me.DG_Stones)
        Me.Controls.Add(Me.DG_Main)
        Me.Controls.Add(Me.B_Load_Catalog)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_PRICE_RANGE)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.CB_Load_Filetered_Barcodes)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Inventory_Export_Items"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Export"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Stones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Other, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CB_Load_Filetered_Barcodes As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents B_Import_From_List As Button
    Friend WithEvents CB_List As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Catalog_External As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DG_Catalog_Barcodes As DataGridView
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents Barcode As DataGridViewTextBoxColumn
    Friend WithEvents External As DataGridViewTextBoxColumn
    Friend WithEvents BP_Add_Multiple_Barcode As Button
    Friend WithEvents T_Catalog_Barcode As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents CB_COLOR As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CB_PRICE_RANGE As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CB_Supplier As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents CB_Collection As ComboBox
    Friend WithEvents Label45 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_S_Category As ComboBox
    Friend WithEvents T_S_REF_NUMBER As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents T_WEIGHT_MAX As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_WEIGHT_MIN As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RB_Inventory_Type_Gold As RadioButton
    Friend WithEvents RB_Inventory_Type_Diamond As RadioButton
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents T_PRICE_MAX As TextBox
    Friend WithEvents CB_Labor_Selling As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_PRICE_MIN As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RB_QTY_Less_1 As RadioButton
    Friend WithEvents T_NUM As TextBox
    Friend WithEvents RB_Qty_All As RadioButton
    Friend WithEvents RB_QTY_Greater_Zero As RadioButton
    Friend WithEvents B_Load_Catalog As Button
    Friend WithEvents DG_Main As DataGridView
    Friend WithEvents DG_Stones As DataGridView
    Friend WithEvents DG_Other As DataGridView
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents CB_Deduct_Qty As CheckBox
End Class
