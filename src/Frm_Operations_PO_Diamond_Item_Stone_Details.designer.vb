Partial Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_PO_Diamond_Item_Stone_Details))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.T_Total_Service_Selling = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Total_Service_Cost = New System.Windows.Forms.TextBox()
        Me.DG_Services = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Service_Selling = New System.Windows.Forms.TextBox()
        Me.CB_O_Add_Cost = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_SERVICE_NOTES = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Service_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.L_Setting_Price_Per_Stone = New System.Windows.Forms.Label()
        Me.T_Setting_Price_Per_Stone = New System.Windows.Forms.TextBox()
        Me.CB_SERVICE_TYPE = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Service_Cost = New System.Windows.Forms.TextBox()
        Me.T_Settings_Stones_Count = New System.Windows.Forms.TextBox()
        Me.L_Settings_Stones_Count = New System.Windows.Forms.Label()
        Me.B_Add_Service = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.T_EQUIV_WEIGHT_GRAMS = New System.Windows.Forms.TextBox()
        Me.T_Total_Stones = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_CARATS = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_STONES_SELLING = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_STONES_COST = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CB_S_Add_Cost = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.BP_Load_Supp = New System.Windows.Forms.Button()
        Me.T_Supplier_Name_Stone_Details = New System.Windows.Forms.TextBox()
        Me.T_Total_Selling = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.B_DELETE_ROW = New System.Windows.Forms.Button()
        Me.B_UPDATE_ROW = New System.Windows.Forms.Button()
        Me.BP_Carat_Import1 = New System.Windows.Forms.Button()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Purchase_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_Approximate_Weight = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Dimensions = New System.Windows.Forms.TextBox()
        Me.CB_Stone_Name = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Stones_Count = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.CB_Cut = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.TB_Stones = New System.Windows.Forms.TabControl()
        Me.TabPage2.SuspendLayout()
        CType(Me.DG_Services, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TB_Stones.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 20)
        Me.Label3.TabIndex = 18824
        Me.Label3.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Enabled = False
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(12, 35)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.ReadOnly = True
        Me.T_Barcode.Size = New System.Drawing.Size(231, 26)
        Me.T_Barcode.TabIndex = 1
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Enabled = False
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(282, 35)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(442, 26)
        Me.T_Description.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(278, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.TabIndex = 18823
        Me.Label13.Text = "DESCRIPTION"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(989, 26)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(153, 50)
        Me.Button1.TabIndex = 18828
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.T_Total_Service_Selling)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.T_Total_Service_Cost)
        Me.TabPage2.Controls.Add(Me.DG_Services)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1294, 730)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "OTHER DETAILS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'T_Total_Service_Selling
        '
        Me.T_Total_Service_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Service_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Service_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Service_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Service_Selling.Location = New System.Drawing.Point(343, 687)
        Me.T_Total_Service_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Service_Selling.Name = "T_Total_Service_Selling"
        Me.T_Total_Service_Selling.Size = New System.Drawing.Size(263, 26)
        Me.T_Total_Service_Selling.TabIndex = 18856
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(335, 663)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(239, 20)
        Me.Label28.TabIndex = 18857
        Me.Label28.Text = "TOTAL SERVICES SELLING"
        '
        'T_Total_Service_Cost
        '
        Me.T_Total_Service_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Service_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Service_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Service_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Service_Cost.Location = New System.Drawing.Point(37, 687)
        Me.T_Total_Service_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Service_Cost.Name = "T_Total_Service_Cost"
        Me.T_Total_Service_Cost.Size = New System.Drawing.Size(263, 26)
        Me.T_Total_Service_Cost.TabIndex = 18853
        '
        'DG_Services
        '
        Me.DG_Services.BackgroundColor = System.Drawing.Color.White
        Me.DG_Services.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Services.ColumnHeadersHeight = 20
        Me.DG_Services.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Services.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Services.Location = New System.Drawing.Point(3, 287)
        Me.DG_Services.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Services.Name = "DG_Services"
        Me.DG_Services.RowHeadersVisible = False
        Me.DG_Services.RowHeadersWidth = 57
        Me.DG_Services.RowTemplate.Height = 35
        Me.DG_Services.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Services.Size = New System.Drawing.Size(1246, 350)
        Me.DG_Services.TabIndex = 18831
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "DELETE"
        Me.DataGridViewButtonColumn1.MinimumWidth = 7
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "DELETE"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 22
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.T_Service_Selling)
        Me.Panel2.Controls.Add(Me.CB_O_Add_Cost)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.T_SERVICE_NOTES)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.BP_Load_Client)
        Me.Panel2.Controls.Add(Me.T_Service_Supplier_Name)
        Me.Panel2.Controls.Add(Me.L_Setting_Price_Per_Stone)
        Me.Panel2.Controls.Add(Me.T_Setting_Price_Per_Stone)
        Me.Panel2.Controls.Add(Me.CB_SERVICE_TYPE)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.T_Service_Cost)
        Me.Panel2.Controls.Add(Me.T_Settings_Stones_Count)
        Me.Panel2.Controls.Add(Me.L_Settings_Stones_Count)
        Me.Panel2.Controls.Add(Me.B_Add_Service)
        Me.Panel2.Location = New System.Drawing.Point(6, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1246, 262)
        Me.Panel2.TabIndex = 18830
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(5, 206)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(167, 20)
        Me.Label27.TabIndex = 18863
        Me.Label27.Text = "SERVICE SELLING"
        '
        'T_Service_Selling
        '
        Me.T_Service_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Service_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Service_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Service_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Service_Selling.Location = New System.Drawing.Point(5, 230)
        Me.T_Service_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Service_Selling.Name = "T_Service_Selling"
        Me.T_Service_Selling.Size = New System.Drawing.Size(263, 26)
        Me.T_Service_Selling.TabIndex = 18862
        '
        'CB_O_Add_Cost
        '
        Me.CB_O_Add_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_O_Add_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_O_Add_Cost.Checked = True
        Me.CB_O_Add_Cost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_O_Add_Cost.Font = New System.Drawing.Font("Gotham Bold", 9.52!)
        Me.CB_O_Add_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_O_Add_Cost.Location = New System.Drawing.Point(852, 36)
        Me.CB_O_Add_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_O_Add_Cost.Name = "CB_O_Add_Cost"
        Me.CB_O_Add_Cost.Size = New System.Drawing.Size(267, 30)
        Me.CB_O_Add_Cost.TabIndex = 18861
        Me.CB_O_Add_Cost.Text = "ADD COST TO SUPPLIER"
        Me.CB_O_Add_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_O_Add_Cost.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(317, 145)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 20)
        Me.Label11.TabIndex = 18858
        Me.Label11.Text = "NOTES"
        '
        'T_SERVICE_NOTES
        '
        Me.T_SERVICE_NOTES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SERVICE_NOTES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SERVICE_NOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SERVICE_NOTES.ForeColor = System.Drawing.Color.Black
        Me.T_SERVICE_NOTES.Location = New System.Drawing.Point(317, 169)
        Me.T_SERVICE_NOTES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SERVICE_NOTES.Multiline = True
        Me.T_SERVICE_NOTES.Name = "T_SERVICE_NOTES"
        Me.T_SERVICE_NOTES.Size = New System.Drawing.Size(547, 87)
        Me.T_SERVICE_NOTES.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(5, 145)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 20)
        Me.Label8.TabIndex = 18856
        Me.Label8.Text = "SERVICE COST"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(317, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(353, 20)
        Me.Label5.TabIndex = 18855
        Me.Label5.Text = "CLICK ON LOUPE TO SELECT SUPPLIER"
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(735, 2)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(73, 49)
        Me.BP_Load_Client.TabIndex = 18854
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'T_Service_Supplier_Name
        '
        Me.T_Service_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Service_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Service_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Service_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Service_Supplier_Name.Location = New System.Drawing.Point(317, 40)
        Me.T_Service_Supplier_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Service_Supplier_Name.Name = "T_Service_Supplier_Name"
        Me.T_Service_Supplier_Name.ReadOnly = True
        Me.T_Service_Supplier_Name.Size = New System.Drawing.Size(403, 26)
        Me.T_Service_Supplier_Name.TabIndex = 18853
        Me.T_Service_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Setting_Price_Per_Stone
        '
        Me.L_Setting_Price_Per_Stone.AutoSize = True
        Me.L_Setting_Price_Per_Stone.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Setting_Price_Per_Stone.ForeColor = System.Drawing.Color.Black
        Me.L_Setting_Price_Per_Stone.Location = New System.Drawing.Point(317, 79)
        Me.L_Setting_Price_Per_Stone.Name = "L_Setting_Price_Per_Stone"
        Me.L_Setting_Price_Per_Stone.Size = New System.Drawing.Size(221, 20)
        Me.L_Setting_Price_Per_Stone.TabIndex = 18847
        Me.L_Setting_Price_Per_Stone.Text = "SETTING PRICE / STONE"
        Me.L_Setting_Price_Per_Stone.Visible = False
        '
        'T_Setting_Price_Per_Stone
        '
        Me.T_Setting_Price_Per_Stone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Setting_Price_Per_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_Price_Per_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Setting_Price_Per_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_Setting_Price_Per_Stone.Location = New System.Drawing.Point(317, 103)
        Me.T_Setting_Price_Per_Stone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Setting_Price_Per_Stone.Name = "T_Setting_Price_Per_Stone"
        Me.T_Setting_Price_Per_Stone.Size = New System.Drawing.Size(267, 26)
        Me.T_Setting_Price_Per_Stone.TabIndex = 12
        Me.T_Setting_Price_Per_Stone.Visible = False
        '
        'CB_SERVICE_TYPE
        '
        Me.CB_SERVICE_TYPE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SERVICE_TYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SERVICE_TYPE.ForeColor = System.Drawing.Color.Black
        Me.CB_SERVICE_TYPE.FormattingEnabled = True
        Me.CB_SERVICE_TYPE.Location = New System.Drawing.Point(5, 38)
        Me.CB_SERVICE_TYPE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_SERVICE_TYPE.Name = "CB_SERVICE_TYPE"
        Me.CB_SERVICE_TYPE.Size = New System.Drawing.Size(263, 28)
        Me.CB_SERVICE_TYPE.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(5, 12)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 20)
        Me.Label6.TabIndex = 18841
        Me.Label6.Text = "SERVICE TYPE"
        '
        'T_Service_Cost
        '
        Me.T_Service_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Service_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Service_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Service_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Service_Cost.Location = New System.Drawing.Point(5, 169)
        Me.T_Service_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Service_Cost.Name = "T_Service_Cost"
        Me.T_Service_Cost.Size = New System.Drawing.Size(263, 26)
        Me.T_Service_Cost.TabIndex = 13
        '
        'T_Settings_Stones_Count
        '
        Me.T_Settings_Stones_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Settings_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Settings_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Settings_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Settings_Stones_Count.Location = New System.Drawing.Point(5, 102)
        Me.T_Settings_Stones_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Settings_Stones_Count.Name = "T_Settings_Stones_Count"
        Me.T_Settings_Stones_Count.Size = New System.Drawing.Size(265, 26)
        Me.T_Settings_Stones_Count.TabIndex = 11
        Me.T_Settings_Stones_Count.Visible = False
        '
        'L_Settings_Stones_Count
        '
        Me.L_Settings_Stones_Count.AutoSize = True
        Me.L_Settings_Stones_Count.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Settings_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.L_Settings_Stones_Count.Location = New System.Drawing.Point(5, 78)
        Me.L_Settings_Stones_Count.Name = "L_Settings_Stones_Count"
        Me.L_Settings_Stones_Count.Size = New System.Drawing.Size(96, 20)
        Me.L_Settings_Stones_Count.TabIndex = 18839
        Me.L_Settings_Stones_Count.Text = "# STONES"
        Me.L_Settings_Stones_Count.Visible = False
        '
        'B_Add_Service
        '
        Me.B_Add_Service.BackColor = System.Drawing.Color.Gray
        Me.B_Add_Service.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_Service.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add_Service.FlatAppearance.BorderSize = 0
        Me.B_Add_Service.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_Service.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add_Service.ForeColor = System.Drawing.Color.White
        Me.B_Add_Service.Location = New System.Drawing.Point(966, 169)
        Me.B_Add_Service.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add_Service.Name = "B_Add_Service"
        Me.B_Add_Service.Size = New System.Drawing.Size(153, 73)
        Me.B_Add_Service.TabIndex = 15
        Me.B_Add_Service.Text = "ADD"
        Me.B_Add_Service.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(29, 663)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(212, 20)
        Me.Label7.TabIndex = 18854
        Me.Label7.Text = "TOTAL SERVICES COST"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.T_EQUIV_WEIGHT_GRAMS)
        Me.TabPage1.Controls.Add(Me.T_Total_Stones)
        Me.TabPage1.Controls.Add(Me.T_TOTAL_CARATS)
        Me.TabPage1.Controls.Add(Me.T_TOTAL_STONES_SELLING)
        Me.TabPage1.Controls.Add(Me.T_TOTAL_STONES_COST)
        Me.TabPage1.Controls.Add(Me.DG)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1294, 730)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "STONES DETAILS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'T_EQUIV_WEIGHT_GRAMS
        '
        Me.T_EQUIV_WEIGHT_GRAMS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EQUIV_WEIGHT_GRAMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EQUIV_WEIGHT_GRAMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_EQUIV_WEIGHT_GRAMS.ForeColor = System.Drawing.Color.Black
        Me.T_EQUIV_WEIGHT_GRAMS.Location = New System.Drawing.Point(195, 686)
        Me.T_EQUIV_WEIGHT_GRAMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_EQUIV_WEIGHT_GRAMS.Name = "T_EQUIV_WEIGHT_GRAMS"
        Me.T_EQUIV_WEIGHT_GRAMS.Size = New System.Drawing.Size(197, 26)
        Me.T_EQUIV_WEIGHT_GRAMS.TabIndex = 18864
        '
        'T_Total_Stones
        '
        Me.T_Total_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Stones.Location = New System.Drawing.Point(931, 686)
        Me.T_Total_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Stones.Name = "T_Total_Stones"
        Me.T_Total_Stones.Size = New System.Drawing.Size(143, 26)
        Me.T_Total_Stones.TabIndex = 18862
        '
        'T_TOTAL_CARATS
        '
        Me.T_TOTAL_CARATS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_CARATS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_CARATS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_CARATS.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_CARATS.Location = New System.Drawing.Point(11, 686)
        Me.T_TOTAL_CARATS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_CARATS.Name = "T_TOTAL_CARATS"
        Me.T_TOTAL_CARATS.Size = New System.Drawing.Size(162, 26)
        Me.T_TOTAL_CARATS.TabIndex = 18861
        '
        'T_TOTAL_STONES_SELLING
        '
        Me.T_TOTAL_STONES_SELLING.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_STONES_SELLING.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_STONES_SELLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_STONES_SELLING.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_STONES_SELLING.Location = New System.Drawing.Point(631, 686)
        Me.T_TOTAL_STONES_SELLING.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_STONES_SELLING.Name = "T_TOTAL_STONES_SELLING"
        Me.T_TOTAL_STONES_SELLING.Size = New System.Drawing.Size(263, 26)
        Me.T_TOTAL_STONES_SELLING.TabIndex = 18859
        '
        'T_TOTAL_STONES_COST
        '
        Me.T_TOTAL_STONES_COST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_STONES_COST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_STONES_COST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_STONES_COST.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_STONES_COST.Location = New System.Drawing.Point(417, 686)
        Me.T_TOTAL_STONES_COST.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_STONES_COST.Name = "T_TOTAL_STONES_COST"
        Me.T_TOTAL_STONES_COST.Size = New System.Drawing.Size(197, 26)
        Me.T_TOTAL_STONES_COST.TabIndex = 18857
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeight = 20
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.Location = New System.Drawing.Point(3, 287)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 35
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1246, 352)
        Me.DG.TabIndex = 18829
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 22
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(187, 662)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(177, 20)
        Me.Label25.TabIndex = 18865
        Me.Label25.Text = "EQUIV WEIGHT (G)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(923, 662)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(140, 20)
        Me.Label24.TabIndex = 18863
        Me.Label24.Text = "TOTAL STONES"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(623, 662)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(221, 20)
        Me.Label12.TabIndex = 18860
        Me.Label12.Text = "TOTAL STONES SELLING"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(13, 662)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(141, 20)
        Me.Label14.TabIndex = 18856
        Me.Label14.Text = "TOTAL CARATS"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(409, 662)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(194, 20)
        Me.Label15.TabIndex = 18858
        Me.Label15.Text = "TOTAL STONES COST"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CB_S_Add_Cost)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.BP_Load_Supp)
        Me.Panel1.Controls.Add(Me.T_Supplier_Name_Stone_Details)
        Me.Panel1.Controls.Add(Me.T_Total_Selling)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.T_Selling_Price_Carat)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.B_DELETE_ROW)
        Me.Panel1.Controls.Add(Me.B_UPDATE_ROW)
        Me.Panel1.Controls.Add(Me.BP_Carat_Import1)
        Me.Panel1.Controls.Add(Me.T_Total_Cost)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.T_Purchase_Price_Carat)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.CB_Approximate_Weight)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.T_Dimensions)
        Me.Panel1.Controls.Add(Me.CB_Stone_Name)
        Me.Panel1.Controls.Add(Me.Label105)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.T_Stones_Count)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.CB_Color)
        Me.Panel1.Controls.Add(Me.CB_Clarity)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.T_Certificate_Number)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.T_Carat)
        Me.Panel1.Controls.Add(Me.CB_Cut)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.B_Add)
        Me.Panel1.Location = New System.Drawing.Point(6, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1246, 270)
        Me.Panel1.TabIndex = 18828
        '
        'CB_S_Add_Cost
        '
        Me.CB_S_Add_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_S_Add_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_S_Add_Cost.Checked = True
        Me.CB_S_Add_Cost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_S_Add_Cost.Font = New System.Drawing.Font("Gotham Bold", 9.52!)
        Me.CB_S_Add_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_S_Add_Cost.Location = New System.Drawing.Point(874, 69)
        Me.CB_S_Add_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Add_Cost.Name = "CB_S_Add_Cost"
        Me.CB_S_Add_Cost.Size = New System.Drawing.Size(267, 30)
        Me.CB_S_Add_Cost.TabIndex = 18860
        Me.CB_S_Add_Cost.Text = "ADD COST TO SUPPLIER"
        Me.CB_S_Add_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_S_Add_Cost.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(870, 9)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(173, 20)
        Me.Label26.TabIndex = 18859
        Me.Label26.Text = " SELECT SUPPLIER"
        '
        'BP_Load_Supp
        '
        Me.BP_Load_Supp.BackgroundImage = CType(resources.GetObject("BP_Load_Supp.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Supp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Supp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Supp.FlatAppearance.BorderSize = 0
        Me.BP_Load_Supp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Supp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Supp.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Supp.Location = New System.Drawing.Point(1159, 11)
        Me.BP_Load_Supp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_Supp.Name = "BP_Load_Supp"
        Me.BP_Load_Supp.Size = New System.Drawing.Size(73, 49)
        Me.BP_Load_Supp.TabIndex = 18858
        Me.BP_Load_Supp.UseVisualStyleBackColor = True
        '
        'T_Supplier_Name_Stone_Details
        '
        Me.T_Supplier_Name_Stone_Details.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name_Stone_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name_Stone_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name_Stone_Details.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name_Stone_Details.Location = New System.Drawing.Point(874, 33)
        Me.T_Supplier_Name_Stone_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier_Name_Stone_Details.Name = "T_Supplier_Name_Stone_Details"
        Me.T_Supplier_Name_Stone_Details.ReadOnly = True
        Me.T_Supplier_Name_Stone_Details.Size = New System.Drawing.Size(267, 26)
        Me.T_Supplier_Name_Stone_Details.TabIndex = 18857
        Me.T_Supplier_Name_Stone_Details.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Total_Selling
        '
        Me.T_Total_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling.Location = New System.Drawing.Point(269, 238)
        Me.T_Total_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling.Name = "T_Total_Selling"
        Me.T_Total_Selling.Size = New System.Drawing.Size(240, 26)
        Me.T_Total_Selling.TabIndex = 18854
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(7, 214)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(159, 20)
        Me.Label22.TabIndex = 18855
        Me.Label22.Text = "SELLING AMT/CT"
        '
        'T_Selling_Price_Carat
        '
        Me.T_Selling_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Carat.Location = New System.Drawing.Point(4, 238)
        Me.T_Selling_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Price_Carat.Name = "T_Selling_Price_Carat"
        Me.T_Selling_Price_Carat.Size = New System.Drawing.Size(226, 26)
        Me.T_Selling_Price_Carat.TabIndex = 18853
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(261, 214)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(146, 20)
        Me.Label23.TabIndex = 18856
        Me.Label23.Text = "TOTAL SELLING"
        '
        'B_DELETE_ROW
        '
        Me.B_DELETE_ROW.BackColor = System.Drawing.Color.Gray
        Me.B_DELETE_ROW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DELETE_ROW.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_DELETE_ROW.FlatAppearance.BorderSize = 0
        Me.B_DELETE_ROW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DELETE_ROW.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DELETE_ROW.ForeColor = System.Drawing.Color.White
        Me.B_DELETE_ROW.Location = New System.Drawing.Point(1078, 214)
        Me.B_DELETE_ROW.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_DELETE_ROW.Name = "B_DELETE_ROW"
        Me.B_DELETE_ROW.Size = New System.Drawing.Size(140, 50)
        Me.B_DELETE_ROW.TabIndex = 18852
        Me.B_DELETE_ROW.Text = "DELETE"
        Me.B_DELETE_ROW.UseVisualStyleBackColor = False
        Me.B_DELETE_ROW.Visible = False
        '
        'B_UPDATE_ROW
        '
        Me.B_UPDATE_ROW.BackColor = System.Drawing.Color.Gray
        Me.B_UPDATE_ROW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_UPDATE_ROW.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_UPDATE_ROW.FlatAppearance.BorderSize = 0
        Me.B_UPDATE_ROW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_UPDATE_ROW.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_UPDATE_ROW.ForeColor = System.Drawing.Color.White
        Me.B_UPDATE_ROW.Location = New System.Drawing.Point(1078, 127)
        Me.B_UPDATE_ROW.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_UPDATE_ROW.Name = "B_UPDATE_ROW"
        Me.B_UPDATE_ROW.Size = New System.Drawing.Size(140, 50)
        Me.B_UPDATE_ROW.TabIndex = 18851
        Me.B_UPDATE_ROW.Text = "UPDATE"
        Me.B_UPDATE_ROW.UseVisualStyleBackColor = False
        Me.B_UPDATE_ROW.Visible = False
        '
        'BP_Carat_Import1
        '
        Me.BP_Carat_Import1.BackColor = System.Drawing.Color.White
        Me.BP_Carat_Import1.BackgroundImage = CType(resources.GetObject("BP_Carat_Import1.BackgroundImage"), System.Drawing.Image)
        Me.BP_Carat_Import1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Carat_Import1.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Carat_Import1.FlatAppearance.BorderSize = 0
        Me.BP_Carat_Import1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Carat_Import1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Carat_Import1.ForeColor = System.Drawing.Color.White
        Me.BP_Carat_Import1.Location = New System.Drawing.Point(920, 127)
        Me.BP_Carat_Import1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Carat_Import1.Name = "BP_Carat_Import1"
        Me.BP_Carat_Import1.Size = New System.Drawing.Size(74, 69)
        Me.BP_Carat_Import1.TabIndex = 18830
        Me.BP_Carat_Import1.UseVisualStyleBackColor = False
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost.Location = New System.Drawing.Point(269, 170)
        Me.T_Total_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        Me.T_Total_Cost.Size = New System.Drawing.Size(240, 26)
        Me.T_Total_Cost.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(7, 146)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(180, 20)
        Me.Label21.TabIndex = 18847
        Me.Label21.Text = "PURCHASE AMT/CT"
        '
        'T_Purchase_Price_Carat
        '
        Me.T_Purchase_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Price_Carat.Location = New System.Drawing.Point(4, 170)
        Me.T_Purchase_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purchase_Price_Carat.Name = "T_Purchase_Price_Carat"
        Me.T_Purchase_Price_Carat.Size = New System.Drawing.Size(226, 26)
        Me.T_Purchase_Price_Carat.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(261, 146)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 20)
        Me.Label10.TabIndex = 18850
        Me.Label10.Text = "TOTAL COST"
        '
        'CB_Approximate_Weight
        '
        Me.CB_Approximate_Weight.BackColor = System.Drawing.Color.Gray
        Me.CB_Approximate_Weight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Approximate_Weight.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Approximate_Weight.ForeColor = System.Drawing.Color.White
        Me.CB_Approximate_Weight.Location = New System.Drawing.Point(543, 166)
        Me.CB_Approximate_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Approximate_Weight.Name = "CB_Approximate_Weight"
        Me.CB_Approximate_Weight.Size = New System.Drawing.Size(267, 30)
        Me.CB_Approximate_Weight.TabIndex = 15
        Me.CB_Approximate_Weight.Text = "APPROXIMATE WEIGHT"
        Me.CB_Approximate_Weight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Approximate_Weight.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(269, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 18843
        Me.Label2.Text = "DIMENSIONS"
        '
        'T_Dimensions
        '
        Me.T_Dimensions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Dimensions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Dimensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Dimensions.ForeColor = System.Drawing.Color.Black
        Me.T_Dimensions.Location = New System.Drawing.Point(269, 99)
        Me.T_Dimensions.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Dimensions.Name = "T_Dimensions"
        Me.T_Dimensions.Size = New System.Drawing.Size(240, 26)
        Me.T_Dimensions.TabIndex = 11
        '
        'CB_Stone_Name
        '
        Me.CB_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Name.FormattingEnabled = True
        Me.CB_Stone_Name.Location = New System.Drawing.Point(3, 99)
        Me.CB_Stone_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stone_Name.Name = "CB_Stone_Name"
        Me.CB_Stone_Name.Size = New System.Drawing.Size(227, 28)
        Me.CB_Stone_Name.TabIndex = 10
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(9, 73)
        Me.Label105.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(189, 20)
        Me.Label105.TabIndex = 18841
        Me.Label105.Text = "STONE NAME / TYPE"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(535, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 20)
        Me.Label19.TabIndex = 18838
        Me.Label19.Text = "COLOR"
        '
        'T_Stones_Count
        '
        Me.T_Stones_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Count.Location = New System.Drawing.Point(693, 34)
        Me.T_Stones_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stones_Count.Name = "T_Stones_Count"
        Me.T_Stones_Count.Size = New System.Drawing.Size(144, 26)
        Me.T_Stones_Count.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(364, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 20)
        Me.Label18.TabIndex = 18837
        Me.Label18.Text = "CLARITY"
        '
        'CB_Color
        '
        Me.CB_Color.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Items.AddRange(New Object() {"D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N-O", "P-R", "S-Z", "Other"})
        Me.CB_Color.Location = New System.Drawing.Point(539, 31)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(124, 28)
        Me.CB_Color.TabIndex = 8
        '
        'CB_Clarity
        '
        Me.CB_Clarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Clarity.FormattingEnabled = True
        Me.CB_Clarity.Items.AddRange(New Object() {"LC", "VVS1", "VVS2", "VS1", "VS2", "SI1", "SI2", "SI3", "P1", "P2", "P3", "I1", "I2", "I3", "FL", "IF", "VS-GSI", "Other"})
        Me.CB_Clarity.Location = New System.Drawing.Point(368, 32)
        Me.CB_Clarity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Clarity.Name = "CB_Clarity"
        Me.CB_Clarity.Size = New System.Drawing.Size(141, 28)
        Me.CB_Clarity.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(689, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 18839
        Me.Label9.Text = "# STONES"
        '
        'T_Certificate_Number
        '
        Me.T_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Certificate_Number.Location = New System.Drawing.Point(539, 95)
        Me.T_Certificate_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Certificate_Number.Name = "T_Certificate_Number"
        Me.T_Certificate_Number.Size = New System.Drawing.Size(295, 26)
        Me.T_Certificate_Number.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(539, 71)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(181, 20)
        Me.Label20.TabIndex = 18836
        Me.Label20.Text = "CERTIFICATE REF #"
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(3, 32)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(132, 26)
        Me.T_Carat.TabIndex = 5
        '
        'CB_Cut
        '
        Me.CB_Cut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Cut.FormattingEnabled = True
        Me.CB_Cut.Items.AddRange(New Object() {"Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Glam", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rose", "Round", "Round Brilliant", "Sheild", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_Cut.Location = New System.Drawing.Point(165, 32)
        Me.CB_Cut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Cut.Name = "CB_Cut"
        Me.CB_Cut.Size = New System.Drawing.Size(173, 28)
        Me.CB_Cut.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(2, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 20)
        Me.Label17.TabIndex = 18830
        Me.Label17.Text = "CARAT"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(168, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(124, 20)
        Me.Label16.TabIndex = 18831
        Me.Label16.Text = "CUT / SHAPE"
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(874, 214)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(179, 50)
        Me.B_Add.TabIndex = 16
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'TB_Stones
        '
        Me.TB_Stones.Controls.Add(Me.TabPage1)
        Me.TB_Stones.Controls.Add(Me.TabPage2)
        Me.TB_Stones.Location = New System.Drawing.Point(12, 83)
        Me.TB_Stones.Name = "TB_Stones"
        Me.TB_Stones.SelectedIndex = 0
        Me.TB_Stones.Size = New System.Drawing.Size(1302, 759)
        Me.TB_Stones.TabIndex = 18830
        '
        'Frm_Operations_PO_Diamond_Item_Stone_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1326, 854)
        Me.Controls.Add(Me.TB_Stones)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_PO_Diamond_Item_Stone_Details"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "                        "
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DG_Services, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TB_Stones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
