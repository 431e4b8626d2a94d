Partial Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Remodel))
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TC_Production = New System.Windows.Forms.TabControl()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.CB_S_Employee_Filter = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_MO_Serial = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.B_Search_Remodel = New System.Windows.Forms.Button()
        Me.T_MO_Reference = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.B_New_REMODEL = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.CB_S_Employee = New System.Windows.Forms.ComboBox()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.DG_Summary = New System.Windows.Forms.DataGridView()
        Me.TC_ROW_Materlia = New System.Windows.Forms.TabControl()
        Me.TP_Row_Material = New System.Windows.Forms.TabPage()
        Me.B_UPDATE_ROW = New System.Windows.Forms.Button()
        Me.B_DELETE_ROW = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Gold = New System.Windows.Forms.TextBox()
        Me.DG_GOLD = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Gold_Add = New System.Windows.Forms.Button()
        Me.BP_Gold_Import = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Gold = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_G_Stock_Material = New System.Windows.Forms.RadioButton()
        Me.RB_G_Own_Material = New System.Windows.Forms.RadioButton()
        Me.TP_Stones = New System.Windows.Forms.TabPage()
        Me.DG_Gems = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_Update_Gems = New System.Windows.Forms.Button()
        Me.B_Delete_Gems = New System.Windows.Forms.Button()
        Me.T_Selling_Price_Stones = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BP_Gems_Import = New System.Windows.Forms.Button()
        Me.T_Cost_Price_Stones = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_Approximate_Weight = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Dimensions = New System.Windows.Forms.TextBox()
        Me.CB_Stone_Name = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Stones_Count = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.CB_Cut = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RB_ST_Stock_Material = New System.Windows.Forms.RadioButton()
        Me.RB_ST_Own_Material = New System.Windows.Forms.RadioButton()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.B_Update_Other = New System.Windows.Forms.Button()
        Me.B_Delete_Other = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Services = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Services = New System.Windows.Forms.TextBox()
        Me.T_Services_Description = New System.Windows.Forms.TextBox()
        Me.CB_Type_Of_Service = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DG_Other = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.B_Services_Add = New System.Windows.Forms.Button()
        Me.P_Product_Totals = New System.Windows.Forms.Panel()
        Me.CB_Custom_Order = New System.Windows.Forms.CheckBox()
        Me.P_VAT = New System.Windows.Forms.Panel()
        Me.T_Total_VAT = New System.Windows.Forms.TextBox()
        Me.L_VAT = New System.Windows.Forms.Label()
        Me.L_Total_TTC = New System.Windows.Forms.Label()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
        Me.CB_Valuation = New System.Windows.Forms.CheckBox()
        Me.B_PUSH_SALES = New System.Windows.Forms.Button()
        Me.CB_Send_EMAIL = New System.Windows.Forms.CheckBox()
        Me.CB_Send_Whatsapp = New System.Windows.Forms.CheckBox()
        Me.P_SMS = New System.Windows.Forms.Panel()
        Me.RB_Total_Balance = New System.Windows.Forms.RadioButton()
        Me.RB_Pickup = New System.Windows.Forms.RadioButton()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.PB_QR_CODE = New System.Windows.Forms.PictureBox()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Total_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CB_Product_Status = New System.Windows.Forms.ComboBox()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.DTP_Expected_Delivery_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Description_Job = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Create_Product = New System.Windows.Forms.Button()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.BP_Import = New System.Windows.Forms.Button()
        Me.T_Serial_Number = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.B_Delete_Product = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TC_Production.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Details.SuspendLayout()
        Me.P_Product.SuspendLayout()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_ROW_Materlia.SuspendLayout()
        Me.TP_Row_Material.SuspendLayout()
        CType(Me.DG_GOLD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TP_Stones.SuspendLayout()
        CType(Me.DG_Gems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DG_Other, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Product_Totals.SuspendLayout()
        Me.P_VAT.SuspendLayout()
        Me.P_SMS.SuspendLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_Production
        '
        Me.TC_Production.Controls.Add(Me.TP_Summary)
        Me.TC_Production.Controls.Add(Me.TP_Details)
        Me.TC_Production.Location = New System.Drawing.Point(4, 45)
        Me.TC_Production.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TC_Production.Name = "TC_Production"
        Me.TC_Production.SelectedIndex = 0
        Me.TC_Production.Size = New System.Drawing.Size(1907, 1025)
        Me.TC_Production.TabIndex = 1912
        '
        'TP_Summary
        '
        Me.TP_Summary.BackColor = System.Drawing.Color.White
        Me.TP_Summary.Controls.Add(Me.CB_S_Employee_Filter)
        Me.TP_Summary.Controls.Add(Me.Label29)
        Me.TP_Summary.Controls.Add(Me.Label38)
        Me.TP_Summary.Controls.Add(Me.T_MO_Serial)
        Me.TP_Summary.Controls.Add(Me.L_Warehouse)
        Me.TP_Summary.Controls.Add(Me.CB_Warehouse)
        Me.TP_Summary.Controls.Add(Me.B_Close1)
        Me.TP_Summary.Controls.Add(Me.Label19)
        Me.TP_Summary.Controls.Add(Me.B_Search_Remodel)
        Me.TP_Summary.Controls.Add(Me.T_MO_Reference)
        Me.TP_Summary.Controls.Add(Me.Label18)
        Me.TP_Summary.Controls.Add(Me.T_Name_Mobile)
        Me.TP_Summary.Controls.Add(Me.B_New_REMODEL)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP_Summary.Location = New System.Drawing.Point(4, 25)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Summary.Size = New System.Drawing.Size(1899, 996)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Main"
        '
        'CB_S_Employee_Filter
        '
        Me.CB_S_Employee_Filter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_S_Employee_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Employee_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Employee_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Employee_Filter.FormattingEnabled = True
        Me.CB_S_Employee_Filter.Location = New System.Drawing.Point(247, 108)
        Me.CB_S_Employee_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Employee_Filter.Name = "CB_S_Employee_Filter"
        Me.CB_S_Employee_Filter.Size = New System.Drawing.Size(227, 28)
        Me.CB_S_Employee_Filter.TabIndex = 18694
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(243, 83)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 20)
        Me.Label29.TabIndex = 18693
        Me.Label29.Text = "Employee"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(712, 84)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(178, 20)
        Me.Label38.TabIndex = 18691
        Me.Label38.Text = "FILTER BY SERIAL#"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_MO_Serial
        '
        Me.T_MO_Serial.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MO_Serial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MO_Serial.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MO_Serial.ForeColor = System.Drawing.Color.Black
        Me.T_MO_Serial.Location = New System.Drawing.Point(716, 108)
        Me.T_MO_Serial.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MO_Serial.Name = "T_MO_Serial"
        Me.T_MO_Serial.Size = New System.Drawing.Size(178, 26)
        Me.T_MO_Serial.TabIndex = 18690
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(14, 84)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(14, 108)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 14.2!)
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1270, 695)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(276, 62)
        Me.B_Close1.TabIndex = 2008
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(530, 86)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(141, 20)
        Me.Label19.TabIndex = 1875
        Me.Label19.Text = "FILTER BY RM#"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_Search_Remodel
        '
        Me.B_Search_Remodel.BackColor = System.Drawing.Color.Gray
        Me.B_Search_Remodel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search_Remodel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search_Remodel.FlatAppearance.BorderSize = 0
        Me.B_Search_Remodel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search_Remodel.Font = New System.Drawing.Font("Gotham Bold", 14.2!)
        Me.B_Search_Remodel.ForeColor = System.Drawing.Color.White
        Me.B_Search_Remodel.Location = New System.Drawing.Point(970, 59)
        Me.B_Search_Remodel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search_Remodel.Name = "B_Search_Remodel"
        Me.B_Search_Remodel.Size = New System.Drawing.Size(232, 62)
        Me.B_Search_Remodel.TabIndex = 2007
        Me.B_Search_Remodel.Text = "SEARCH"
        Me.B_Search_Remodel.UseVisualStyleBackColor = False
        '
        'T_MO_Reference
        '
        Me.T_MO_Reference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MO_Reference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MO_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MO_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_MO_Reference.Location = New System.Drawing.Point(530, 108)
        Me.T_MO_Reference.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MO_Reference.Name = "T_MO_Reference"
        Me.T_MO_Reference.Size = New System.Drawing.Size(176, 26)
        Me.T_MO_Reference.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(530, 18)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(232, 20)
        Me.Label18.TabIndex = 1873
        Me.Label18.Text = "FILTER BY NAME/MOBILE"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(530, 45)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(364, 26)
        Me.T_Name_Mobile.TabIndex = 1
        '
        'B_New_REMODEL
        '
        Me.B_New_REMODEL.BackColor = System.Drawing.Color.Gray
        Me.B_New_REMODEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New_REMODEL.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New_REMODEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New_REMODEL.Font = New System.Drawing.Font("Gotham Bold", 14.2!)
        Me.B_New_REMODEL.ForeColor = System.Drawing.Color.White
        Me.B_New_REMODEL.Location = New System.Drawing.Point(1270, 59)
        Me.B_New_REMODEL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_New_REMODEL.Name = "B_New_REMODEL"
        Me.B_New_REMODEL.Size = New System.Drawing.Size(276, 62)
        Me.B_New_REMODEL.TabIndex = 4
        Me.B_New_REMODEL.Text = "NEW ORDER"
        Me.B_New_REMODEL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New_REMODEL.UseCompatibleTextRendering = True
        Me.B_New_REMODEL.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(466, 36)
        Me.Label7.TabIndex = 1863
        Me.Label7.Text = "PENDING REMODEL ORDERS"
        '
        'DG_Products
        '
        Me.DG_Products.BackgroundColor = System.Drawing.Color.White
        Me.DG_Products.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Products.ColumnHeadersHeight = 40
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Products.DefaultCellStyle = DataGridViewCellStyle40
        Me.DG_Products.Location = New System.Drawing.Point(5, 153)
        Me.DG_Products.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.RowHeadersVisible = False
        Me.DG_Products.RowHeadersWidth = 57
        Me.DG_Products.RowTemplate.Height = 80
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Products.Size = New System.Drawing.Size(1473, 490)
        Me.DG_Products.TabIndex = 1862
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Case"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Case"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 83
        '
        'TP_Details
        '
        Me.TP_Details.Controls.Add(Me.CB_S_Employee)
        Me.TP_Details.Controls.Add(Me.B_Back)
        Me.TP_Details.Controls.Add(Me.P_Product)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Controls.Add(Me.B_Delete_Product)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Details.Size = New System.Drawing.Size(1899, 996)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Rmodel Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'CB_S_Employee
        '
        Me.CB_S_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Employee.FormattingEnabled = True
        Me.CB_S_Employee.Location = New System.Drawing.Point(1479, 123)
        Me.CB_S_Employee.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Employee.Name = "CB_S_Employee"
        Me.CB_S_Employee.Size = New System.Drawing.Size(232, 28)
        Me.CB_S_Employee.TabIndex = 2030
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Back.FlatAppearance.BorderSize = 0
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1753, 43)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(113, 52)
        Me.B_Back.TabIndex = 18657
        Me.B_Back.Text = "BACK"
        Me.B_Back.UseVisualStyleBackColor = True
        '
        'P_Product
        '
        Me.P_Product.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Product.Controls.Add(Me.Label27)
        Me.P_Product.Controls.Add(Me.DG_Summary)
        Me.P_Product.Controls.Add(Me.TC_ROW_Materlia)
        Me.P_Product.Controls.Add(Me.P_Product_Totals)
        Me.P_Product.Location = New System.Drawing.Point(11, 220)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1877, 747)
        Me.P_Product.TabIndex = 603
        Me.P_Product.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 13.2!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(1377, 76)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(228, 26)
        Me.Label27.TabIndex = 77867
        Me.Label27.Text = "BILLING SUMMARY"
        '
        'DG_Summary
        '
        Me.DG_Summary.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Summary.BackgroundColor = System.Drawing.Color.White
        Me.DG_Summary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Summary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Summary.DefaultCellStyle = DataGridViewCellStyle41
        Me.DG_Summary.Location = New System.Drawing.Point(1373, 116)
        Me.DG_Summary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Summary.Name = "DG_Summary"
        Me.DG_Summary.RowHeadersVisible = False
        Me.DG_Summary.RowHeadersWidth = 57
        Me.DG_Summary.RowTemplate.Height = 40
        Me.DG_Summary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Summary.Size = New System.Drawing.Size(497, 350)
        Me.DG_Summary.TabIndex = 77862
        '
        'TC_ROW_Materlia
        '
        Me.TC_ROW_Materlia.Controls.Add(Me.TP_Row_Material)
        Me.TC_ROW_Materlia.Controls.Add(Me.TP_Stones)
        Me.TC_ROW_Materlia.Controls.Add(Me.TabPage1)
        Me.TC_ROW_Materlia.Location = New System.Drawing.Point(12, 13)
        Me.TC_ROW_Materlia.Name = "TC_ROW_Materlia"
        Me.TC_ROW_Materlia.SelectedIndex = 0
        Me.TC_ROW_Materlia.Size = New System.Drawing.Size(1349, 464)
        Me.TC_ROW_Materlia.TabIndex = 1887
        '
        'TP_Row_Material
        '
        Me.TP_Row_Material.BackColor = System.Drawing.Color.White
        Me.TP_Row_Material.Controls.Add(Me.B_UPDATE_ROW)
        Me.TP_Row_Material.Controls.Add(Me.B_DELETE_ROW)
        Me.TP_Row_Material.Controls.Add(Me.Label26)
        Me.TP_Row_Material.Controls.Add(Me.T_Selling_Price_Gold)
        Me.TP_Row_Material.Controls.Add(Me.DG_GOLD)
        Me.TP_Row_Material.Controls.Add(Me.B_Gold_Add)
        Me.TP_Row_Material.Controls.Add(Me.BP_Gold_Import)
        Me.TP_Row_Material.Controls.Add(Me.Label5)
        Me.TP_Row_Material.Controls.Add(Me.T_Cost_Price_Gold)
        Me.TP_Row_Material.Controls.Add(Me.Label4)
        Me.TP_Row_Material.Controls.Add(Me.T_Weight)
        Me.TP_Row_Material.Controls.Add(Me.CB_Stock_Type)
        Me.TP_Row_Material.Controls.Add(Me.Label42)
        Me.TP_Row_Material.Controls.Add(Me.Panel1)
        Me.TP_Row_Material.Location = New System.Drawing.Point(4, 25)
        Me.TP_Row_Material.Name = "TP_Row_Material"
        Me.TP_Row_Material.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Row_Material.Size = New System.Drawing.Size(1341, 435)
        Me.TP_Row_Material.TabIndex = 0
        Me.TP_Row_Material.Text = "Row Material"
        '
        'B_UPDATE_ROW
        '
        Me.B_UPDATE_ROW.BackColor = System.Drawing.Color.Gray
        Me.B_UPDATE_ROW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_UPDATE_ROW.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_UPDATE_ROW.FlatAppearance.BorderSize = 0
        Me.B_UPDATE_ROW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_UPDATE_ROW.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_UPDATE_ROW.ForeColor = System.Drawing.Color.White
        Me.B_UPDATE_ROW.Location = New System.Drawing.Point(1006, 57)
        Me.B_UPDATE_ROW.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_UPDATE_ROW.Name = "B_UPDATE_ROW"
        Me.B_UPDATE_ROW.Size = New System.Drawing.Size(142, 52)
        Me.B_UPDATE_ROW.TabIndex = 77859
        Me.B_UPDATE_ROW.Text = "UPDATE"
        Me.B_UPDATE_ROW.UseVisualStyleBackColor = True
        Me.B_UPDATE_ROW.Visible = False
        '
        'B_DELETE_ROW
        '
        Me.B_DELETE_ROW.BackColor = System.Drawing.Color.Gray
        Me.B_DELETE_ROW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DELETE_ROW.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_DELETE_ROW.FlatAppearance.BorderSize = 0
        Me.B_DELETE_ROW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DELETE_ROW.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DELETE_ROW.ForeColor = System.Drawing.Color.White
        Me.B_DELETE_ROW.Location = New System.Drawing.Point(1174, 55)
        Me.B_DELETE_ROW.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_DELETE_ROW.Name = "B_DELETE_ROW"
        Me.B_DELETE_ROW.Size = New System.Drawing.Size(142, 52)
        Me.B_DELETE_ROW.TabIndex = 77858
        Me.B_DELETE_ROW.Text = "DELETE"
        Me.B_DELETE_ROW.UseVisualStyleBackColor = True
        Me.B_DELETE_ROW.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(513, 55)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(143, 20)
        Me.Label26.TabIndex = 77857
        Me.Label26.Text = "SELLING PRICE"
        '
        'T_Selling_Price_Gold
        '
        Me.T_Selling_Price_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Gold.Location = New System.Drawing.Point(517, 79)
        Me.T_Selling_Price_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_Gold.Name = "T_Selling_Price_Gold"
        Me.T_Selling_Price_Gold.Size = New System.Drawing.Size(139, 26)
        Me.T_Selling_Price_Gold.TabIndex = 77856
        Me.T_Selling_Price_Gold.Text = "0"
        '
        'DG_GOLD
        '
        Me.DG_GOLD.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_GOLD.BackgroundColor = System.Drawing.Color.White
        Me.DG_GOLD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_GOLD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_GOLD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_GOLD.DefaultCellStyle = DataGridViewCellStyle42
        Me.DG_GOLD.Location = New System.Drawing.Point(10, 122)
        Me.DG_GOLD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_GOLD.Name = "DG_GOLD"
        Me.DG_GOLD.RowHeadersVisible = False
        Me.DG_GOLD.RowHeadersWidth = 57
        Me.DG_GOLD.RowTemplate.Height = 40
        Me.DG_GOLD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_GOLD.Size = New System.Drawing.Size(1306, 295)
        Me.DG_GOLD.TabIndex = 77855
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "SELECT"
        Me.DataGridViewButtonColumn1.MinimumWidth = 7
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "SELECT"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 67
        '
        'B_Gold_Add
        '
        Me.B_Gold_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Gold_Add.FlatAppearance.BorderSize = 0
        Me.B_Gold_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Add.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Gold_Add.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Add.Location = New System.Drawing.Point(703, 57)
        Me.B_Gold_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Gold_Add.Name = "B_Gold_Add"
        Me.B_Gold_Add.Size = New System.Drawing.Size(142, 52)
        Me.B_Gold_Add.TabIndex = 77854
        Me.B_Gold_Add.Text = "ADD"
        Me.B_Gold_Add.UseVisualStyleBackColor = True
        '
        'BP_Gold_Import
        '
        Me.BP_Gold_Import.BackColor = System.Drawing.Color.Transparent
        Me.BP_Gold_Import.BackgroundImage = CType(resources.GetObject("BP_Gold_Import.BackgroundImage"), System.Drawing.Image)
        Me.BP_Gold_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Gold_Import.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Gold_Import.FlatAppearance.BorderSize = 0
        Me.BP_Gold_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Gold_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Gold_Import.ForeColor = System.Drawing.Color.White
        Me.BP_Gold_Import.Location = New System.Drawing.Point(900, 42)
        Me.BP_Gold_Import.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Gold_Import.Name = "BP_Gold_Import"
        Me.BP_Gold_Import.Size = New System.Drawing.Size(74, 72)
        Me.BP_Gold_Import.TabIndex = 77853
        Me.BP_Gold_Import.UseVisualStyleBackColor = False
        Me.BP_Gold_Import.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(341, 57)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 77850
        Me.Label5.Text = "COST PRICE"
        '
        'T_Cost_Price_Gold
        '
        Me.T_Cost_Price_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Gold.Location = New System.Drawing.Point(345, 81)
        Me.T_Cost_Price_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Gold.Name = "T_Cost_Price_Gold"
        Me.T_Cost_Price_Gold.Size = New System.Drawing.Size(129, 26)
        Me.T_Cost_Price_Gold.TabIndex = 77849
        Me.T_Cost_Price_Gold.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(174, 57)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 20)
        Me.Label4.TabIndex = 77848
        Me.Label4.Text = "WEIGHT"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(170, 81)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(129, 26)
        Me.T_Weight.TabIndex = 77845
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "Titanium", "Leather", "Silicone", "Rubber", "Plastic", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(12, 79)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(129, 28)
        Me.CB_Stock_Type.TabIndex = 77846
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(11, 52)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(54, 20)
        Me.Label42.TabIndex = 77847
        Me.Label42.Text = "TYPE"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RB_G_Stock_Material)
        Me.Panel1.Controls.Add(Me.RB_G_Own_Material)
        Me.Panel1.Location = New System.Drawing.Point(11, 5)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(391, 35)
        Me.Panel1.TabIndex = 18704
        '
        'RB_G_Stock_Material
        '
        Me.RB_G_Stock_Material.AutoSize = True
        Me.RB_G_Stock_Material.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_G_Stock_Material.ForeColor = System.Drawing.Color.Black
        Me.RB_G_Stock_Material.Location = New System.Drawing.Point(176, 6)
        Me.RB_G_Stock_Material.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_G_Stock_Material.Name = "RB_G_Stock_Material"
        Me.RB_G_Stock_Material.Size = New System.Drawing.Size(203, 24)
        Me.RB_G_Stock_Material.TabIndex = 4
        Me.RB_G_Stock_Material.TabStop = True
        Me.RB_G_Stock_Material.Text = "From Stock Material"
        Me.RB_G_Stock_Material.UseVisualStyleBackColor = True
        '
        'RB_G_Own_Material
        '
        Me.RB_G_Own_Material.AutoSize = True
        Me.RB_G_Own_Material.Checked = True
        Me.RB_G_Own_Material.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_G_Own_Material.ForeColor = System.Drawing.Color.Black
        Me.RB_G_Own_Material.Location = New System.Drawing.Point(7, 6)
        Me.RB_G_Own_Material.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_G_Own_Material.Name = "RB_G_Own_Material"
        Me.RB_G_Own_Material.Size = New System.Drawing.Size(144, 24)
        Me.RB_G_Own_Material.TabIndex = 3
        Me.RB_G_Own_Material.TabStop = True
        Me.RB_G_Own_Material.Text = "Own Material"
        Me.RB_G_Own_Material.UseVisualStyleBackColor = True
        '
        'TP_Stones
        '
        Me.TP_Stones.Controls.Add(Me.DG_Gems)
        Me.TP_Stones.Controls.Add(Me.Panel3)
        Me.TP_Stones.Controls.Add(Me.Panel2)
        Me.TP_Stones.Location = New System.Drawing.Point(4, 25)
        Me.TP_Stones.Name = "TP_Stones"
        Me.TP_Stones.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Stones.Size = New System.Drawing.Size(1341, 435)
        Me.TP_Stones.TabIndex = 1
        Me.TP_Stones.Text = "Gems & Stones"
        Me.TP_Stones.UseVisualStyleBackColor = True
        '
        'DG_Gems
        '
        Me.DG_Gems.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Gems.BackgroundColor = System.Drawing.Color.White
        Me.DG_Gems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Gems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Gems.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Gems.DefaultCellStyle = DataGridViewCellStyle43
        Me.DG_Gems.Location = New System.Drawing.Point(10, 196)
        Me.DG_Gems.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Gems.Name = "DG_Gems"
        Me.DG_Gems.RowHeadersVisible = False
        Me.DG_Gems.RowHeadersWidth = 57
        Me.DG_Gems.RowTemplate.Height = 40
        Me.DG_Gems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Gems.Size = New System.Drawing.Size(1302, 232)
        Me.DG_Gems.TabIndex = 77856
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "SELECT"
        Me.DataGridViewButtonColumn2.MinimumWidth = 7
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "SELECT"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 67
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.B_Update_Gems)
        Me.Panel3.Controls.Add(Me.B_Delete_Gems)
        Me.Panel3.Controls.Add(Me.T_Selling_Price_Stones)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.BP_Gems_Import)
        Me.Panel3.Controls.Add(Me.T_Cost_Price_Stones)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.CB_Approximate_Weight)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.T_Dimensions)
        Me.Panel3.Controls.Add(Me.CB_Stone_Name)
        Me.Panel3.Controls.Add(Me.Label105)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.T_Stones_Count)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.CB_Color)
        Me.Panel3.Controls.Add(Me.CB_Clarity)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.T_Certificate_Number)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.T_Carat)
        Me.Panel3.Controls.Add(Me.CB_Cut)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.B_Add)
        Me.Panel3.Location = New System.Drawing.Point(10, 49)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1325, 140)
        Me.Panel3.TabIndex = 18829
        '
        'B_Update_Gems
        '
        Me.B_Update_Gems.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Gems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Gems.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Gems.FlatAppearance.BorderSize = 0
        Me.B_Update_Gems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Gems.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Gems.ForeColor = System.Drawing.Color.White
        Me.B_Update_Gems.Location = New System.Drawing.Point(1084, 74)
        Me.B_Update_Gems.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Gems.Name = "B_Update_Gems"
        Me.B_Update_Gems.Size = New System.Drawing.Size(112, 50)
        Me.B_Update_Gems.TabIndex = 77861
        Me.B_Update_Gems.Text = "UPDATE"
        Me.B_Update_Gems.UseVisualStyleBackColor = True
        Me.B_Update_Gems.Visible = False
        '
        'B_Delete_Gems
        '
        Me.B_Delete_Gems.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Gems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Gems.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Gems.FlatAppearance.BorderSize = 0
        Me.B_Delete_Gems.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Gems.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Gems.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Gems.Location = New System.Drawing.Point(1206, 74)
        Me.B_Delete_Gems.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Gems.Name = "B_Delete_Gems"
        Me.B_Delete_Gems.Size = New System.Drawing.Size(112, 50)
        Me.B_Delete_Gems.TabIndex = 77860
        Me.B_Delete_Gems.Text = "DELETE"
        Me.B_Delete_Gems.UseVisualStyleBackColor = True
        Me.B_Delete_Gems.Visible = False
        '
        'T_Selling_Price_Stones
        '
        Me.T_Selling_Price_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Stones.Location = New System.Drawing.Point(574, 95)
        Me.T_Selling_Price_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Price_Stones.Name = "T_Selling_Price_Stones"
        Me.T_Selling_Price_Stones.Size = New System.Drawing.Size(146, 26)
        Me.T_Selling_Price_Stones.TabIndex = 109
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(570, 71)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(146, 20)
        Me.Label25.TabIndex = 18852
        Me.Label25.Text = "TOTAL SELLING"
        '
        'BP_Gems_Import
        '
        Me.BP_Gems_Import.BackColor = System.Drawing.Color.White
        Me.BP_Gems_Import.BackgroundImage = CType(resources.GetObject("BP_Gems_Import.BackgroundImage"), System.Drawing.Image)
        Me.BP_Gems_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Gems_Import.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Gems_Import.FlatAppearance.BorderSize = 0
        Me.BP_Gems_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Gems_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Gems_Import.ForeColor = System.Drawing.Color.White
        Me.BP_Gems_Import.Location = New System.Drawing.Point(1185, 8)
        Me.BP_Gems_Import.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Gems_Import.Name = "BP_Gems_Import"
        Me.BP_Gems_Import.Size = New System.Drawing.Size(50, 53)
        Me.BP_Gems_Import.TabIndex = 18830
        Me.BP_Gems_Import.UseVisualStyleBackColor = False
        '
        'T_Cost_Price_Stones
        '
        Me.T_Cost_Price_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Stones.Location = New System.Drawing.Point(426, 95)
        Me.T_Cost_Price_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cost_Price_Stones.Name = "T_Cost_Price_Stones"
        Me.T_Cost_Price_Stones.Size = New System.Drawing.Size(130, 26)
        Me.T_Cost_Price_Stones.TabIndex = 108
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(422, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 20)
        Me.Label10.TabIndex = 18850
        Me.Label10.Text = "TOTAL COST"
        '
        'CB_Approximate_Weight
        '
        Me.CB_Approximate_Weight.BackColor = System.Drawing.Color.Gray
        Me.CB_Approximate_Weight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Approximate_Weight.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Approximate_Weight.ForeColor = System.Drawing.Color.White
        Me.CB_Approximate_Weight.Location = New System.Drawing.Point(739, 77)
        Me.CB_Approximate_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Approximate_Weight.Name = "CB_Approximate_Weight"
        Me.CB_Approximate_Weight.Size = New System.Drawing.Size(186, 48)
        Me.CB_Approximate_Weight.TabIndex = 110
        Me.CB_Approximate_Weight.Text = "APPROXIMATE WEIGHT"
        Me.CB_Approximate_Weight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Approximate_Weight.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(0, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 20)
        Me.Label11.TabIndex = 18843
        Me.Label11.Text = "DIMENSIONS"
        '
        'T_Dimensions
        '
        Me.T_Dimensions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Dimensions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Dimensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Dimensions.ForeColor = System.Drawing.Color.Black
        Me.T_Dimensions.Location = New System.Drawing.Point(4, 95)
        Me.T_Dimensions.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Dimensions.Name = "T_Dimensions"
        Me.T_Dimensions.Size = New System.Drawing.Size(194, 26)
        Me.T_Dimensions.TabIndex = 106
        '
        'CB_Stone_Name
        '
        Me.CB_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Name.FormattingEnabled = True
        Me.CB_Stone_Name.Location = New System.Drawing.Point(809, 34)
        Me.CB_Stone_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stone_Name.Name = "CB_Stone_Name"
        Me.CB_Stone_Name.Size = New System.Drawing.Size(279, 28)
        Me.CB_Stone_Name.TabIndex = 105
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(815, 8)
        Me.Label105.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(189, 20)
        Me.Label105.TabIndex = 18841
        Me.Label105.Text = "STONE NAME / TYPE"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(535, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 20)
        Me.Label13.TabIndex = 18838
        Me.Label13.Text = "COLOR"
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
        Me.T_Stones_Count.Size = New System.Drawing.Size(95, 26)
        Me.T_Stones_Count.TabIndex = 104
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(364, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 20)
        Me.Label14.TabIndex = 18837
        Me.Label14.Text = "CLARITY"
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
        Me.CB_Color.TabIndex = 103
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
        Me.CB_Clarity.TabIndex = 102
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(689, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 20)
        Me.Label15.TabIndex = 18839
        Me.Label15.Text = "# STONES"
        '
        'T_Certificate_Number
        '
        Me.T_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Certificate_Number.Location = New System.Drawing.Point(223, 95)
        Me.T_Certificate_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Certificate_Number.Name = "T_Certificate_Number"
        Me.T_Certificate_Number.Size = New System.Drawing.Size(184, 26)
        Me.T_Certificate_Number.TabIndex = 107
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(219, 71)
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
        Me.T_Carat.TabIndex = 100
        '
        'CB_Cut
        '
        Me.CB_Cut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Cut.FormattingEnabled = True
        Me.CB_Cut.Items.AddRange(New Object() {"Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rose", "Round", "Sheild", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_Cut.Location = New System.Drawing.Point(165, 32)
        Me.CB_Cut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Cut.Name = "CB_Cut"
        Me.CB_Cut.Size = New System.Drawing.Size(173, 28)
        Me.CB_Cut.TabIndex = 101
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
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(942, 75)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(112, 50)
        Me.B_Add.TabIndex = 111
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RB_ST_Stock_Material)
        Me.Panel2.Controls.Add(Me.RB_ST_Own_Material)
        Me.Panel2.Location = New System.Drawing.Point(10, 14)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(408, 35)
        Me.Panel2.TabIndex = 18705
        '
        'RB_ST_Stock_Material
        '
        Me.RB_ST_Stock_Material.AutoSize = True
        Me.RB_ST_Stock_Material.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_ST_Stock_Material.ForeColor = System.Drawing.Color.Black
        Me.RB_ST_Stock_Material.Location = New System.Drawing.Point(192, 6)
        Me.RB_ST_Stock_Material.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_ST_Stock_Material.Name = "RB_ST_Stock_Material"
        Me.RB_ST_Stock_Material.Size = New System.Drawing.Size(203, 24)
        Me.RB_ST_Stock_Material.TabIndex = 4
        Me.RB_ST_Stock_Material.TabStop = True
        Me.RB_ST_Stock_Material.Text = "From Stock Material"
        Me.RB_ST_Stock_Material.UseVisualStyleBackColor = True
        '
        'RB_ST_Own_Material
        '
        Me.RB_ST_Own_Material.AutoSize = True
        Me.RB_ST_Own_Material.Checked = True
        Me.RB_ST_Own_Material.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_ST_Own_Material.ForeColor = System.Drawing.Color.Black
        Me.RB_ST_Own_Material.Location = New System.Drawing.Point(7, 6)
        Me.RB_ST_Own_Material.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_ST_Own_Material.Name = "RB_ST_Own_Material"
        Me.RB_ST_Own_Material.Size = New System.Drawing.Size(144, 24)
        Me.RB_ST_Own_Material.TabIndex = 3
        Me.RB_ST_Own_Material.TabStop = True
        Me.RB_ST_Own_Material.Text = "Own Material"
        Me.RB_ST_Own_Material.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.B_Update_Other)
        Me.TabPage1.Controls.Add(Me.B_Delete_Other)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.T_Selling_Price_Services)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.T_Cost_Price_Services)
        Me.TabPage1.Controls.Add(Me.T_Services_Description)
        Me.TabPage1.Controls.Add(Me.CB_Type_Of_Service)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.DG_Other)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.B_Services_Add)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1341, 435)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Other Jobs & Services"
        '
        'B_Update_Other
        '
        Me.B_Update_Other.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Other.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Other.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Other.FlatAppearance.BorderSize = 0
        Me.B_Update_Other.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Other.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Other.ForeColor = System.Drawing.Color.White
        Me.B_Update_Other.Location = New System.Drawing.Point(979, 82)
        Me.B_Update_Other.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Other.Name = "B_Update_Other"
        Me.B_Update_Other.Size = New System.Drawing.Size(129, 60)
        Me.B_Update_Other.TabIndex = 77868
        Me.B_Update_Other.Text = "UPDATE"
        Me.B_Update_Other.UseVisualStyleBackColor = True
        Me.B_Update_Other.Visible = False
        '
        'B_Delete_Other
        '
        Me.B_Delete_Other.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Other.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Other.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Other.FlatAppearance.BorderSize = 0
        Me.B_Delete_Other.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Other.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Other.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Other.Location = New System.Drawing.Point(1126, 83)
        Me.B_Delete_Other.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Other.Name = "B_Delete_Other"
        Me.B_Delete_Other.Size = New System.Drawing.Size(131, 60)
        Me.B_Delete_Other.TabIndex = 77867
        Me.B_Delete_Other.Text = "DELETE"
        Me.B_Delete_Other.UseVisualStyleBackColor = True
        Me.B_Delete_Other.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(975, 23)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(143, 20)
        Me.Label24.TabIndex = 77866
        Me.Label24.Text = "SELLING PRICE"
        '
        'T_Selling_Price_Services
        '
        Me.T_Selling_Price_Services.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Services.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Services.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Services.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Services.Location = New System.Drawing.Point(979, 49)
        Me.T_Selling_Price_Services.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_Services.Name = "T_Selling_Price_Services"
        Me.T_Selling_Price_Services.Size = New System.Drawing.Size(129, 26)
        Me.T_Selling_Price_Services.TabIndex = 77865
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(825, 22)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(116, 20)
        Me.Label23.TabIndex = 77864
        Me.Label23.Text = "COST PRICE"
        '
        'T_Cost_Price_Services
        '
        Me.T_Cost_Price_Services.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Services.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Services.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Services.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Services.Location = New System.Drawing.Point(829, 48)
        Me.T_Cost_Price_Services.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Services.Name = "T_Cost_Price_Services"
        Me.T_Cost_Price_Services.Size = New System.Drawing.Size(129, 26)
        Me.T_Cost_Price_Services.TabIndex = 77863
        '
        'T_Services_Description
        '
        Me.T_Services_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Services_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Services_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Services_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Services_Description.Location = New System.Drawing.Point(324, 48)
        Me.T_Services_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Services_Description.Multiline = True
        Me.T_Services_Description.Name = "T_Services_Description"
        Me.T_Services_Description.Size = New System.Drawing.Size(474, 82)
        Me.T_Services_Description.TabIndex = 77862
        '
        'CB_Type_Of_Service
        '
        Me.CB_Type_Of_Service.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Of_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Of_Service.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Of_Service.FormattingEnabled = True
        Me.CB_Type_Of_Service.Location = New System.Drawing.Point(11, 48)
        Me.CB_Type_Of_Service.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Type_Of_Service.Name = "CB_Type_Of_Service"
        Me.CB_Type_Of_Service.Size = New System.Drawing.Size(304, 28)
        Me.CB_Type_Of_Service.TabIndex = 77859
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(17, 22)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 20)
        Me.Label9.TabIndex = 77860
        Me.Label9.Text = "SERVICE TYPE"
        '
        'DG_Other
        '
        Me.DG_Other.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Other.BackgroundColor = System.Drawing.Color.White
        Me.DG_Other.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Other.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Other.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn3})
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Other.DefaultCellStyle = DataGridViewCellStyle44
        Me.DG_Other.Location = New System.Drawing.Point(10, 165)
        Me.DG_Other.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Other.Name = "DG_Other"
        Me.DG_Other.RowHeadersVisible = False
        Me.DG_Other.RowHeadersWidth = 57
        Me.DG_Other.RowTemplate.Height = 40
        Me.DG_Other.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Other.Size = New System.Drawing.Size(1302, 263)
        Me.DG_Other.TabIndex = 77861
        '
        'DataGridViewButtonColumn3
        '
        Me.DataGridViewButtonColumn3.HeaderText = "SELECT"
        Me.DataGridViewButtonColumn3.MinimumWidth = 7
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.Text = "SELECT"
        Me.DataGridViewButtonColumn3.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn3.Width = 67
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(320, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(208, 20)
        Me.Label22.TabIndex = 77858
        Me.Label22.Text = "DESCRIPTION / NOTES"
        '
        'B_Services_Add
        '
        Me.B_Services_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Services_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Services_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Services_Add.FlatAppearance.BorderSize = 0
        Me.B_Services_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Services_Add.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Services_Add.ForeColor = System.Drawing.Color.White
        Me.B_Services_Add.Location = New System.Drawing.Point(829, 82)
        Me.B_Services_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Services_Add.Name = "B_Services_Add"
        Me.B_Services_Add.Size = New System.Drawing.Size(129, 60)
        Me.B_Services_Add.TabIndex = 77857
        Me.B_Services_Add.Text = "ADD"
        Me.B_Services_Add.UseVisualStyleBackColor = False
        '
        'P_Product_Totals
        '
        Me.P_Product_Totals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Product_Totals.Controls.Add(Me.CB_Custom_Order)
        Me.P_Product_Totals.Controls.Add(Me.P_VAT)
        Me.P_Product_Totals.Controls.Add(Me.CB_Valuation)
        Me.P_Product_Totals.Controls.Add(Me.B_PUSH_SALES)
        Me.P_Product_Totals.Controls.Add(Me.CB_Send_EMAIL)
        Me.P_Product_Totals.Controls.Add(Me.CB_Send_Whatsapp)
        Me.P_Product_Totals.Controls.Add(Me.P_SMS)
        Me.P_Product_Totals.Controls.Add(Me.B_Save_Close)
        Me.P_Product_Totals.Controls.Add(Me.PB_QR_CODE)
        Me.P_Product_Totals.Controls.Add(Me.CB_Send_SMS)
        Me.P_Product_Totals.Controls.Add(Me.DG_DROP)
        Me.P_Product_Totals.Controls.Add(Me.DG_Temp)
        Me.P_Product_Totals.Controls.Add(Me.T_Total_Selling_Price)
        Me.P_Product_Totals.Controls.Add(Me.Label6)
        Me.P_Product_Totals.Controls.Add(Me.T_Total_Cost_Price)
        Me.P_Product_Totals.Controls.Add(Me.Label1)
        Me.P_Product_Totals.Controls.Add(Me.Label33)
        Me.P_Product_Totals.Controls.Add(Me.CB_Product_Status)
        Me.P_Product_Totals.Location = New System.Drawing.Point(5, 484)
        Me.P_Product_Totals.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product_Totals.Name = "P_Product_Totals"
        Me.P_Product_Totals.Size = New System.Drawing.Size(1740, 233)
        Me.P_Product_Totals.TabIndex = 1886
        Me.P_Product_Totals.Visible = False
        '
        'CB_Custom_Order
        '
        Me.CB_Custom_Order.BackColor = System.Drawing.Color.Gray
        Me.CB_Custom_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Custom_Order.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Custom_Order.ForeColor = System.Drawing.Color.White
        Me.CB_Custom_Order.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Custom_Order.Location = New System.Drawing.Point(654, 76)
        Me.CB_Custom_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Custom_Order.Name = "CB_Custom_Order"
        Me.CB_Custom_Order.Size = New System.Drawing.Size(205, 94)
        Me.CB_Custom_Order.TabIndex = 77845
        Me.CB_Custom_Order.Text = "CUSTOM ORDER"
        Me.CB_Custom_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Custom_Order.UseVisualStyleBackColor = True
        '
        'P_VAT
        '
        Me.P_VAT.Controls.Add(Me.T_Total_VAT)
        Me.P_VAT.Controls.Add(Me.L_VAT)
        Me.P_VAT.Controls.Add(Me.L_Total_TTC)
        Me.P_VAT.Controls.Add(Me.T_Total_TTC)
        Me.P_VAT.Location = New System.Drawing.Point(6, 93)
        Me.P_VAT.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_VAT.Name = "P_VAT"
        Me.P_VAT.Size = New System.Drawing.Size(461, 77)
        Me.P_VAT.TabIndex = 77844
        Me.P_VAT.Visible = False
        '
        'T_Total_VAT
        '
        Me.T_Total_VAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_VAT.Location = New System.Drawing.Point(4, 29)
        Me.T_Total_VAT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_VAT.Name = "T_Total_VAT"
        Me.T_Total_VAT.ReadOnly = True
        Me.T_Total_VAT.Size = New System.Drawing.Size(197, 26)
        Me.T_Total_VAT.TabIndex = 77837
        Me.T_Total_VAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_VAT
        '
        Me.L_VAT.AutoSize = True
        Me.L_VAT.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.L_VAT.ForeColor = System.Drawing.Color.Black
        Me.L_VAT.Location = New System.Drawing.Point(9, 5)
        Me.L_VAT.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_VAT.Name = "L_VAT"
        Me.L_VAT.Size = New System.Drawing.Size(43, 20)
        Me.L_VAT.TabIndex = 77838
        Me.L_VAT.Text = "TAX"
        '
        'L_Total_TTC
        '
        Me.L_Total_TTC.AutoSize = True
        Me.L_Total_TTC.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.L_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Total_TTC.Location = New System.Drawing.Point(216, 5)
        Me.L_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_TTC.Name = "L_Total_TTC"
        Me.L_Total_TTC.Size = New System.Drawing.Size(104, 20)
        Me.L_Total_TTC.TabIndex = 77840
        Me.L_Total_TTC.Text = "TOTAL TTC"
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.Location = New System.Drawing.Point(216, 29)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.ReadOnly = True
        Me.T_Total_TTC.Size = New System.Drawing.Size(233, 26)
        Me.T_Total_TTC.TabIndex = 77839
        Me.T_Total_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Valuation
        '
        Me.CB_Valuation.BackColor = System.Drawing.Color.Gray
        Me.CB_Valuation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Valuation.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Valuation.ForeColor = System.Drawing.Color.White
        Me.CB_Valuation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Valuation.Location = New System.Drawing.Point(475, 80)
        Me.CB_Valuation.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Valuation.Name = "CB_Valuation"
        Me.CB_Valuation.Size = New System.Drawing.Size(169, 90)
        Me.CB_Valuation.TabIndex = 77843
        Me.CB_Valuation.Text = "PUSH TO VALUATION"
        Me.CB_Valuation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Valuation.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Valuation.UseVisualStyleBackColor = True
        '
        'B_PUSH_SALES
        '
        Me.B_PUSH_SALES.BackColor = System.Drawing.Color.Gray
        Me.B_PUSH_SALES.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_PUSH_SALES.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_PUSH_SALES.FlatAppearance.BorderSize = 0
        Me.B_PUSH_SALES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PUSH_SALES.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PUSH_SALES.ForeColor = System.Drawing.Color.White
        Me.B_PUSH_SALES.Location = New System.Drawing.Point(1098, 80)
        Me.B_PUSH_SALES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_PUSH_SALES.Name = "B_PUSH_SALES"
        Me.B_PUSH_SALES.Size = New System.Drawing.Size(170, 96)
        Me.B_PUSH_SALES.TabIndex = 77842
        Me.B_PUSH_SALES.Text = "SAVE && PUSH TO SALES"
        Me.B_PUSH_SALES.UseVisualStyleBackColor = True
        '
        'CB_Send_EMAIL
        '
        Me.CB_Send_EMAIL.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_EMAIL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_EMAIL.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_EMAIL.ForeColor = System.Drawing.Color.White
        Me.CB_Send_EMAIL.Location = New System.Drawing.Point(946, 7)
        Me.CB_Send_EMAIL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_EMAIL.Name = "CB_Send_EMAIL"
        Me.CB_Send_EMAIL.Size = New System.Drawing.Size(99, 24)
        Me.CB_Send_EMAIL.TabIndex = 77841
        Me.CB_Send_EMAIL.Text = "EMAIL"
        Me.CB_Send_EMAIL.UseVisualStyleBackColor = True
        Me.CB_Send_EMAIL.Visible = False
        '
        'CB_Send_Whatsapp
        '
        Me.CB_Send_Whatsapp.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_Whatsapp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_Whatsapp.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_Whatsapp.ForeColor = System.Drawing.Color.White
        Me.CB_Send_Whatsapp.Location = New System.Drawing.Point(789, 6)
        Me.CB_Send_Whatsapp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_Whatsapp.Name = "CB_Send_Whatsapp"
        Me.CB_Send_Whatsapp.Size = New System.Drawing.Size(147, 24)
        Me.CB_Send_Whatsapp.TabIndex = 18657
        Me.CB_Send_Whatsapp.Text = "WHATSAPP"
        Me.CB_Send_Whatsapp.UseVisualStyleBackColor = True
        Me.CB_Send_Whatsapp.Visible = False
        '
        'P_SMS
        '
        Me.P_SMS.Controls.Add(Me.RB_Total_Balance)
        Me.P_SMS.Controls.Add(Me.RB_Pickup)
        Me.P_SMS.Location = New System.Drawing.Point(669, 37)
        Me.P_SMS.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_SMS.Name = "P_SMS"
        Me.P_SMS.Size = New System.Drawing.Size(376, 37)
        Me.P_SMS.TabIndex = 18703
        Me.P_SMS.Visible = False
        '
        'RB_Total_Balance
        '
        Me.RB_Total_Balance.AutoSize = True
        Me.RB_Total_Balance.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Total_Balance.ForeColor = System.Drawing.Color.Black
        Me.RB_Total_Balance.Location = New System.Drawing.Point(206, 5)
        Me.RB_Total_Balance.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Total_Balance.Name = "RB_Total_Balance"
        Me.RB_Total_Balance.Size = New System.Drawing.Size(141, 24)
        Me.RB_Total_Balance.TabIndex = 4
        Me.RB_Total_Balance.TabStop = True
        Me.RB_Total_Balance.Text = "TOTAL / BAL"
        Me.RB_Total_Balance.UseVisualStyleBackColor = True
        '
        'RB_Pickup
        '
        Me.RB_Pickup.AutoSize = True
        Me.RB_Pickup.Checked = True
        Me.RB_Pickup.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Pickup.ForeColor = System.Drawing.Color.Black
        Me.RB_Pickup.Location = New System.Drawing.Point(69, 6)
        Me.RB_Pickup.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Pickup.Name = "RB_Pickup"
        Me.RB_Pickup.Size = New System.Drawing.Size(101, 24)
        Me.RB_Pickup.TabIndex = 3
        Me.RB_Pickup.TabStop = True
        Me.RB_Pickup.Text = "PICK UP"
        Me.RB_Pickup.UseVisualStyleBackColor = True
        '
        'B_Save_Close
        '
        Me.B_Save_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save_Close.FlatAppearance.BorderSize = 0
        Me.B_Save_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Close.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Close.ForeColor = System.Drawing.Color.White
        Me.B_Save_Close.Location = New System.Drawing.Point(889, 80)
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(170, 96)
        Me.B_Save_Close.TabIndex = 18702
        Me.B_Save_Close.Text = "SAVE"
        Me.B_Save_Close.UseVisualStyleBackColor = True
        '
        'PB_QR_CODE
        '
        Me.PB_QR_CODE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_QR_CODE.Location = New System.Drawing.Point(1541, 6)
        Me.PB_QR_CODE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_QR_CODE.Name = "PB_QR_CODE"
        Me.PB_QR_CODE.Size = New System.Drawing.Size(181, 164)
        Me.PB_QR_CODE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_QR_CODE.TabIndex = 18701
        Me.PB_QR_CODE.TabStop = False
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Send_SMS.Location = New System.Drawing.Point(673, 6)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(102, 24)
        Me.CB_Send_SMS.TabIndex = 18635
        Me.CB_Send_SMS.Text = "SMS"
        Me.CB_Send_SMS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        Me.CB_Send_SMS.Visible = False
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1375, 7)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 57
        Me.DG_DROP.Size = New System.Drawing.Size(63, 37)
        Me.DG_DROP.TabIndex = 1911
        Me.DG_DROP.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1461, 7)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(37, 32)
        Me.DG_Temp.TabIndex = 579
        Me.DG_Temp.Visible = False
        '
        'T_Total_Selling_Price
        '
        Me.T_Total_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price.Location = New System.Drawing.Point(224, 40)
        Me.T_Total_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Selling_Price.Name = "T_Total_Selling_Price"
        Me.T_Total_Selling_Price.Size = New System.Drawing.Size(233, 26)
        Me.T_Total_Selling_Price.TabIndex = 1916
        Me.T_Total_Selling_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(224, 14)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(204, 20)
        Me.Label6.TabIndex = 1917
        Me.Label6.Text = "TOTAL SELLING PRICE"
        '
        'T_Total_Cost_Price
        '
        Me.T_Total_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_Price.Location = New System.Drawing.Point(11, 41)
        Me.T_Total_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Cost_Price.Name = "T_Total_Cost_Price"
        Me.T_Total_Cost_Price.ReadOnly = True
        Me.T_Total_Cost_Price.Size = New System.Drawing.Size(196, 26)
        Me.T_Total_Cost_Price.TabIndex = 1913
        Me.T_Total_Cost_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 20)
        Me.Label1.TabIndex = 1914
        Me.Label1.Text = "TOTAL COST PRICE"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(471, 12)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 20)
        Me.Label33.TabIndex = 1858
        Me.Label33.Text = "STATUS"
        '
        'CB_Product_Status
        '
        Me.CB_Product_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Product_Status.FormattingEnabled = True
        Me.CB_Product_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Product_Status.Location = New System.Drawing.Point(471, 38)
        Me.CB_Product_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Product_Status.Name = "CB_Product_Status"
        Me.CB_Product_Status.Size = New System.Drawing.Size(173, 28)
        Me.CB_Product_Status.TabIndex = 1856
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Details.Controls.Add(Me.Label21)
        Me.P_Details.Controls.Add(Me.DTP_Expected_Delivery_Date)
        Me.P_Details.Controls.Add(Me.Label28)
        Me.P_Details.Controls.Add(Me.T_Description_Job)
        Me.P_Details.Controls.Add(Me.Label2)
        Me.P_Details.Controls.Add(Me.B_Create_Product)
        Me.P_Details.Controls.Add(Me.BP_Load_Client)
        Me.P_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Details.Controls.Add(Me.BP_Import)
        Me.P_Details.Controls.Add(Me.T_Serial_Number)
        Me.P_Details.Controls.Add(Me.Label32)
        Me.P_Details.Controls.Add(Me.T_Client_Name)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Location = New System.Drawing.Point(21, 28)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1719, 184)
        Me.P_Details.TabIndex = 602
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(1453, 70)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(91, 20)
        Me.Label21.TabIndex = 18661
        Me.Label21.Text = "Employee"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DTP_Expected_Delivery_Date
        '
        Me.DTP_Expected_Delivery_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Expected_Delivery_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Expected_Delivery_Date.Location = New System.Drawing.Point(1457, 35)
        Me.DTP_Expected_Delivery_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Expected_Delivery_Date.Name = "DTP_Expected_Delivery_Date"
        Me.DTP_Expected_Delivery_Date.Size = New System.Drawing.Size(232, 27)
        Me.DTP_Expected_Delivery_Date.TabIndex = 18659
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(1453, 10)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(246, 20)
        Me.Label28.TabIndex = 18660
        Me.Label28.Text = "EXPECTED DELIVERY DATE"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T_Description_Job
        '
        Me.T_Description_Job.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description_Job.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_Job.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description_Job.ForeColor = System.Drawing.Color.Black
        Me.T_Description_Job.Location = New System.Drawing.Point(850, 39)
        Me.T_Description_Job.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description_Job.Multiline = True
        Me.T_Description_Job.Name = "T_Description_Job"
        Me.T_Description_Job.Size = New System.Drawing.Size(562, 126)
        Me.T_Description_Job.TabIndex = 18657
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(850, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 20)
        Me.Label2.TabIndex = 18658
        Me.Label2.Text = "JOB DESCRIPTION#"
        '
        'B_Create_Product
        '
        Me.B_Create_Product.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Product.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Create_Product.FlatAppearance.BorderSize = 0
        Me.B_Create_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Product.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.B_Create_Product.ForeColor = System.Drawing.Color.White
        Me.B_Create_Product.Location = New System.Drawing.Point(1457, 133)
        Me.B_Create_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Create_Product.Name = "B_Create_Product"
        Me.B_Create_Product.Size = New System.Drawing.Size(215, 45)
        Me.B_Create_Product.TabIndex = 18656
        Me.B_Create_Product.Text = "CREATE ORDER"
        Me.B_Create_Product.UseVisualStyleBackColor = True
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(330, 71)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(50, 34)
        Me.BP_Load_Client.TabIndex = 18643
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(715, 102)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(62, 59)
        Me.BP_Capture_Image.TabIndex = 18641
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'BP_Import
        '
        Me.BP_Import.BackgroundImage = CType(resources.GetObject("BP_Import.BackgroundImage"), System.Drawing.Image)
        Me.BP_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Import.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Import.FlatAppearance.BorderSize = 0
        Me.BP_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Import.ForeColor = System.Drawing.Color.Black
        Me.BP_Import.Location = New System.Drawing.Point(715, 12)
        Me.BP_Import.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Import.Name = "BP_Import"
        Me.BP_Import.Size = New System.Drawing.Size(69, 59)
        Me.BP_Import.TabIndex = 18640
        Me.BP_Import.UseVisualStyleBackColor = True
        '
        'T_Serial_Number
        '
        Me.T_Serial_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Serial_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Serial_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Serial_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Serial_Number.Location = New System.Drawing.Point(20, 146)
        Me.T_Serial_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Serial_Number.Name = "T_Serial_Number"
        Me.T_Serial_Number.Size = New System.Drawing.Size(295, 26)
        Me.T_Serial_Number.TabIndex = 18646
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(20, 121)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(85, 20)
        Me.Label32.TabIndex = 18647
        Me.Label32.Text = "SERIAL#"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(16, 79)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(305, 28)
        Me.T_Client_Name.TabIndex = 1887
        Me.T_Client_Name.Text = "SELECT CLIENT"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(405, 14)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(283, 158)
        Me.PB_Gallery1.TabIndex = 1861
        Me.PB_Gallery1.TabStop = False
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Enabled = False
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(16, 31)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(137, 26)
        Me.T_Ref_Number.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 7)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 20)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "RM#"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(208, 31)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(107, 26)
        Me.T_QTY.TabIndex = 4
        Me.T_QTY.Text = "1"
        Me.T_QTY.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(203, 7)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 20)
        Me.Label12.TabIndex = 590
        Me.Label12.Text = "QTY"
        Me.Label12.Visible = False
        '
        'B_Delete_Product
        '
        Me.B_Delete_Product.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Product.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Delete_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Product.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.B_Delete_Product.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Product.Location = New System.Drawing.Point(1753, 131)
        Me.B_Delete_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Product.Name = "B_Delete_Product"
        Me.B_Delete_Product.Size = New System.Drawing.Size(113, 63)
        Me.B_Delete_Product.TabIndex = 18643
        Me.B_Delete_Product.Text = "DELETE"
        Me.B_Delete_Product.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Delete_Product.UseCompatibleTextRendering = True
        Me.B_Delete_Product.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(732, 5)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(293, 36)
        Me.Label8.TabIndex = 1913
        Me.Label8.Text = "REMODEL ORDER"
        '
        'Frm_Operations_Remodel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1055)
        Me.Controls.Add(Me.TC_Production)
        Me.Controls.Add(Me.Label8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Remodel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Remodel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TC_Production.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Details.ResumeLayout(False)
        Me.P_Product.ResumeLayout(False)
        Me.P_Product.PerformLayout()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_ROW_Materlia.ResumeLayout(False)
        Me.TP_Row_Material.ResumeLayout(False)
        Me.TP_Row_Material.PerformLayout()
        CType(Me.DG_GOLD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TP_Stones.ResumeLayout(False)
        CType(Me.DG_Gems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DG_Other, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Product_Totals.ResumeLayout(False)
        Me.P_Product_Totals.PerformLayout()
        Me.P_VAT.ResumeLayout(False)
        Me.P_VAT.PerformLayout()
        Me.P_SMS.ResumeLayout(False)
        Me.P_SMS.PerformLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
