Partial Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Special_Order))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TC_Production = New System.Windows.Forms.TabControl()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_New = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.B_Delete_Product = New System.Windows.Forms.Button()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.B_Add1 = New System.Windows.Forms.Button()
        Me.BP_utton2 = New System.Windows.Forms.Button()
        Me.CB_Retail = New System.Windows.Forms.CheckBox()
        Me.RB_USD_GOLD = New System.Windows.Forms.RadioButton()
        Me.CB_Product_Status = New System.Windows.Forms.ComboBox()
        Me.RB_USD = New System.Windows.Forms.RadioButton()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.CB_Settle_PMT = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.T_Total_Cost_Gold = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_USD = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_Total_USD = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_Total_Gold = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Total_USD_Only = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.T_T_O_Other2 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.T_T_O_Other1 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.T_T_O_Matrix = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_T_O_Pearl = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.T_T_CS_Setting = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_T_CS_Total = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_T_CS_Stone = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_T_CS_Price = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_T_CS_CT = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.T_T_BD_Setting = New System.Windows.Forms.TextBox()
        Me.T_T_BD_Total = New System.Windows.Forms.TextBox()
        Me.T_T_BD_Stones = New System.Windows.Forms.TextBox()
        Me.T_T_BD_Price = New System.Windows.Forms.TextBox()
        Me.T_T_BD_CT = New System.Windows.Forms.TextBox()
        Me.T_T_D_Setting = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_T_D_Total = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_T_D_Stones = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_T_D_Price = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_T_D_CT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.T_T_G_Total = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_T_G_Labor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_T_G_24K = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_T_G_18K = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.P_Product_Details = New System.Windows.Forms.Panel()
        Me.TC_Supp = New System.Windows.Forms.TabControl()
        Me.TP_Gold = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.T_G_Loss = New System.Windows.Forms.TextBox()
        Me.T_G_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_G_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_G_Total = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_G_Labor = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_G_18K = New System.Windows.Forms.TextBox()
        Me.T_G_24K = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TP_Diamonds = New System.Windows.Forms.TabPage()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.T_D_Price_Stone = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.T_D_Price_CT = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.T_D_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.T_D_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_D_Setting = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_D_Total = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T_D_Stones = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_D_Price = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_D_Ct = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TP_Color_Stone = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.T_CS_Price_Stone = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.T_CS_Price_CT = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.T_CS_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.T_CS_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.T_CS_Setting = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.T_CS_Total = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.T_CS_Stones = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.T_CS_Price = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.T_CS_CT = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TP_Other = New System.Windows.Forms.TabPage()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.T_O_Other2 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.T_O_Other1 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.T_O_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.T_O_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.T_O_Matrix = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.T_O_Pearl = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TP_Diamonds_Black = New System.Windows.Forms.TabPage()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.T_BD_Price_Stone = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.T_BD_Price_CT = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.T_BD_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.T_BD_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.T_BD_Setting = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.T_BD_Total = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.T_BD_Stones = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.T_BD_Price = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.T_BD_Ct = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.DTP_Start_Date = New System.Windows.Forms.DateTimePicker()
        Me.CB_Type = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.DG_Product_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.B_Create_Product1 = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.RB_USD_CASH = New System.Windows.Forms.RadioButton()
        Me.RB_GOLD = New System.Windows.Forms.RadioButton()
        Me.T_Down_Payment = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Estimated_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Estimated_Weight = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TC_Production.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Details.SuspendLayout()
        Me.P_Product.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.P_Product_Details.SuspendLayout()
        Me.TC_Supp.SuspendLayout()
        Me.TP_Gold.SuspendLayout()
        Me.TP_Diamonds.SuspendLayout()
        Me.TP_Color_Stone.SuspendLayout()
        Me.TP_Other.SuspendLayout()
        Me.TP_Diamonds_Black.SuspendLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_Production
        '
        Me.TC_Production.Controls.Add(Me.TP_Summary)
        Me.TC_Production.Controls.Add(Me.TP_Details)
        Me.TC_Production.Location = New System.Drawing.Point(0, 39)
        Me.TC_Production.Margin = New System.Windows.Forms.Padding(4)
        Me.TC_Production.Name = "TC_Production"
        Me.TC_Production.SelectedIndex = 0
        Me.TC_Production.Size = New System.Drawing.Size(1778, 950)
        Me.TC_Production.TabIndex = 1867
        '
        'TP_Summary
        '
        Me.TP_Summary.Controls.Add(Me.B_Search)
        Me.TP_Summary.Controls.Add(Me.Label69)
        Me.TP_Summary.Controls.Add(Me.T_Name_Mobile)
        Me.TP_Summary.Controls.Add(Me.Button1)
        Me.TP_Summary.Controls.Add(Me.B_New)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Location = New System.Drawing.Point(4, 25)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Summary.Size = New System.Drawing.Size(1770, 921)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Main"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(867, 34)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(210, 78)
        Me.B_Search.TabIndex = 2008
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(548, 46)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(196, 20)
        Me.Label69.TabIndex = 1876
        Me.Label69.Text = "Filter By Name/Mobile"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(533, 78)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(244, 26)
        Me.T_Name_Mobile.TabIndex = 1874
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1111, 668)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(226, 92)
        Me.Button1.TabIndex = 1865
        Me.Button1.Text = "CLOSE"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_New
        '
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(1144, 34)
        Me.B_New.Margin = New System.Windows.Forms.Padding(4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(210, 78)
        Me.B_New.TabIndex = 1864
        Me.B_New.Text = "NEW"
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(13, 78)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(352, 36)
        Me.Label7.TabIndex = 1863
        Me.Label7.Text = "Pending Special Orders"
        '
        'DG_Products
        '
        Me.DG_Products.BackgroundColor = System.Drawing.Color.White
        Me.DG_Products.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Products.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Products.DefaultCellStyle = DataGridViewCellStyle20
        Me.DG_Products.Location = New System.Drawing.Point(8, 133)
        Me.DG_Products.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.RowHeadersVisible = False
        Me.DG_Products.RowHeadersWidth = 51
        Me.DG_Products.RowTemplate.Height = 40
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Products.Size = New System.Drawing.Size(1283, 510)
        Me.DG_Products.TabIndex = 1862
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Case"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Case"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 70
        '
        'Column2
        '
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 125
        '
        'TP_Details
        '
        Me.TP_Details.Controls.Add(Me.B_Back)
        Me.TP_Details.Controls.Add(Me.B_Delete_Product)
        Me.TP_Details.Controls.Add(Me.P_Product)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Controls.Add(Me.CB_Product)
        Me.TP_Details.Controls.Add(Me.Label2)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Details.Size = New System.Drawing.Size(1770, 921)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Special Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Back.FlatAppearance.BorderSize = 0
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1616, 36)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(126, 55)
        Me.B_Back.TabIndex = 18646
        Me.B_Back.Text = "BACK"
        Me.B_Back.UseVisualStyleBackColor = False
        '
        'B_Delete_Product
        '
        Me.B_Delete_Product.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Product.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Delete_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Product.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Product.Location = New System.Drawing.Point(1616, 121)
        Me.B_Delete_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete_Product.Name = "B_Delete_Product"
        Me.B_Delete_Product.Size = New System.Drawing.Size(132, 100)
        Me.B_Delete_Product.TabIndex = 18645
        Me.B_Delete_Product.Text = "DELETE"
        Me.B_Delete_Product.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Delete_Product.UseCompatibleTextRendering = True
        Me.B_Delete_Product.UseVisualStyleBackColor = True
        '
        'P_Product
        '
        Me.P_Product.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product.Controls.Add(Me.Button13)
        Me.P_Product.Controls.Add(Me.B_Add1)
        Me.P_Product.Controls.Add(Me.BP_utton2)
        Me.P_Product.Controls.Add(Me.CB_Retail)
        Me.P_Product.Controls.Add(Me.RB_USD_GOLD)
        Me.P_Product.Controls.Add(Me.CB_Product_Status)
        Me.P_Product.Controls.Add(Me.RB_USD)
        Me.P_Product.Controls.Add(Me.Label64)
        Me.P_Product.Controls.Add(Me.CB_Settle_PMT)
        Me.P_Product.Controls.Add(Me.GroupBox5)
        Me.P_Product.Controls.Add(Me.CB_Send_SMS)
        Me.P_Product.Controls.Add(Me.GroupBox4)
        Me.P_Product.Controls.Add(Me.GroupBox3)
        Me.P_Product.Controls.Add(Me.GroupBox2)
        Me.P_Product.Controls.Add(Me.GroupBox1)
        Me.P_Product.Controls.Add(Me.P_Product_Details)
        Me.P_Product.Controls.Add(Me.Label22)
        Me.P_Product.Controls.Add(Me.DTP_Start_Date)
        Me.P_Product.Controls.Add(Me.CB_Type)
        Me.P_Product.Controls.Add(Me.Label17)
        Me.P_Product.Controls.Add(Me.T_Supplier_Name)
        Me.P_Product.Controls.Add(Me.DG_Product_Details)
        Me.P_Product.Location = New System.Drawing.Point(12, 229)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1745, 591)
        Me.P_Product.TabIndex = 603
        Me.P_Product.Visible = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gray
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(1504, 471)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(176, 68)
        Me.Button13.TabIndex = 18647
        Me.Button13.Text = "SAVE"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'B_Add1
        '
        Me.B_Add1.BackColor = System.Drawing.Color.Gray
        Me.B_Add1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add1.FlatAppearance.BorderSize = 0
        Me.B_Add1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add1.ForeColor = System.Drawing.Color.White
        Me.B_Add1.Location = New System.Drawing.Point(885, 18)
        Me.B_Add1.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Add1.Name = "B_Add1"
        Me.B_Add1.Size = New System.Drawing.Size(140, 57)
        Me.B_Add1.TabIndex = 18646
        Me.B_Add1.Text = "ADD"
        Me.B_Add1.UseVisualStyleBackColor = False
        '
        'BP_utton2
        '
        Me.BP_utton2.BackgroundImage = CType(resources.GetObject("BP_utton2.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_utton2.FlatAppearance.BorderSize = 0
        Me.BP_utton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton2.ForeColor = System.Drawing.Color.Black
        Me.BP_utton2.Location = New System.Drawing.Point(812, 14)
        Me.BP_utton2.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_utton2.Name = "BP_utton2"
        Me.BP_utton2.Size = New System.Drawing.Size(67, 54)
        Me.BP_utton2.TabIndex = 18637
        Me.BP_utton2.UseVisualStyleBackColor = True
        '
        'CB_Retail
        '
        Me.CB_Retail.AutoSize = True
        Me.CB_Retail.BackColor = System.Drawing.Color.Gray
        Me.CB_Retail.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Retail.ForeColor = System.Drawing.Color.White
        Me.CB_Retail.Location = New System.Drawing.Point(1240, 295)
        Me.CB_Retail.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Retail.Name = "CB_Retail"
        Me.CB_Retail.Size = New System.Drawing.Size(205, 36)
        Me.CB_Retail.TabIndex = 1936
        Me.CB_Retail.Text = "Retail Client"
        Me.CB_Retail.UseVisualStyleBackColor = True
        '
        'RB_USD_GOLD
        '
        Me.RB_USD_GOLD.AutoSize = True
        Me.RB_USD_GOLD.Checked = True
        Me.RB_USD_GOLD.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_USD_GOLD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_USD_GOLD.Location = New System.Drawing.Point(1511, 338)
        Me.RB_USD_GOLD.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_USD_GOLD.Name = "RB_USD_GOLD"
        Me.RB_USD_GOLD.Size = New System.Drawing.Size(131, 25)
        Me.RB_USD_GOLD.TabIndex = 1933
        Me.RB_USD_GOLD.TabStop = True
        Me.RB_USD_GOLD.Text = "USD && Gold"
        Me.RB_USD_GOLD.UseVisualStyleBackColor = True
        '
        'CB_Product_Status
        '
        Me.CB_Product_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Product_Status.FormattingEnabled = True
        Me.CB_Product_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Product_Status.Location = New System.Drawing.Point(1495, 302)
        Me.CB_Product_Status.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Product_Status.Name = "CB_Product_Status"
        Me.CB_Product_Status.Size = New System.Drawing.Size(173, 28)
        Me.CB_Product_Status.TabIndex = 1934
        '
        'RB_USD
        '
        Me.RB_USD.AutoSize = True
        Me.RB_USD.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_USD.Location = New System.Drawing.Point(1511, 366)
        Me.RB_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_USD.Name = "RB_USD"
        Me.RB_USD.Size = New System.Drawing.Size(112, 25)
        Me.RB_USD.TabIndex = 1932
        Me.RB_USD.Text = "USD Only"
        Me.RB_USD.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(1550, 277)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(57, 20)
        Me.Label64.TabIndex = 1935
        Me.Label64.Text = "Status"
        '
        'CB_Settle_PMT
        '
        Me.CB_Settle_PMT.AutoSize = True
        Me.CB_Settle_PMT.BackColor = System.Drawing.Color.Gray
        Me.CB_Settle_PMT.Checked = True
        Me.CB_Settle_PMT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Settle_PMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Settle_PMT.ForeColor = System.Drawing.Color.White
        Me.CB_Settle_PMT.Location = New System.Drawing.Point(1511, 400)
        Me.CB_Settle_PMT.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Settle_PMT.Name = "CB_Settle_PMT"
        Me.CB_Settle_PMT.Size = New System.Drawing.Size(142, 29)
        Me.CB_Settle_PMT.TabIndex = 1931
        Me.CB_Settle_PMT.Text = "Settle PMT"
        Me.CB_Settle_PMT.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.T_Total_Cost_Gold)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.T_Total_Cost_USD)
        Me.GroupBox5.Controls.Add(Me.Label66)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.T_Total_USD)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.T_Total_Gold)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.T_Total_USD_Only)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(1044, 350)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(457, 214)
        Me.GroupBox5.TabIndex = 1889
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Summary"
        '
        'T_Total_Cost_Gold
        '
        Me.T_Total_Cost_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost_Gold.ForeColor = System.Drawing.Color.Green
        Me.T_Total_Cost_Gold.Location = New System.Drawing.Point(28, 48)
        Me.T_Total_Cost_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Cost_Gold.Name = "T_Total_Cost_Gold"
        Me.T_Total_Cost_Gold.Size = New System.Drawing.Size(92, 26)
        Me.T_Total_Cost_Gold.TabIndex = 1927
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Green
        Me.Label65.Location = New System.Drawing.Point(18, 25)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(126, 20)
        Me.Label65.TabIndex = 1928
        Me.Label65.Text = "Total Cost (g)"
        '
        'T_Total_Cost_USD
        '
        Me.T_Total_Cost_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost_USD.ForeColor = System.Drawing.Color.Green
        Me.T_Total_Cost_USD.Location = New System.Drawing.Point(28, 119)
        Me.T_Total_Cost_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Cost_USD.Name = "T_Total_Cost_USD"
        Me.T_Total_Cost_USD.Size = New System.Drawing.Size(92, 26)
        Me.T_Total_Cost_USD.TabIndex = 1925
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Green
        Me.Label66.Location = New System.Drawing.Point(18, 96)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(126, 20)
        Me.Label66.TabIndex = 1926
        Me.Label66.Text = "Total Cost ($)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(292, 73)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 20)
        Me.Label37.TabIndex = 1920
        Me.Label37.Text = "OR"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(291, 110)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 39)
        Me.Label36.TabIndex = 1919
        Me.Label36.Text = "+"
        '
        'T_Total_USD
        '
        Me.T_Total_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD.Location = New System.Drawing.Point(339, 119)
        Me.T_Total_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_USD.Name = "T_Total_USD"
        Me.T_Total_USD.Size = New System.Drawing.Size(92, 26)
        Me.T_Total_USD.TabIndex = 1888
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(344, 96)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 20)
        Me.Label35.TabIndex = 1889
        Me.Label35.Text = "Total ($)"
        '
        'T_Total_Gold
        '
        Me.T_Total_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold.Location = New System.Drawing.Point(172, 119)
        Me.T_Total_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Gold.Name = "T_Total_Gold"
        Me.T_Total_Gold.Size = New System.Drawing.Size(92, 26)
        Me.T_Total_Gold.TabIndex = 1886
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(181, 96)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 20)
        Me.Label31.TabIndex = 1887
        Me.Label31.Text = "Total (g)"
        '
        'T_Total_USD_Only
        '
        Me.T_Total_USD_Only.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD_Only.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_USD_Only.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD_Only.Location = New System.Drawing.Point(284, 27)
        Me.T_Total_USD_Only.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_USD_Only.Name = "T_Total_USD_Only"
        Me.T_Total_USD_Only.Size = New System.Drawing.Size(92, 26)
        Me.T_Total_USD_Only.TabIndex = 1884
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(200, 30)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 20)
        Me.Label32.TabIndex = 1885
        Me.Label32.Text = "Total ($)"
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.AutoSize = True
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.Checked = True
        Me.CB_Send_SMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(1511, 438)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(139, 29)
        Me.CB_Send_SMS.TabIndex = 1930
        Me.CB_Send_SMS.Text = "Send SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.T_T_O_Other2)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.T_T_O_Other1)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.T_T_O_Matrix)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.T_T_O_Pearl)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(18, 446)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(448, 87)
        Me.GroupBox4.TabIndex = 1886
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Other"
        '
        'T_T_O_Other2
        '
        Me.T_T_O_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Other2.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Other2.Location = New System.Drawing.Point(331, 53)
        Me.T_T_O_Other2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_O_Other2.Name = "T_T_O_Other2"
        Me.T_T_O_Other2.Size = New System.Drawing.Size(92, 26)
        Me.T_T_O_Other2.TabIndex = 1932
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(331, 30)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(86, 20)
        Me.Label60.TabIndex = 1933
        Me.Label60.Text = "Other 2($)"
        '
        'T_T_O_Other1
        '
        Me.T_T_O_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Other1.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Other1.Location = New System.Drawing.Point(217, 53)
        Me.T_T_O_Other1.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_O_Other1.Name = "T_T_O_Other1"
        Me.T_T_O_Other1.Size = New System.Drawing.Size(92, 26)
        Me.T_T_O_Other1.TabIndex = 1930
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(221, 30)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(86, 20)
        Me.Label61.TabIndex = 1931
        Me.Label61.Text = "Other 1($)"
        '
        'T_T_O_Matrix
        '
        Me.T_T_O_Matrix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Matrix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Matrix.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Matrix.Location = New System.Drawing.Point(115, 53)
        Me.T_T_O_Matrix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_O_Matrix.Name = "T_T_O_Matrix"
        Me.T_T_O_Matrix.Size = New System.Drawing.Size(92, 26)
        Me.T_T_O_Matrix.TabIndex = 1880
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(115, 30)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 20)
        Me.Label33.TabIndex = 1881
        Me.Label33.Text = "Matrix ($)"
        '
        'T_T_O_Pearl
        '
        Me.T_T_O_Pearl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Pearl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Pearl.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Pearl.Location = New System.Drawing.Point(13, 53)
        Me.T_T_O_Pearl.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_O_Pearl.Name = "T_T_O_Pearl"
        Me.T_T_O_Pearl.Size = New System.Drawing.Size(92, 26)
        Me.T_T_O_Pearl.TabIndex = 1878
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(27, 30)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 20)
        Me.Label34.TabIndex = 1879
        Me.Label34.Text = "Pearl ($)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Setting)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Total)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Stone)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Price)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_CT)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(473, 485)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(556, 80)
        Me.GroupBox3.TabIndex = 1888
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Color Stone"
        '
        'T_T_CS_Setting
        '
        Me.T_T_CS_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Setting.Location = New System.Drawing.Point(320, 37)
        Me.T_T_CS_Setting.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_CS_Setting.Name = "T_T_CS_Setting"
        Me.T_T_CS_Setting.Size = New System.Drawing.Size(92, 26)
        Me.T_T_CS_Setting.TabIndex = 1886
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(318, 14)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 20)
        Me.Label20.TabIndex = 1887
        Me.Label20.Text = "Setting ($)"
        '
        'T_T_CS_Total
        '
        Me.T_T_CS_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Total.Location = New System.Drawing.Point(434, 37)
        Me.T_T_CS_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_CS_Total.Name = "T_T_CS_Total"
        Me.T_T_CS_Total.Size = New System.Drawing.Size(92, 26)
        Me.T_T_CS_Total.TabIndex = 1884
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(446, 14)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 20)
        Me.Label21.TabIndex = 1885
        Me.Label21.Text = "Total ($)"
        '
        'T_T_CS_Stone
        '
        Me.T_T_CS_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Stone.Location = New System.Drawing.Point(217, 37)
        Me.T_T_CS_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_CS_Stone.Name = "T_T_CS_Stone"
        Me.T_T_CS_Stone.Size = New System.Drawing.Size(92, 26)
        Me.T_T_CS_Stone.TabIndex = 1882
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(226, 14)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 20)
        Me.Label28.TabIndex = 1883
        Me.Label28.Text = "# Stones"
        '
        'T_T_CS_Price
        '
        Me.T_T_CS_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Price.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Price.Location = New System.Drawing.Point(116, 37)
        Me.T_T_CS_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_CS_Price.Name = "T_T_CS_Price"
        Me.T_T_CS_Price.Size = New System.Drawing.Size(92, 26)
        Me.T_T_CS_Price.TabIndex = 1880
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(130, 14)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(74, 20)
        Me.Label29.TabIndex = 1881
        Me.Label29.Text = "Price ($)"
        '
        'T_T_CS_CT
        '
        Me.T_T_CS_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_CT.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_CT.Location = New System.Drawing.Point(14, 37)
        Me.T_T_CS_CT.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_CS_CT.Name = "T_T_CS_CT"
        Me.T_T_CS_CT.Size = New System.Drawing.Size(92, 26)
        Me.T_T_CS_CT.TabIndex = 1878
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(28, 14)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 20)
        Me.Label30.TabIndex = 1879
        Me.Label30.Text = "Ct"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label80)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Setting)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Total)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Stones)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Price)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_CT)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Setting)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Total)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Stones)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Price)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.T_T_D_CT)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(473, 350)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(556, 126)
        Me.GroupBox2.TabIndex = 1886
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Diamonds"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(0, 90)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(56, 20)
        Me.Label80.TabIndex = 1894
        Me.Label80.Text = "Black"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(0, 55)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(57, 20)
        Me.Label79.TabIndex = 1893
        Me.Label79.Text = "White"
        '
        'T_T_BD_Setting
        '
        Me.T_T_BD_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Setting.Location = New System.Drawing.Point(343, 89)
        Me.T_T_BD_Setting.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_BD_Setting.Name = "T_T_BD_Setting"
        Me.T_T_BD_Setting.Size = New System.Drawing.Size(92, 26)
        Me.T_T_BD_Setting.TabIndex = 1892
        '
        'T_T_BD_Total
        '
        Me.T_T_BD_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Total.Location = New System.Drawing.Point(456, 89)
        Me.T_T_BD_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_BD_Total.Name = "T_T_BD_Total"
        Me.T_T_BD_Total.Size = New System.Drawing.Size(92, 26)
        Me.T_T_BD_Total.TabIndex = 1891
        '
        'T_T_BD_Stones
        '
        Me.T_T_BD_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Stones.Location = New System.Drawing.Point(240, 89)
        Me.T_T_BD_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_BD_Stones.Name = "T_T_BD_Stones"
        Me.T_T_BD_Stones.Size = New System.Drawing.Size(92, 26)
        Me.T_T_BD_Stones.TabIndex = 1890
        '
        'T_T_BD_Price
        '
        Me.T_T_BD_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Price.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Price.Location = New System.Drawing.Point(139, 89)
        Me.T_T_BD_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_BD_Price.Name = "T_T_BD_Price"
        Me.T_T_BD_Price.Size = New System.Drawing.Size(92, 26)
        Me.T_T_BD_Price.TabIndex = 1889
        '
        'T_T_BD_CT
        '
        Me.T_T_BD_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_CT.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_CT.Location = New System.Drawing.Point(72, 89)
        Me.T_T_BD_CT.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_BD_CT.Name = "T_T_BD_CT"
        Me.T_T_BD_CT.Size = New System.Drawing.Size(57, 26)
        Me.T_T_BD_CT.TabIndex = 1888
        '
        'T_T_D_Setting
        '
        Me.T_T_D_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Setting.Location = New System.Drawing.Point(343, 53)
        Me.T_T_D_Setting.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_D_Setting.Name = "T_T_D_Setting"
        Me.T_T_D_Setting.Size = New System.Drawing.Size(92, 26)
        Me.T_T_D_Setting.TabIndex = 1886
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(341, 30)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 20)
        Me.Label19.TabIndex = 1887
        Me.Label19.Text = "Setting ($)"
        '
        'T_T_D_Total
        '
        Me.T_T_D_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Total.Location = New System.Drawing.Point(456, 53)
        Me.T_T_D_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_D_Total.Name = "T_T_D_Total"
        Me.T_T_D_Total.Size = New System.Drawing.Size(92, 26)
        Me.T_T_D_Total.TabIndex = 1884
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(469, 30)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 20)
        Me.Label14.TabIndex = 1885
        Me.Label14.Text = "Total ($)"
        '
        'T_T_D_Stones
        '
        Me.T_T_D_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Stones.Location = New System.Drawing.Point(240, 53)
        Me.T_T_D_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_D_Stones.Name = "T_T_D_Stones"
        Me.T_T_D_Stones.Size = New System.Drawing.Size(92, 26)
        Me.T_T_D_Stones.TabIndex = 1882
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(248, 30)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 20)
        Me.Label15.TabIndex = 1883
        Me.Label15.Text = "# Stones"
        '
        'T_T_D_Price
        '
        Me.T_T_D_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Price.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Price.Location = New System.Drawing.Point(139, 53)
        Me.T_T_D_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_D_Price.Name = "T_T_D_Price"
        Me.T_T_D_Price.Size = New System.Drawing.Size(92, 26)
        Me.T_T_D_Price.TabIndex = 1880
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(152, 30)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 20)
        Me.Label16.TabIndex = 1881
        Me.Label16.Text = "Price ($)"
        '
        'T_T_D_CT
        '
        Me.T_T_D_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_CT.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_CT.Location = New System.Drawing.Point(72, 53)
        Me.T_T_D_CT.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_D_CT.Name = "T_T_D_CT"
        Me.T_T_D_CT.Size = New System.Drawing.Size(57, 26)
        Me.T_T_D_CT.TabIndex = 1878
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(82, 30)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 20)
        Me.Label18.TabIndex = 1879
        Me.Label18.Text = "Ct"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.T_T_G_Total)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.T_T_G_Labor)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.T_T_G_24K)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.T_T_G_18K)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(18, 350)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(448, 87)
        Me.GroupBox1.TabIndex = 1877
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gold"
        '
        'T_T_G_Total
        '
        Me.T_T_G_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_Total.Location = New System.Drawing.Point(331, 53)
        Me.T_T_G_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_G_Total.Name = "T_T_G_Total"
        Me.T_T_G_Total.Size = New System.Drawing.Size(92, 26)
        Me.T_T_G_Total.TabIndex = 1884
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(344, 30)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 20)
        Me.Label11.TabIndex = 1885
        Me.Label11.Text = "Total ($)"
        '
        'T_T_G_Labor
        '
        Me.T_T_G_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_Labor.Location = New System.Drawing.Point(217, 53)
        Me.T_T_G_Labor.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_G_Labor.Name = "T_T_G_Labor"
        Me.T_T_G_Labor.Size = New System.Drawing.Size(92, 26)
        Me.T_T_G_Labor.TabIndex = 1882
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(226, 30)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 20)
        Me.Label6.TabIndex = 1883
        Me.Label6.Text = "Labor ($)"
        '
        'T_T_G_24K
        '
        Me.T_T_G_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_24K.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_24K.Location = New System.Drawing.Point(116, 53)
        Me.T_T_G_24K.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_G_24K.Name = "T_T_G_24K"
        Me.T_T_G_24K.Size = New System.Drawing.Size(92, 26)
        Me.T_T_G_24K.TabIndex = 1880
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(130, 30)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 20)
        Me.Label5.TabIndex = 1881
        Me.Label5.Text = "24K (g)"
        '
        'T_T_G_18K
        '
        Me.T_T_G_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_18K.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_18K.Location = New System.Drawing.Point(14, 53)
        Me.T_T_G_18K.Margin = New System.Windows.Forms.Padding(4)
        Me.T_T_G_18K.Name = "T_T_G_18K"
        Me.T_T_G_18K.Size = New System.Drawing.Size(92, 26)
        Me.T_T_G_18K.TabIndex = 1878
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(28, 30)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 20)
        Me.Label1.TabIndex = 1879
        Me.Label1.Text = "18K (g)"
        '
        'P_Product_Details
        '
        Me.P_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product_Details.Controls.Add(Me.TC_Supp)
        Me.P_Product_Details.Location = New System.Drawing.Point(1037, 42)
        Me.P_Product_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Product_Details.Name = "P_Product_Details"
        Me.P_Product_Details.Size = New System.Drawing.Size(703, 230)
        Me.P_Product_Details.TabIndex = 1876
        Me.P_Product_Details.Visible = False
        '
        'TC_Supp
        '
        Me.TC_Supp.Controls.Add(Me.TP_Gold)
        Me.TC_Supp.Controls.Add(Me.TP_Diamonds)
        Me.TC_Supp.Controls.Add(Me.TP_Color_Stone)
        Me.TC_Supp.Controls.Add(Me.TP_Other)
        Me.TC_Supp.Controls.Add(Me.TP_Diamonds_Black)
        Me.TC_Supp.Location = New System.Drawing.Point(4, 5)
        Me.TC_Supp.Margin = New System.Windows.Forms.Padding(4)
        Me.TC_Supp.Name = "TC_Supp"
        Me.TC_Supp.SelectedIndex = 0
        Me.TC_Supp.Size = New System.Drawing.Size(691, 214)
        Me.TC_Supp.TabIndex = 0
        '
        'TP_Gold
        '
        Me.TP_Gold.Controls.Add(Me.Button3)
        Me.TP_Gold.Controls.Add(Me.B_Delete)
        Me.TP_Gold.Controls.Add(Me.Label57)
        Me.TP_Gold.Controls.Add(Me.T_G_Loss)
        Me.TP_Gold.Controls.Add(Me.T_G_Supplier_Gold)
        Me.TP_Gold.Controls.Add(Me.Label27)
        Me.TP_Gold.Controls.Add(Me.T_G_Supplier_USD)
        Me.TP_Gold.Controls.Add(Me.Label38)
        Me.TP_Gold.Controls.Add(Me.T_G_Total)
        Me.TP_Gold.Controls.Add(Me.Label23)
        Me.TP_Gold.Controls.Add(Me.T_G_Labor)
        Me.TP_Gold.Controls.Add(Me.Label26)
        Me.TP_Gold.Controls.Add(Me.Label24)
        Me.TP_Gold.Controls.Add(Me.T_G_18K)
        Me.TP_Gold.Controls.Add(Me.T_G_24K)
        Me.TP_Gold.Controls.Add(Me.Label25)
        Me.TP_Gold.Location = New System.Drawing.Point(4, 25)
        Me.TP_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Gold.Name = "TP_Gold"
        Me.TP_Gold.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Gold.Size = New System.Drawing.Size(683, 185)
        Me.TP_Gold.TabIndex = 0
        Me.TP_Gold.Text = "Gold"
        Me.TP_Gold.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(340, 112)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(132, 50)
        Me.Button3.TabIndex = 18642
        Me.Button3.Text = "UPDATE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(507, 113)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(132, 50)
        Me.B_Delete.TabIndex = 18641
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(149, 14)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(61, 20)
        Me.Label57.TabIndex = 1893
        Me.Label57.Text = "Loss%"
        '
        'T_G_Loss
        '
        Me.T_G_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_G_Loss.Location = New System.Drawing.Point(136, 37)
        Me.T_G_Loss.Margin = New System.Windows.Forms.Padding(4)
        Me.T_G_Loss.Name = "T_G_Loss"
        Me.T_G_Loss.Size = New System.Drawing.Size(92, 26)
        Me.T_G_Loss.TabIndex = 501
        '
        'T_G_Supplier_Gold
        '
        Me.T_G_Supplier_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_G_Supplier_Gold.Location = New System.Drawing.Point(164, 130)
        Me.T_G_Supplier_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_G_Supplier_Gold.Name = "T_G_Supplier_Gold"
        Me.T_G_Supplier_Gold.Size = New System.Drawing.Size(104, 26)
        Me.T_G_Supplier_Gold.TabIndex = 505
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(171, 103)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 20)
        Me.Label27.TabIndex = 1889
        Me.Label27.Text = "Supp (24K)"
        '
        'T_G_Supplier_USD
        '
        Me.T_G_Supplier_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_G_Supplier_USD.Location = New System.Drawing.Point(30, 130)
        Me.T_G_Supplier_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_G_Supplier_USD.Name = "T_G_Supplier_USD"
        Me.T_G_Supplier_USD.Size = New System.Drawing.Size(97, 26)
        Me.T_G_Supplier_USD.TabIndex = 504
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(29, 106)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(110, 20)
        Me.Label38.TabIndex = 1887
        Me.Label38.Text = "Supp (USD)"
        '
        'T_G_Total
        '
        Me.T_G_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Total.ForeColor = System.Drawing.Color.Black
        Me.T_G_Total.Location = New System.Drawing.Point(455, 37)
        Me.T_G_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_G_Total.Name = "T_G_Total"
        Me.T_G_Total.ReadOnly = True
        Me.T_G_Total.Size = New System.Drawing.Size(92, 26)
        Me.T_G_Total.TabIndex = 1884
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(468, 14)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 20)
        Me.Label23.TabIndex = 1885
        Me.Label23.Text = "Total ($)"
        '
        'T_G_Labor
        '
        Me.T_G_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_G_Labor.Location = New System.Drawing.Point(341, 37)
        Me.T_G_Labor.Margin = New System.Windows.Forms.Padding(4)
        Me.T_G_Labor.Name = "T_G_Labor"
        Me.T_G_Labor.Size = New System.Drawing.Size(92, 26)
        Me.T_G_Labor.TabIndex = 503
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(35, 14)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 20)
        Me.Label26.TabIndex = 1879
        Me.Label26.Text = "18K (g)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(349, 14)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 20)
        Me.Label24.TabIndex = 1883
        Me.Label24.Text = "Labor ($)"
        '
        'T_G_18K
        '
        Me.T_G_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_18K.ForeColor = System.Drawing.Color.Black
        Me.T_G_18K.Location = New System.Drawing.Point(34, 37)
        Me.T_G_18K.Margin = New System.Windows.Forms.Padding(4)
        Me.T_G_18K.Name = "T_G_18K"
        Me.T_G_18K.Size = New System.Drawing.Size(92, 26)
        Me.T_G_18K.TabIndex = 500
        '
        'T_G_24K
        '
        Me.T_G_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_24K.ForeColor = System.Drawing.Color.Black
        Me.T_G_24K.Location = New System.Drawing.Point(240, 37)
        Me.T_G_24K.Margin = New System.Windows.Forms.Padding(4)
        Me.T_G_24K.Name = "T_G_24K"
        Me.T_G_24K.Size = New System.Drawing.Size(92, 26)
        Me.T_G_24K.TabIndex = 502
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(253, 14)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 20)
        Me.Label25.TabIndex = 1881
        Me.Label25.Text = "24K (g)"
        '
        'TP_Diamonds
        '
        Me.TP_Diamonds.Controls.Add(Me.Button5)
        Me.TP_Diamonds.Controls.Add(Me.Button6)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Price_Stone)
        Me.TP_Diamonds.Controls.Add(Me.Label67)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Price_CT)
        Me.TP_Diamonds.Controls.Add(Me.Label62)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Supplier_Gold)
        Me.TP_Diamonds.Controls.Add(Me.Label44)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Supplier_USD)
        Me.TP_Diamonds.Controls.Add(Me.Label45)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Setting)
        Me.TP_Diamonds.Controls.Add(Me.Label39)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Total)
        Me.TP_Diamonds.Controls.Add(Me.Label40)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Stones)
        Me.TP_Diamonds.Controls.Add(Me.Label41)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Price)
        Me.TP_Diamonds.Controls.Add(Me.Label42)
        Me.TP_Diamonds.Controls.Add(Me.T_D_Ct)
        Me.TP_Diamonds.Controls.Add(Me.Label43)
        Me.TP_Diamonds.Location = New System.Drawing.Point(4, 25)
        Me.TP_Diamonds.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Diamonds.Name = "TP_Diamonds"
        Me.TP_Diamonds.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Diamonds.Size = New System.Drawing.Size(683, 185)
        Me.TP_Diamonds.TabIndex = 1
        Me.TP_Diamonds.Text = "Diamonds"
        Me.TP_Diamonds.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(361, 114)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(132, 50)
        Me.Button5.TabIndex = 18644
        Me.Button5.Text = "Update"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(522, 114)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(132, 50)
        Me.Button6.TabIndex = 18643
        Me.Button6.Text = "Delete"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'T_D_Price_Stone
        '
        Me.T_D_Price_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Price_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Price_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_D_Price_Stone.Location = New System.Drawing.Point(311, 38)
        Me.T_D_Price_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Price_Stone.Name = "T_D_Price_Stone"
        Me.T_D_Price_Stone.Size = New System.Drawing.Size(103, 26)
        Me.T_D_Price_Stone.TabIndex = 1906
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(316, 14)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(83, 20)
        Me.Label67.TabIndex = 1907
        Me.Label67.Text = "Price/ Stn"
        '
        'T_D_Price_CT
        '
        Me.T_D_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_D_Price_CT.Location = New System.Drawing.Point(98, 38)
        Me.T_D_Price_CT.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Price_CT.Name = "T_D_Price_CT"
        Me.T_D_Price_CT.Size = New System.Drawing.Size(92, 26)
        Me.T_D_Price_CT.TabIndex = 601
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(93, 16)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(96, 20)
        Me.Label62.TabIndex = 1905
        Me.Label62.Text = "Price/Ct ($)"
        '
        'T_D_Supplier_Gold
        '
        Me.T_D_Supplier_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_D_Supplier_Gold.Location = New System.Drawing.Point(179, 130)
        Me.T_D_Supplier_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Supplier_Gold.Name = "T_D_Supplier_Gold"
        Me.T_D_Supplier_Gold.Size = New System.Drawing.Size(104, 26)
        Me.T_D_Supplier_Gold.TabIndex = 606
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(185, 105)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(103, 20)
        Me.Label44.TabIndex = 1901
        Me.Label44.Text = "Supp (24K)"
        '
        'T_D_Supplier_USD
        '
        Me.T_D_Supplier_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_D_Supplier_USD.Location = New System.Drawing.Point(36, 130)
        Me.T_D_Supplier_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Supplier_USD.Name = "T_D_Supplier_USD"
        Me.T_D_Supplier_USD.Size = New System.Drawing.Size(97, 26)
        Me.T_D_Supplier_USD.TabIndex = 605
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(34, 107)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(110, 20)
        Me.Label45.TabIndex = 1899
        Me.Label45.Text = "Supp (USD)"
        '
        'T_D_Setting
        '
        Me.T_D_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_D_Setting.Location = New System.Drawing.Point(503, 38)
        Me.T_D_Setting.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Setting.Name = "T_D_Setting"
        Me.T_D_Setting.Size = New System.Drawing.Size(92, 26)
        Me.T_D_Setting.TabIndex = 604
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(501, 16)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(87, 20)
        Me.Label39.TabIndex = 1897
        Me.Label39.Text = "Setting ($)"
        '
        'T_D_Total
        '
        Me.T_D_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Total.ForeColor = System.Drawing.Color.Black
        Me.T_D_Total.Location = New System.Drawing.Point(603, 38)
        Me.T_D_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Total.Name = "T_D_Total"
        Me.T_D_Total.ReadOnly = True
        Me.T_D_Total.Size = New System.Drawing.Size(72, 26)
        Me.T_D_Total.TabIndex = 1894
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(600, 14)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(72, 20)
        Me.Label40.TabIndex = 1895
        Me.Label40.Text = "Total ($)"
        '
        'T_D_Stones
        '
        Me.T_D_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_D_Stones.Location = New System.Drawing.Point(432, 38)
        Me.T_D_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Stones.Name = "T_D_Stones"
        Me.T_D_Stones.Size = New System.Drawing.Size(60, 26)
        Me.T_D_Stones.TabIndex = 603
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(428, 14)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 20)
        Me.Label41.TabIndex = 1893
        Me.Label41.Text = "# Stns"
        '
        'T_D_Price
        '
        Me.T_D_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Price.ForeColor = System.Drawing.Color.Black
        Me.T_D_Price.Location = New System.Drawing.Point(203, 38)
        Me.T_D_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Price.Name = "T_D_Price"
        Me.T_D_Price.ReadOnly = True
        Me.T_D_Price.Size = New System.Drawing.Size(92, 26)
        Me.T_D_Price.TabIndex = 1890
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(216, 14)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(74, 20)
        Me.Label42.TabIndex = 1891
        Me.Label42.Text = "Price ($)"
        '
        'T_D_Ct
        '
        Me.T_D_Ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Ct.ForeColor = System.Drawing.Color.Black
        Me.T_D_Ct.Location = New System.Drawing.Point(8, 38)
        Me.T_D_Ct.Margin = New System.Windows.Forms.Padding(4)
        Me.T_D_Ct.Name = "T_D_Ct"
        Me.T_D_Ct.Size = New System.Drawing.Size(80, 26)
        Me.T_D_Ct.TabIndex = 600
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(21, 14)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(26, 20)
        Me.Label43.TabIndex = 1889
        Me.Label43.Text = "Ct"
        '
        'TP_Color_Stone
        '
        Me.TP_Color_Stone.Controls.Add(Me.Button7)
        Me.TP_Color_Stone.Controls.Add(Me.Button8)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Price_Stone)
        Me.TP_Color_Stone.Controls.Add(Me.Label68)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Price_CT)
        Me.TP_Color_Stone.Controls.Add(Me.Label63)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Supplier_Gold)
        Me.TP_Color_Stone.Controls.Add(Me.Label46)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Supplier_USD)
        Me.TP_Color_Stone.Controls.Add(Me.Label47)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Setting)
        Me.TP_Color_Stone.Controls.Add(Me.Label48)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Total)
        Me.TP_Color_Stone.Controls.Add(Me.Label49)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Stones)
        Me.TP_Color_Stone.Controls.Add(Me.Label50)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Price)
        Me.TP_Color_Stone.Controls.Add(Me.Label51)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_CT)
        Me.TP_Color_Stone.Controls.Add(Me.Label52)
        Me.TP_Color_Stone.Location = New System.Drawing.Point(4, 25)
        Me.TP_Color_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Color_Stone.Name = "TP_Color_Stone"
        Me.TP_Color_Stone.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Color_Stone.Size = New System.Drawing.Size(683, 185)
        Me.TP_Color_Stone.TabIndex = 2
        Me.TP_Color_Stone.Text = "Color Stones"
        Me.TP_Color_Stone.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(339, 114)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(132, 50)
        Me.Button7.TabIndex = 18646
        Me.Button7.Text = "Update"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(507, 115)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(132, 50)
        Me.Button8.TabIndex = 18645
        Me.Button8.Text = "Delete"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'T_CS_Price_Stone
        '
        Me.T_CS_Price_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Price_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Price_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Price_Stone.Location = New System.Drawing.Point(288, 39)
        Me.T_CS_Price_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Price_Stone.Name = "T_CS_Price_Stone"
        Me.T_CS_Price_Stone.Size = New System.Drawing.Size(103, 26)
        Me.T_CS_Price_Stone.TabIndex = 1922
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(293, 16)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(83, 20)
        Me.Label68.TabIndex = 1923
        Me.Label68.Text = "Price/ Stn"
        '
        'T_CS_Price_CT
        '
        Me.T_CS_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Price_CT.Location = New System.Drawing.Point(103, 39)
        Me.T_CS_Price_CT.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Price_CT.Name = "T_CS_Price_CT"
        Me.T_CS_Price_CT.Size = New System.Drawing.Size(92, 26)
        Me.T_CS_Price_CT.TabIndex = 701
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(99, 18)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(96, 20)
        Me.Label63.TabIndex = 1921
        Me.Label63.Text = "Price/Ct ($)"
        '
        'T_CS_Supplier_Gold
        '
        Me.T_CS_Supplier_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CS_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_CS_Supplier_Gold.Location = New System.Drawing.Point(168, 132)
        Me.T_CS_Supplier_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Supplier_Gold.Name = "T_CS_Supplier_Gold"
        Me.T_CS_Supplier_Gold.Size = New System.Drawing.Size(104, 26)
        Me.T_CS_Supplier_Gold.TabIndex = 706
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(174, 106)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(103, 20)
        Me.Label46.TabIndex = 1917
        Me.Label46.Text = "Supp (24K)"
        '
        'T_CS_Supplier_USD
        '
        Me.T_CS_Supplier_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CS_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_CS_Supplier_USD.Location = New System.Drawing.Point(40, 132)
        Me.T_CS_Supplier_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Supplier_USD.Name = "T_CS_Supplier_USD"
        Me.T_CS_Supplier_USD.Size = New System.Drawing.Size(97, 26)
        Me.T_CS_Supplier_USD.TabIndex = 705
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(36, 106)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(110, 20)
        Me.Label47.TabIndex = 1915
        Me.Label47.Text = "Supp (USD)"
        '
        'T_CS_Setting
        '
        Me.T_CS_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Setting.Location = New System.Drawing.Point(494, 39)
        Me.T_CS_Setting.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Setting.Name = "T_CS_Setting"
        Me.T_CS_Setting.Size = New System.Drawing.Size(92, 26)
        Me.T_CS_Setting.TabIndex = 704
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(493, 18)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(87, 20)
        Me.Label48.TabIndex = 1913
        Me.Label48.Text = "Setting ($)"
        '
        'T_CS_Total
        '
        Me.T_CS_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Total.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Total.Location = New System.Drawing.Point(596, 39)
        Me.T_CS_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Total.Name = "T_CS_Total"
        Me.T_CS_Total.ReadOnly = True
        Me.T_CS_Total.Size = New System.Drawing.Size(75, 26)
        Me.T_CS_Total.TabIndex = 1910
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(592, 16)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(72, 20)
        Me.Label49.TabIndex = 1911
        Me.Label49.Text = "Total ($)"
        '
        'T_CS_Stones
        '
        Me.T_CS_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Stones.Location = New System.Drawing.Point(407, 39)
        Me.T_CS_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Stones.Name = "T_CS_Stones"
        Me.T_CS_Stones.Size = New System.Drawing.Size(65, 26)
        Me.T_CS_Stones.TabIndex = 703
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(414, 16)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 20)
        Me.Label50.TabIndex = 1909
        Me.Label50.Text = "# Stns"
        '
        'T_CS_Price
        '
        Me.T_CS_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Price.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Price.Location = New System.Drawing.Point(213, 39)
        Me.T_CS_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_Price.Name = "T_CS_Price"
        Me.T_CS_Price.ReadOnly = True
        Me.T_CS_Price.Size = New System.Drawing.Size(65, 26)
        Me.T_CS_Price.TabIndex = 702
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(210, 16)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(74, 20)
        Me.Label51.TabIndex = 1907
        Me.Label51.Text = "Price ($)"
        '
        'T_CS_CT
        '
        Me.T_CS_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_CT.ForeColor = System.Drawing.Color.Black
        Me.T_CS_CT.Location = New System.Drawing.Point(8, 39)
        Me.T_CS_CT.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CS_CT.Name = "T_CS_CT"
        Me.T_CS_CT.Size = New System.Drawing.Size(72, 26)
        Me.T_CS_CT.TabIndex = 700
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(36, 16)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(26, 20)
        Me.Label52.TabIndex = 1905
        Me.Label52.Text = "Ct"
        '
        'TP_Other
        '
        Me.TP_Other.Controls.Add(Me.Button9)
        Me.TP_Other.Controls.Add(Me.Button10)
        Me.TP_Other.Controls.Add(Me.T_O_Other2)
        Me.TP_Other.Controls.Add(Me.Label58)
        Me.TP_Other.Controls.Add(Me.T_O_Other1)
        Me.TP_Other.Controls.Add(Me.Label59)
        Me.TP_Other.Controls.Add(Me.T_O_Supplier_Gold)
        Me.TP_Other.Controls.Add(Me.Label55)
        Me.TP_Other.Controls.Add(Me.T_O_Supplier_USD)
        Me.TP_Other.Controls.Add(Me.Label56)
        Me.TP_Other.Controls.Add(Me.T_O_Matrix)
        Me.TP_Other.Controls.Add(Me.Label53)
        Me.TP_Other.Controls.Add(Me.T_O_Pearl)
        Me.TP_Other.Controls.Add(Me.Label54)
        Me.TP_Other.Location = New System.Drawing.Point(4, 25)
        Me.TP_Other.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Other.Name = "TP_Other"
        Me.TP_Other.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Other.Size = New System.Drawing.Size(683, 185)
        Me.TP_Other.TabIndex = 3
        Me.TP_Other.Text = "Other"
        Me.TP_Other.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gray
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(349, 110)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(132, 50)
        Me.Button9.TabIndex = 18646
        Me.Button9.Text = "Update"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(507, 110)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(132, 50)
        Me.Button10.TabIndex = 18645
        Me.Button10.Text = "Delete"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'T_O_Other2
        '
        Me.T_O_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Other2.ForeColor = System.Drawing.Color.Black
        Me.T_O_Other2.Location = New System.Drawing.Point(436, 37)
        Me.T_O_Other2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_Other2.Name = "T_O_Other2"
        Me.T_O_Other2.Size = New System.Drawing.Size(92, 26)
        Me.T_O_Other2.TabIndex = 1928
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(436, 14)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(86, 20)
        Me.Label58.TabIndex = 1929
        Me.Label58.Text = "Other 2($)"
        '
        'T_O_Other1
        '
        Me.T_O_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Other1.ForeColor = System.Drawing.Color.Black
        Me.T_O_Other1.Location = New System.Drawing.Point(304, 37)
        Me.T_O_Other1.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_Other1.Name = "T_O_Other1"
        Me.T_O_Other1.Size = New System.Drawing.Size(92, 26)
        Me.T_O_Other1.TabIndex = 1926
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(308, 14)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(86, 20)
        Me.Label59.TabIndex = 1927
        Me.Label59.Text = "Other 1($)"
        '
        'T_O_Supplier_Gold
        '
        Me.T_O_Supplier_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_O_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_O_Supplier_Gold.Location = New System.Drawing.Point(195, 126)
        Me.T_O_Supplier_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_Supplier_Gold.Name = "T_O_Supplier_Gold"
        Me.T_O_Supplier_Gold.Size = New System.Drawing.Size(104, 26)
        Me.T_O_Supplier_Gold.TabIndex = 1924
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(201, 101)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(103, 20)
        Me.Label55.TabIndex = 1925
        Me.Label55.Text = "Supp (24K)"
        '
        'T_O_Supplier_USD
        '
        Me.T_O_Supplier_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_O_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_O_Supplier_USD.Location = New System.Drawing.Point(52, 126)
        Me.T_O_Supplier_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_Supplier_USD.Name = "T_O_Supplier_USD"
        Me.T_O_Supplier_USD.Size = New System.Drawing.Size(97, 26)
        Me.T_O_Supplier_USD.TabIndex = 1922
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(50, 103)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 20)
        Me.Label56.TabIndex = 1923
        Me.Label56.Text = "Supp (USD)"
        '
        'T_O_Matrix
        '
        Me.T_O_Matrix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_Matrix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Matrix.ForeColor = System.Drawing.Color.Black
        Me.T_O_Matrix.Location = New System.Drawing.Point(188, 37)
        Me.T_O_Matrix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_Matrix.Name = "T_O_Matrix"
        Me.T_O_Matrix.Size = New System.Drawing.Size(92, 26)
        Me.T_O_Matrix.TabIndex = 1884
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(188, 14)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(81, 20)
        Me.Label53.TabIndex = 1885
        Me.Label53.Text = "Matrix ($)"
        '
        'T_O_Pearl
        '
        Me.T_O_Pearl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_Pearl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Pearl.ForeColor = System.Drawing.Color.Black
        Me.T_O_Pearl.Location = New System.Drawing.Point(56, 37)
        Me.T_O_Pearl.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_Pearl.Name = "T_O_Pearl"
        Me.T_O_Pearl.Size = New System.Drawing.Size(92, 26)
        Me.T_O_Pearl.TabIndex = 1882
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(69, 14)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(74, 20)
        Me.Label54.TabIndex = 1883
        Me.Label54.Text = "Pearl ($)"
        '
        'TP_Diamonds_Black
        '
        Me.TP_Diamonds_Black.Controls.Add(Me.Button11)
        Me.TP_Diamonds_Black.Controls.Add(Me.Button12)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Price_Stone)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label70)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Price_CT)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label71)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Supplier_Gold)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label72)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Supplier_USD)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label73)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Setting)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label74)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Total)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label75)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Stones)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label76)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Price)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label77)
        Me.TP_Diamonds_Black.Controls.Add(Me.T_BD_Ct)
        Me.TP_Diamonds_Black.Controls.Add(Me.Label78)
        Me.TP_Diamonds_Black.Location = New System.Drawing.Point(4, 25)
        Me.TP_Diamonds_Black.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Diamonds_Black.Name = "TP_Diamonds_Black"
        Me.TP_Diamonds_Black.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Diamonds_Black.Size = New System.Drawing.Size(683, 185)
        Me.TP_Diamonds_Black.TabIndex = 4
        Me.TP_Diamonds_Black.Text = "Black Diamonds"
        Me.TP_Diamonds_Black.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gray
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(347, 112)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(132, 50)
        Me.Button11.TabIndex = 18646
        Me.Button11.Text = "Update"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gray
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(516, 112)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(132, 50)
        Me.Button12.TabIndex = 18645
        Me.Button12.Text = "Delete"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'T_BD_Price_Stone
        '
        Me.T_BD_Price_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Price_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BD_Price_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_BD_Price_Stone.Location = New System.Drawing.Point(309, 43)
        Me.T_BD_Price_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Price_Stone.Name = "T_BD_Price_Stone"
        Me.T_BD_Price_Stone.Size = New System.Drawing.Size(103, 26)
        Me.T_BD_Price_Stone.TabIndex = 1926
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(315, 20)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(83, 20)
        Me.Label70.TabIndex = 1927
        Me.Label70.Text = "Price/ Stn"
        '
        'T_BD_Price_CT
        '
        Me.T_BD_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BD_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_BD_Price_CT.Location = New System.Drawing.Point(96, 43)
        Me.T_BD_Price_CT.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Price_CT.Name = "T_BD_Price_CT"
        Me.T_BD_Price_CT.Size = New System.Drawing.Size(92, 26)
        Me.T_BD_Price_CT.TabIndex = 1909
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(92, 21)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(96, 20)
        Me.Label71.TabIndex = 1925
        Me.Label71.Text = "Price/Ct ($)"
        '
        'T_BD_Supplier_Gold
        '
        Me.T_BD_Supplier_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_BD_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_BD_Supplier_Gold.Location = New System.Drawing.Point(178, 135)
        Me.T_BD_Supplier_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Supplier_Gold.Name = "T_BD_Supplier_Gold"
        Me.T_BD_Supplier_Gold.Size = New System.Drawing.Size(104, 26)
        Me.T_BD_Supplier_Gold.TabIndex = 1913
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Red
        Me.Label72.Location = New System.Drawing.Point(184, 110)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(103, 20)
        Me.Label72.TabIndex = 1923
        Me.Label72.Text = "Supp (24K)"
        '
        'T_BD_Supplier_USD
        '
        Me.T_BD_Supplier_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_BD_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_BD_Supplier_USD.Location = New System.Drawing.Point(35, 135)
        Me.T_BD_Supplier_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Supplier_USD.Name = "T_BD_Supplier_USD"
        Me.T_BD_Supplier_USD.Size = New System.Drawing.Size(97, 26)
        Me.T_BD_Supplier_USD.TabIndex = 1912
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Red
        Me.Label73.Location = New System.Drawing.Point(32, 112)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(110, 20)
        Me.Label73.TabIndex = 1922
        Me.Label73.Text = "Supp (USD)"
        '
        'T_BD_Setting
        '
        Me.T_BD_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BD_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_BD_Setting.Location = New System.Drawing.Point(501, 43)
        Me.T_BD_Setting.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Setting.Name = "T_BD_Setting"
        Me.T_BD_Setting.Size = New System.Drawing.Size(92, 26)
        Me.T_BD_Setting.TabIndex = 1911
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(500, 21)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(87, 20)
        Me.Label74.TabIndex = 1921
        Me.Label74.Text = "Setting ($)"
        '
        'T_BD_Total
        '
        Me.T_BD_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BD_Total.ForeColor = System.Drawing.Color.Black
        Me.T_BD_Total.Location = New System.Drawing.Point(601, 43)
        Me.T_BD_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Total.Name = "T_BD_Total"
        Me.T_BD_Total.ReadOnly = True
        Me.T_BD_Total.Size = New System.Drawing.Size(72, 26)
        Me.T_BD_Total.TabIndex = 1919
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(599, 20)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(72, 20)
        Me.Label75.TabIndex = 1920
        Me.Label75.Text = "Total ($)"
        '
        'T_BD_Stones
        '
        Me.T_BD_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BD_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_BD_Stones.Location = New System.Drawing.Point(430, 43)
        Me.T_BD_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Stones.Name = "T_BD_Stones"
        Me.T_BD_Stones.Size = New System.Drawing.Size(60, 26)
        Me.T_BD_Stones.TabIndex = 1910
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(427, 20)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(57, 20)
        Me.Label76.TabIndex = 1918
        Me.Label76.Text = "# Stns"
        '
        'T_BD_Price
        '
        Me.T_BD_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BD_Price.ForeColor = System.Drawing.Color.Black
        Me.T_BD_Price.Location = New System.Drawing.Point(201, 43)
        Me.T_BD_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Price.Name = "T_BD_Price"
        Me.T_BD_Price.ReadOnly = True
        Me.T_BD_Price.Size = New System.Drawing.Size(92, 26)
        Me.T_BD_Price.TabIndex = 1916
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(215, 20)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(74, 20)
        Me.Label77.TabIndex = 1917
        Me.Label77.Text = "Price ($)"
        '
        'T_BD_Ct
        '
        Me.T_BD_Ct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BD_Ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BD_Ct.ForeColor = System.Drawing.Color.Black
        Me.T_BD_Ct.Location = New System.Drawing.Point(7, 43)
        Me.T_BD_Ct.Margin = New System.Windows.Forms.Padding(4)
        Me.T_BD_Ct.Name = "T_BD_Ct"
        Me.T_BD_Ct.Size = New System.Drawing.Size(80, 26)
        Me.T_BD_Ct.TabIndex = 1908
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(20, 20)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(26, 20)
        Me.Label78.TabIndex = 1915
        Me.Label78.Text = "Ct"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(213, 18)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 21)
        Me.Label22.TabIndex = 1875
        Me.Label22.Text = "Start Date"
        '
        'DTP_Start_Date
        '
        Me.DTP_Start_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Start_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Start_Date.Location = New System.Drawing.Point(213, 41)
        Me.DTP_Start_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Start_Date.Name = "DTP_Start_Date"
        Me.DTP_Start_Date.Size = New System.Drawing.Size(175, 27)
        Me.DTP_Start_Date.TabIndex = 1874
        '
        'CB_Type
        '
        Me.CB_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Type.FormattingEnabled = True
        Me.CB_Type.Items.AddRange(New Object() {"Gold", "Diamonds", "Black Diamonds", "Color Stones", "Other"})
        Me.CB_Type.Location = New System.Drawing.Point(18, 41)
        Me.CB_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Type.Name = "CB_Type"
        Me.CB_Type.Size = New System.Drawing.Size(173, 28)
        Me.CB_Type.TabIndex = 604
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(18, 18)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 20)
        Me.Label17.TabIndex = 605
        Me.Label17.Text = "Type"
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.White
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(404, 42)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(401, 26)
        Me.T_Supplier_Name.TabIndex = 1872
        Me.T_Supplier_Name.Text = "Select Supplier"
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_Product_Details
        '
        Me.DG_Product_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Product_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Product_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Product_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Product_Details.DefaultCellStyle = DataGridViewCellStyle21
        Me.DG_Product_Details.Location = New System.Drawing.Point(18, 80)
        Me.DG_Product_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Product_Details.Name = "DG_Product_Details"
        Me.DG_Product_Details.RowHeadersVisible = False
        Me.DG_Product_Details.RowHeadersWidth = 51
        Me.DG_Product_Details.RowTemplate.Height = 40
        Me.DG_Product_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Product_Details.Size = New System.Drawing.Size(1012, 268)
        Me.DG_Product_Details.TabIndex = 1863
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Select Case"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Select Case"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 89
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Details.Controls.Add(Me.B_Create_Product1)
        Me.P_Details.Controls.Add(Me.BP_Upload_Image)
        Me.P_Details.Controls.Add(Me.BP_Load_Client)
        Me.P_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Details.Controls.Add(Me.RB_USD_CASH)
        Me.P_Details.Controls.Add(Me.RB_GOLD)
        Me.P_Details.Controls.Add(Me.T_Down_Payment)
        Me.P_Details.Controls.Add(Me.Label10)
        Me.P_Details.Controls.Add(Me.T_Estimated_Selling_Price)
        Me.P_Details.Controls.Add(Me.Label9)
        Me.P_Details.Controls.Add(Me.T_Estimated_Weight)
        Me.P_Details.Controls.Add(Me.Label4)
        Me.P_Details.Controls.Add(Me.T_Client_Name)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Enabled = False
        Me.P_Details.Location = New System.Drawing.Point(12, 44)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1584, 184)
        Me.P_Details.TabIndex = 602
        '
        'B_Create_Product1
        '
        Me.B_Create_Product1.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Product1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Product1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Create_Product1.FlatAppearance.BorderSize = 0
        Me.B_Create_Product1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Product1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create_Product1.ForeColor = System.Drawing.Color.White
        Me.B_Create_Product1.Location = New System.Drawing.Point(1411, 66)
        Me.B_Create_Product1.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Create_Product1.Name = "B_Create_Product1"
        Me.B_Create_Product1.Size = New System.Drawing.Size(167, 68)
        Me.B_Create_Product1.TabIndex = 18643
        Me.B_Create_Product1.Text = "CREATE ORDER"
        Me.B_Create_Product1.UseVisualStyleBackColor = False
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackgroundImage = CType(resources.GetObject("BP_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(899, 4)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(93, 86)
        Me.BP_Upload_Image.TabIndex = 18641
        Me.BP_Upload_Image.UseVisualStyleBackColor = True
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(515, 122)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(67, 54)
        Me.BP_Load_Client.TabIndex = 18636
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
        Me.BP_Capture_Image.Location = New System.Drawing.Point(899, 98)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(104, 85)
        Me.BP_Capture_Image.TabIndex = 18635
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'RB_USD_CASH
        '
        Me.RB_USD_CASH.AutoSize = True
        Me.RB_USD_CASH.Checked = True
        Me.RB_USD_CASH.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_USD_CASH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_USD_CASH.Location = New System.Drawing.Point(1047, 102)
        Me.RB_USD_CASH.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_USD_CASH.Name = "RB_USD_CASH"
        Me.RB_USD_CASH.Size = New System.Drawing.Size(135, 28)
        Me.RB_USD_CASH.TabIndex = 1935
        Me.RB_USD_CASH.TabStop = True
        Me.RB_USD_CASH.Text = "USD CASH"
        Me.RB_USD_CASH.UseVisualStyleBackColor = True
        '
        'RB_GOLD
        '
        Me.RB_GOLD.AutoSize = True
        Me.RB_GOLD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_GOLD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_GOLD.Location = New System.Drawing.Point(1047, 130)
        Me.RB_GOLD.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_GOLD.Name = "RB_GOLD"
        Me.RB_GOLD.Size = New System.Drawing.Size(87, 28)
        Me.RB_GOLD.TabIndex = 1934
        Me.RB_GOLD.Text = "GOLD"
        Me.RB_GOLD.UseVisualStyleBackColor = True
        '
        'T_Down_Payment
        '
        Me.T_Down_Payment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Down_Payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Down_Payment.ForeColor = System.Drawing.Color.Black
        Me.T_Down_Payment.Location = New System.Drawing.Point(1212, 126)
        Me.T_Down_Payment.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Down_Payment.Name = "T_Down_Payment"
        Me.T_Down_Payment.Size = New System.Drawing.Size(173, 26)
        Me.T_Down_Payment.TabIndex = 1922
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1229, 103)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 20)
        Me.Label10.TabIndex = 1923
        Me.Label10.Text = "Down Payment"
        '
        'T_Estimated_Selling_Price
        '
        Me.T_Estimated_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Estimated_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Estimated_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Estimated_Selling_Price.Location = New System.Drawing.Point(1212, 54)
        Me.T_Estimated_Selling_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Estimated_Selling_Price.Name = "T_Estimated_Selling_Price"
        Me.T_Estimated_Selling_Price.Size = New System.Drawing.Size(173, 26)
        Me.T_Estimated_Selling_Price.TabIndex = 1920
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1204, 30)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(183, 20)
        Me.Label9.TabIndex = 1921
        Me.Label9.Text = "Estimated Selling Price"
        '
        'T_Estimated_Weight
        '
        Me.T_Estimated_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Estimated_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Estimated_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Estimated_Weight.Location = New System.Drawing.Point(1020, 54)
        Me.T_Estimated_Weight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Estimated_Weight.Name = "T_Estimated_Weight"
        Me.T_Estimated_Weight.Size = New System.Drawing.Size(173, 26)
        Me.T_Estimated_Weight.TabIndex = 1918
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1028, 30)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 20)
        Me.Label4.TabIndex = 1919
        Me.Label4.Text = "Estimated Weight"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.White
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(28, 142)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(476, 26)
        Me.T_Client_Name.TabIndex = 1887
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(595, 12)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(285, 158)
        Me.PB_Gallery1.TabIndex = 1861
        Me.PB_Gallery1.TabStop = False
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Enabled = False
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(71, 21)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.ReadOnly = True
        Me.T_Ref_Number.Size = New System.Drawing.Size(120, 26)
        Me.T_Ref_Number.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 25)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 20)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "SO#"
        '
        'T_Description
        '
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(28, 94)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(476, 26)
        Me.T_Description.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(24, 71)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 598
        Me.Label13.Text = "Description"
        '
        'T_QTY
        '
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(320, 21)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(56, 26)
        Me.T_QTY.TabIndex = 4
        Me.T_QTY.Text = "1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(275, 25)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 20)
        Me.Label12.TabIndex = 590
        Me.Label12.Text = "Qty"
        '
        'CB_Product
        '
        Me.CB_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product.ForeColor = System.Drawing.Color.Black
        Me.CB_Product.FormattingEnabled = True
        Me.CB_Product.Location = New System.Drawing.Point(92, 7)
        Me.CB_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Product.Name = "CB_Product"
        Me.CB_Product.Size = New System.Drawing.Size(444, 28)
        Me.CB_Product.TabIndex = 598
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 20)
        Me.Label2.TabIndex = 599
        Me.Label2.Text = "Product"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(18, 1034)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(35, 32)
        Me.DG_Temp.TabIndex = 579
        Me.DG_Temp.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(632, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(209, 36)
        Me.Label8.TabIndex = 1868
        Me.Label8.Text = "Special Order"
        '
        'Frm_Operations_Special_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1710, 844)
        Me.Controls.Add(Me.TC_Production)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Special_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Special Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TC_Production.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Details.ResumeLayout(False)
        Me.TP_Details.PerformLayout()
        Me.P_Product.ResumeLayout(False)
        Me.P_Product.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_Product_Details.ResumeLayout(False)
        Me.TC_Supp.ResumeLayout(False)
        Me.TP_Gold.ResumeLayout(False)
        Me.TP_Gold.PerformLayout()
        Me.TP_Diamonds.ResumeLayout(False)
        Me.TP_Diamonds.PerformLayout()
        Me.TP_Color_Stone.ResumeLayout(False)
        Me.TP_Color_Stone.PerformLayout()
        Me.TP_Other.ResumeLayout(False)
        Me.TP_Other.PerformLayout()
        Me.TP_Diamonds_Black.ResumeLayout(False)
        Me.TP_Diamonds_Black.PerformLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
