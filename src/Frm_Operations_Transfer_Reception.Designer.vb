<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Transfer_Reception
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Transfer_Reception))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Target = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Source = New System.Windows.Forms.ComboBox()
        Me.B_SEARCH = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_RECEIVE = New System.Windows.Forms.Button()
        Me.B_Receive_All = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_TO_ID = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RB_Inventory_Type_GEMS = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_Diamond = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.L_Total_Items = New System.Windows.Forms.Label()
        Me.CB_SHOW_IMAGES = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Location = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(326, 94)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 20)
        Me.Label1.TabIndex = 18806
        Me.Label1.Text = "TARGET WAREHOUSE"
        '
        'CB_Warehouse_Target
        '
        Me.CB_Warehouse_Target.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Target.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Target.FormattingEnabled = True
        Me.CB_Warehouse_Target.Location = New System.Drawing.Point(330, 118)
        Me.CB_Warehouse_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Target.Name = "CB_Warehouse_Target"
        Me.CB_Warehouse_Target.Size = New System.Drawing.Size(243, 28)
        Me.CB_Warehouse_Target.TabIndex = 18807
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(330, 17)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(203, 20)
        Me.L_Warehouse.TabIndex = 18804
        Me.L_Warehouse.Text = "SOURCE WAREHOUSE"
        '
        'CB_Warehouse_Source
        '
        Me.CB_Warehouse_Source.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Source.FormattingEnabled = True
        Me.CB_Warehouse_Source.Location = New System.Drawing.Point(330, 45)
        Me.CB_Warehouse_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Source.Name = "CB_Warehouse_Source"
        Me.CB_Warehouse_Source.Size = New System.Drawing.Size(243, 28)
        Me.CB_Warehouse_Source.TabIndex = 18805
        '
        'B_SEARCH
        '
        Me.B_SEARCH.BackColor = System.Drawing.Color.Gray
        Me.B_SEARCH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SEARCH.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_SEARCH.FlatAppearance.BorderSize = 0
        Me.B_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SEARCH.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SEARCH.ForeColor = System.Drawing.Color.White
        Me.B_SEARCH.Location = New System.Drawing.Point(1339, 69)
        Me.B_SEARCH.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_SEARCH.Name = "B_SEARCH"
        Me.B_SEARCH.Size = New System.Drawing.Size(196, 63)
        Me.B_SEARCH.TabIndex = 18808
        Me.B_SEARCH.Text = "SEARCH"
        Me.B_SEARCH.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(314, 154)
        Me.GroupBox1.TabIndex = 18809
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TRANSFER DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(149, 19)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 20)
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
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 68)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(127, 24)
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
        Me.DTP_From.Location = New System.Drawing.Point(152, 44)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(143, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(149, 87)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(33, 20)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(153, 113)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(143, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1339, 707)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(194, 63)
        Me.B_Close1.TabIndex = 18810
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_RECEIVE
        '
        Me.B_RECEIVE.BackColor = System.Drawing.Color.Gray
        Me.B_RECEIVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RECEIVE.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_RECEIVE.FlatAppearance.BorderSize = 0
        Me.B_RECEIVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RECEIVE.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RECEIVE.ForeColor = System.Drawing.Color.White
        Me.B_RECEIVE.Location = New System.Drawing.Point(1339, 212)
        Me.B_RECEIVE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_RECEIVE.Name = "B_RECEIVE"
        Me.B_RECEIVE.Size = New System.Drawing.Size(196, 63)
        Me.B_RECEIVE.TabIndex = 18812
        Me.B_RECEIVE.Text = "RECEIVE ITEM"
        Me.B_RECEIVE.UseVisualStyleBackColor = True
        Me.B_RECEIVE.Visible = False
        '
        'B_Receive_All
        '
        Me.B_Receive_All.BackColor = System.Drawing.Color.Gray
        Me.B_Receive_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Receive_All.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Receive_All.FlatAppearance.BorderSize = 0
        Me.B_Receive_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Receive_All.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Receive_All.ForeColor = System.Drawing.Color.White
        Me.B_Receive_All.Location = New System.Drawing.Point(1339, 581)
        Me.B_Receive_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Receive_All.Name = "B_Receive_All"
        Me.B_Receive_All.Size = New System.Drawing.Size(194, 63)
        Me.B_Receive_All.TabIndex = 18813
        Me.B_Receive_All.Text = "RECEIVE ALL ITEMS"
        Me.B_Receive_All.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(607, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 20)
        Me.Label2.TabIndex = 18815
        Me.Label2.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.White
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(607, 45)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(233, 26)
        Me.T_Barcode.TabIndex = 18814
        Me.T_Barcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(607, 90)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 18817
        Me.Label3.Text = "TRANSFER REF#"
        '
        'T_TO_ID
        '
        Me.T_TO_ID.BackColor = System.Drawing.Color.White
        Me.T_TO_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TO_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TO_ID.ForeColor = System.Drawing.Color.Black
        Me.T_TO_ID.Location = New System.Drawing.Point(607, 116)
        Me.T_TO_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TO_ID.Name = "T_TO_ID"
        Me.T_TO_ID.Size = New System.Drawing.Size(233, 26)
        Me.T_TO_ID.TabIndex = 18816
        Me.T_TO_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(6, 165)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 40
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1324, 530)
        Me.DG.TabIndex = 18818
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 67
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RB_Inventory_Type_GEMS)
        Me.GroupBox3.Controls.Add(Me.RB_Inventory_Type_Diamond)
        Me.GroupBox3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(1130, 33)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(189, 113)
        Me.GroupBox3.TabIndex = 18819
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TYPE"
        '
        'RB_Inventory_Type_GEMS
        '
        Me.RB_Inventory_Type_GEMS.AutoSize = True
        Me.RB_Inventory_Type_GEMS.Font = New System.Drawing.Font("Gotham Bold", 9.2!)
        Me.RB_Inventory_Type_GEMS.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_GEMS.Location = New System.Drawing.Point(10, 75)
        Me.RB_Inventory_Type_GEMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_GEMS.Name = "RB_Inventory_Type_GEMS"
        Me.RB_Inventory_Type_GEMS.Size = New System.Drawing.Size(133, 23)
        Me.RB_Inventory_Type_GEMS.TabIndex = 301
        Me.RB_Inventory_Type_GEMS.Text = "GEMS ITEMS"
        Me.RB_Inventory_Type_GEMS.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_Diamond
        '
        Me.RB_Inventory_Type_Diamond.AutoSize = True
        Me.RB_Inventory_Type_Diamond.Checked = True
        Me.RB_Inventory_Type_Diamond.Font = New System.Drawing.Font("Gotham Bold", 9.2!)
        Me.RB_Inventory_Type_Diamond.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Diamond.Location = New System.Drawing.Point(10, 35)
        Me.RB_Inventory_Type_Diamond.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Diamond.Name = "RB_Inventory_Type_Diamond"
        Me.RB_Inventory_Type_Diamond.Size = New System.Drawing.Size(167, 23)
        Me.RB_Inventory_Type_Diamond.TabIndex = 265
        Me.RB_Inventory_Type_Diamond.TabStop = True
        Me.RB_Inventory_Type_Diamond.Text = "JEWELRY ITEMS"
        Me.RB_Inventory_Type_Diamond.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(871, 18)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(195, 20)
        Me.Label4.TabIndex = 18821
        Me.Label4.Text = "DESCRIPTION FILTER"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.White
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(871, 46)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(233, 96)
        Me.T_Description.TabIndex = 18820
        Me.T_Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total_Items
        '
        Me.L_Total_Items.AutoSize = True
        Me.L_Total_Items.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Items.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Items.Location = New System.Drawing.Point(1335, 485)
        Me.L_Total_Items.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_Items.Name = "L_Total_Items"
        Me.L_Total_Items.Size = New System.Drawing.Size(129, 20)
        Me.L_Total_Items.TabIndex = 18822
        Me.L_Total_Items.Text = "TOTAL ITEMS:"
        '
        'CB_SHOW_IMAGES
        '
        Me.CB_SHOW_IMAGES.AutoSize = True
        Me.CB_SHOW_IMAGES.BackColor = System.Drawing.Color.Gray
        Me.CB_SHOW_IMAGES.Font = New System.Drawing.Font("Gotham Bold", 9.2!)
        Me.CB_SHOW_IMAGES.ForeColor = System.Drawing.Color.White
        Me.CB_SHOW_IMAGES.Location = New System.Drawing.Point(1339, 33)
        Me.CB_SHOW_IMAGES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_SHOW_IMAGES.Name = "CB_SHOW_IMAGES"
        Me.CB_SHOW_IMAGES.Size = New System.Drawing.Size(154, 23)
        Me.CB_SHOW_IMAGES.TabIndex = 18823
        Me.CB_SHOW_IMAGES.Text = "SHOW IMAGES"
        Me.CB_SHOW_IMAGES.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1335, 152)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(175, 20)
        Me.Label5.TabIndex = 18824
        Me.Label5.Text = "TARGET LOCATION"
        '
        'CB_Location
        '
        Me.CB_Location.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Location.ForeColor = System.Drawing.Color.Black
        Me.CB_Location.FormattingEnabled = True
        Me.CB_Location.Location = New System.Drawing.Point(1339, 176)
        Me.CB_Location.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(196, 28)
        Me.CB_Location.TabIndex = 18825
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1336, 283)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(50, 32)
        Me.DG_Temp.TabIndex = 18826
        Me.DG_Temp.Visible = False
        '
        'Frm_Operations_Transfer_Reception
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1558, 794)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_Location)
        Me.Controls.Add(Me.CB_SHOW_IMAGES)
        Me.Controls.Add(Me.L_Total_Items)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_TO_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.B_Receive_All)
        Me.Controls.Add(Me.B_RECEIVE)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.B_SEARCH)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Warehouse_Target)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse_Source)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Transfer_Reception"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Transfers Reception"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents B_SEARCH As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Warehouse_Target As ComboBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse_Source As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label36 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label40 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_RECEIVE As Button
    Friend WithEvents B_Receive_All As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_TO_ID As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RB_Inventory_Type_GEMS As RadioButton
    Friend WithEvents RB_Inventory_Type_Diamond As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents L_Total_Items As Label
    Friend WithEvents CB_SHOW_IMAGES As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_Location As ComboBox
    Friend WithEvents DG_Temp As DataGridView
End Class
