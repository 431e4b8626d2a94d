Partial Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Consignment_Order))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.L_Price_TTC = New System.Windows.Forms.Label()
        Me.T_Price_TTC = New System.Windows.Forms.TextBox()
        Me.B_Delete_Item = New System.Windows.Forms.Button()
        Me.B_Set_Discount = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Appraised_Price = New System.Windows.Forms.TextBox()
        Me.CB_Card = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Mobile_Certificate = New System.Windows.Forms.TextBox()
        Me.T_Name_Certificate = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.B_Print_Certificate = New System.Windows.Forms.Button()
        Me.CB_Include_Price = New System.Windows.Forms.CheckBox()
        Me.P_Discount = New System.Windows.Forms.Panel()
        Me.P_Certificate = New System.Windows.Forms.Panel()
        Me.T_New_Price = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Item_Discount = New System.Windows.Forms.TextBox()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_S_Model = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_Services = New System.Windows.Forms.RadioButton()
        Me.RB_Gems_Inventory = New System.Windows.Forms.RadioButton()
        Me.RB_Jewelry_Inventory = New System.Windows.Forms.RadioButton()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.L_Order_Number = New System.Windows.Forms.Label()
        Me.P_Stone = New System.Windows.Forms.Panel()
        Me.T_Stone_Qty = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.P_Stock_Filter = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CB_Location = New System.Windows.Forms.ComboBox()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description_Search = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.T_S_Barcode = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Main = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.DG_FAST_HEADER = New System.Windows.Forms.DataGridView()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.CB_Print_A4 = New System.Windows.Forms.CheckBox()
        Me.B_Credit_Order = New System.Windows.Forms.Button()
        Me.BP_Scroll_Up = New System.Windows.Forms.Button()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BP_Scroll_Down = New System.Windows.Forms.Button()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.DG_Menu = New System.Windows.Forms.DataGridView()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.CB_Print_Invoice_Receipt = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.P_Split_Charges = New System.Windows.Forms.Panel()
        Me.P_Split_Item_Discount = New System.Windows.Forms.Panel()
        Me.T_New_Money_Price = New System.Windows.Forms.TextBox()
        Me.B_Delete_Item_Money = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.B_Set_Disount_Money = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_Gold_995 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Total_Money = New System.Windows.Forms.TextBox()
        Me.T_INVOICE_REMARKS = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CB_Split_Charges = New System.Windows.Forms.CheckBox()
        Me.P_Buttons = New System.Windows.Forms.Panel()
        Me.CB_Invoice_Template3 = New System.Windows.Forms.CheckBox()
        Me.CB_Invoice_Template2 = New System.Windows.Forms.CheckBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.L_Balance = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.CB_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.L_EXCHANGE_RATE = New System.Windows.Forms.Label()
        Me.T_EXCHANGE_RATE = New System.Windows.Forms.TextBox()
        Me.T_Remaining = New System.Windows.Forms.TextBox()
        Me.L_REMAINING = New System.Windows.Forms.Label()
        Me.P_Dynamic_Pricing = New System.Windows.Forms.Panel()
        Me.CB_Purity = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_DP_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_DP_Gold = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.B_DP_CANCEL = New System.Windows.Forms.Button()
        Me.T_DP_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_DP_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_DP_Description = New System.Windows.Forms.TextBox()
        Me.B_DO_Proceed = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_VAT = New System.Windows.Forms.TextBox()
        Me.L_VAT = New System.Windows.Forms.Label()
        Me.L_Total_Qty = New System.Windows.Forms.Label()
        Me.P_Description = New System.Windows.Forms.Panel()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.B_Update_Description = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.L_Total = New System.Windows.Forms.Label()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
        Me.L_Total_TTC = New System.Windows.Forms.Label()
        Me.P_Bulk = New System.Windows.Forms.Panel()
        Me.T_SELLING_PRICE_PER_GRAM = New System.Windows.Forms.TextBox()
        Me.L_SELLING_PRICE_PER_GRAM = New System.Windows.Forms.Label()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.L_Weight = New System.Windows.Forms.Label()
        Me.T_Gold_Price_Per_Gram = New System.Windows.Forms.TextBox()
        Me.L_Gold_Price_Per_Gram = New System.Windows.Forms.Label()
        Me.P_Discount.SuspendLayout()
        Me.P_Certificate.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Stone.SuspendLayout()
        Me.P_Stock_Filter.SuspendLayout()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Split_Charges.SuspendLayout()
        Me.P_Split_Item_Discount.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Buttons.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Dynamic_Pricing.SuspendLayout()
        Me.P_Description.SuspendLayout()
        Me.P_Bulk.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(470, 63)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 20)
        Me.Label10.TabIndex = 18689
        Me.Label10.Text = "MODEL#"
        '
        'L_Price_TTC
        '
        Me.L_Price_TTC.AutoSize = True
        Me.L_Price_TTC.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Price_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Price_TTC.Location = New System.Drawing.Point(11, 108)
        Me.L_Price_TTC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Price_TTC.Name = "L_Price_TTC"
        Me.L_Price_TTC.Size = New System.Drawing.Size(91, 18)
        Me.L_Price_TTC.TabIndex = 18655
        Me.L_Price_TTC.Text = "PRICE TTC"
        '
        'T_Price_TTC
        '
        Me.T_Price_TTC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Price_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Price_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Price_TTC.Location = New System.Drawing.Point(11, 128)
        Me.T_Price_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Price_TTC.Name = "T_Price_TTC"
        Me.T_Price_TTC.Size = New System.Drawing.Size(127, 26)
        Me.T_Price_TTC.TabIndex = 18654
        Me.T_Price_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Delete_Item
        '
        Me.B_Delete_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Item.FlatAppearance.BorderSize = 0
        Me.B_Delete_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Item.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Item.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Item.Location = New System.Drawing.Point(160, 67)
        Me.B_Delete_Item.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Item.Name = "B_Delete_Item"
        Me.B_Delete_Item.Size = New System.Drawing.Size(123, 32)
        Me.B_Delete_Item.TabIndex = 18653
        Me.B_Delete_Item.Text = "DELETE"
        Me.B_Delete_Item.UseVisualStyleBackColor = True
        '
        'B_Set_Discount
        '
        Me.B_Set_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Set_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Set_Discount.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Set_Discount.FlatAppearance.BorderSize = 0
        Me.B_Set_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Set_Discount.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Set_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Set_Discount.Location = New System.Drawing.Point(11, 66)
        Me.B_Set_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Set_Discount.Name = "B_Set_Discount"
        Me.B_Set_Discount.Size = New System.Drawing.Size(128, 32)
        Me.B_Set_Discount.TabIndex = 18652
        Me.B_Set_Discount.Text = "SET DISC"
        Me.B_Set_Discount.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(11, 13)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(99, 18)
        Me.Label28.TabIndex = 1916
        Me.Label28.Text = "NEW PRICE"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(127, 69)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(151, 18)
        Me.Label14.TabIndex = 77829
        Me.Label14.Text = "APPRAISAL PRICE"
        '
        'T_Appraised_Price
        '
        Me.T_Appraised_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Appraised_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Appraised_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Appraised_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Appraised_Price.Location = New System.Drawing.Point(127, 89)
        Me.T_Appraised_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Appraised_Price.Name = "T_Appraised_Price"
        Me.T_Appraised_Price.Size = New System.Drawing.Size(162, 26)
        Me.T_Appraised_Price.TabIndex = 77828
        '
        'CB_Card
        '
        Me.CB_Card.BackColor = System.Drawing.Color.Gray
        Me.CB_Card.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Card.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Card.ForeColor = System.Drawing.Color.White
        Me.CB_Card.Location = New System.Drawing.Point(178, 126)
        Me.CB_Card.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Card.Name = "CB_Card"
        Me.CB_Card.Size = New System.Drawing.Size(111, 22)
        Me.CB_Card.TabIndex = 77827
        Me.CB_Card.Text = "CARD"
        Me.CB_Card.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(10, 69)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 18)
        Me.Label38.TabIndex = 77826
        Me.Label38.Text = "MOBILE"
        '
        'T_Mobile_Certificate
        '
        Me.T_Mobile_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Mobile_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile_Certificate.Location = New System.Drawing.Point(10, 89)
        Me.T_Mobile_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Mobile_Certificate.Name = "T_Mobile_Certificate"
        Me.T_Mobile_Certificate.Size = New System.Drawing.Size(107, 26)
        Me.T_Mobile_Certificate.TabIndex = 77825
        '
        'T_Name_Certificate
        '
        Me.T_Name_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Certificate.Location = New System.Drawing.Point(10, 36)
        Me.T_Name_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name_Certificate.Name = "T_Name_Certificate"
        Me.T_Name_Certificate.Size = New System.Drawing.Size(277, 26)
        Me.T_Name_Certificate.TabIndex = 77823
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(10, 12)
        Me.Label37.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(194, 18)
        Me.Label37.TabIndex = 77824
        Me.Label37.Text = "NAME ON CERTIFICATE"
        '
        'B_Print_Certificate
        '
        Me.B_Print_Certificate.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Certificate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Certificate.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Print_Certificate.FlatAppearance.BorderSize = 0
        Me.B_Print_Certificate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Certificate.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Certificate.ForeColor = System.Drawing.Color.White
        Me.B_Print_Certificate.Location = New System.Drawing.Point(10, 156)
        Me.B_Print_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Print_Certificate.Name = "B_Print_Certificate"
        Me.B_Print_Certificate.Size = New System.Drawing.Size(284, 39)
        Me.B_Print_Certificate.TabIndex = 18650
        Me.B_Print_Certificate.Text = "PRINT CERTIFICATE"
        Me.B_Print_Certificate.UseVisualStyleBackColor = True
        '
        'CB_Include_Price
        '
        Me.CB_Include_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Include_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Include_Price.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Include_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Include_Price.Location = New System.Drawing.Point(13, 126)
        Me.CB_Include_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Include_Price.Name = "CB_Include_Price"
        Me.CB_Include_Price.Size = New System.Drawing.Size(138, 23)
        Me.CB_Include_Price.TabIndex = 18651
        Me.CB_Include_Price.Text = "PRICE"
        Me.CB_Include_Price.UseVisualStyleBackColor = False
        '
        'P_Discount
        '
        Me.P_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Discount.Controls.Add(Me.P_Certificate)
        Me.P_Discount.Controls.Add(Me.L_Price_TTC)
        Me.P_Discount.Controls.Add(Me.T_Price_TTC)
        Me.P_Discount.Controls.Add(Me.B_Delete_Item)
        Me.P_Discount.Controls.Add(Me.B_Set_Discount)
        Me.P_Discount.Controls.Add(Me.Label28)
        Me.P_Discount.Controls.Add(Me.T_New_Price)
        Me.P_Discount.Controls.Add(Me.Label26)
        Me.P_Discount.Controls.Add(Me.T_Item_Discount)
        Me.P_Discount.Location = New System.Drawing.Point(1236, 563)
        Me.P_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Discount.Name = "P_Discount"
        Me.P_Discount.Size = New System.Drawing.Size(308, 351)
        Me.P_Discount.TabIndex = 77881
        Me.P_Discount.Visible = False
        '
        'P_Certificate
        '
        Me.P_Certificate.Controls.Add(Me.Label14)
        Me.P_Certificate.Controls.Add(Me.T_Appraised_Price)
        Me.P_Certificate.Controls.Add(Me.CB_Card)
        Me.P_Certificate.Controls.Add(Me.Label38)
        Me.P_Certificate.Controls.Add(Me.T_Mobile_Certificate)
        Me.P_Certificate.Controls.Add(Me.T_Name_Certificate)
        Me.P_Certificate.Controls.Add(Me.Label37)
        Me.P_Certificate.Controls.Add(Me.B_Print_Certificate)
        Me.P_Certificate.Controls.Add(Me.CB_Include_Price)
        Me.P_Certificate.Location = New System.Drawing.Point(5, 156)
        Me.P_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Certificate.Name = "P_Certificate"
        Me.P_Certificate.Size = New System.Drawing.Size(297, 193)
        Me.P_Certificate.TabIndex = 18654
        '
        'T_New_Price
        '
        Me.T_New_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Price.Location = New System.Drawing.Point(11, 33)
        Me.T_New_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_New_Price.Name = "T_New_Price"
        Me.T_New_Price.Size = New System.Drawing.Size(127, 26)
        Me.T_New_Price.TabIndex = 1915
        Me.T_New_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(160, 11)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 18)
        Me.Label26.TabIndex = 1914
        Me.Label26.Text = "ITEM DISC"
        '
        'T_Item_Discount
        '
        Me.T_Item_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Discount.Location = New System.Drawing.Point(160, 33)
        Me.T_Item_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Item_Discount.Name = "T_Item_Discount"
        Me.T_Item_Discount.Size = New System.Drawing.Size(123, 26)
        Me.T_Item_Discount.TabIndex = 305
        Me.T_Item_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_Details
        '
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeight = 29
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Details.Location = New System.Drawing.Point(8, 563)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.ReadOnly = True
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 40
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1217, 315)
        Me.DG_Details.TabIndex = 77880
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Select Item"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Text = "Select Item"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 66
        '
        'T_S_Model
        '
        Me.T_S_Model.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Model.ForeColor = System.Drawing.Color.Black
        Me.T_S_Model.Location = New System.Drawing.Point(470, 86)
        Me.T_S_Model.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Model.Name = "T_S_Model"
        Me.T_S_Model.Size = New System.Drawing.Size(205, 26)
        Me.T_S_Model.TabIndex = 18688
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.RB_Services)
        Me.Panel1.Controls.Add(Me.RB_Gems_Inventory)
        Me.Panel1.Controls.Add(Me.RB_Jewelry_Inventory)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Location = New System.Drawing.Point(365, 8)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(140, 110)
        Me.Panel1.TabIndex = 77885
        '
        'RB_Services
        '
        Me.RB_Services.AutoSize = True
        Me.RB_Services.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Services.ForeColor = System.Drawing.Color.Black
        Me.RB_Services.Location = New System.Drawing.Point(7, 73)
        Me.RB_Services.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Services.Name = "RB_Services"
        Me.RB_Services.Size = New System.Drawing.Size(118, 24)
        Me.RB_Services.TabIndex = 1988
        Me.RB_Services.Text = "SERVICES"
        Me.RB_Services.UseVisualStyleBackColor = True
        '
        'RB_Gems_Inventory
        '
        Me.RB_Gems_Inventory.AutoSize = True
        Me.RB_Gems_Inventory.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gems_Inventory.ForeColor = System.Drawing.Color.Black
        Me.RB_Gems_Inventory.Location = New System.Drawing.Point(7, 41)
        Me.RB_Gems_Inventory.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Gems_Inventory.Name = "RB_Gems_Inventory"
        Me.RB_Gems_Inventory.Size = New System.Drawing.Size(80, 24)
        Me.RB_Gems_Inventory.TabIndex = 6
        Me.RB_Gems_Inventory.Text = "GEMS"
        Me.RB_Gems_Inventory.UseVisualStyleBackColor = True
        '
        'RB_Jewelry_Inventory
        '
        Me.RB_Jewelry_Inventory.AutoSize = True
        Me.RB_Jewelry_Inventory.Checked = True
        Me.RB_Jewelry_Inventory.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Jewelry_Inventory.ForeColor = System.Drawing.Color.Black
        Me.RB_Jewelry_Inventory.Location = New System.Drawing.Point(7, 9)
        Me.RB_Jewelry_Inventory.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Jewelry_Inventory.Name = "RB_Jewelry_Inventory"
        Me.RB_Jewelry_Inventory.Size = New System.Drawing.Size(116, 24)
        Me.RB_Jewelry_Inventory.TabIndex = 4
        Me.RB_Jewelry_Inventory.TabStop = True
        Me.RB_Jewelry_Inventory.Text = "JEWELRY"
        Me.RB_Jewelry_Inventory.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(-617, -7)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1429, 124)
        Me.DataGridView1.TabIndex = 1987
        '
        'L_Order_Number
        '
        Me.L_Order_Number.AutoSize = True
        Me.L_Order_Number.BackColor = System.Drawing.Color.White
        Me.L_Order_Number.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Order_Number.ForeColor = System.Drawing.Color.Black
        Me.L_Order_Number.Location = New System.Drawing.Point(5, 10)
        Me.L_Order_Number.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Order_Number.Name = "L_Order_Number"
        Me.L_Order_Number.Size = New System.Drawing.Size(83, 20)
        Me.L_Order_Number.TabIndex = 77884
        Me.L_Order_Number.Text = "ORDER#"
        '
        'P_Stone
        '
        Me.P_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Stone.Controls.Add(Me.T_Stone_Qty)
        Me.P_Stone.Controls.Add(Me.Label5)
        Me.P_Stone.Controls.Add(Me.T_Carat)
        Me.P_Stone.Controls.Add(Me.Label1)
        Me.P_Stone.Location = New System.Drawing.Point(1502, 11)
        Me.P_Stone.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Stone.Name = "P_Stone"
        Me.P_Stone.Size = New System.Drawing.Size(155, 122)
        Me.P_Stone.TabIndex = 77886
        '
        'T_Stone_Qty
        '
        Me.T_Stone_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stone_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stone_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Stone_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Stone_Qty.Location = New System.Drawing.Point(15, 84)
        Me.T_Stone_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stone_Qty.Name = "T_Stone_Qty"
        Me.T_Stone_Qty.Size = New System.Drawing.Size(133, 27)
        Me.T_Stone_Qty.TabIndex = 1941
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(15, 61)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 20)
        Me.Label5.TabIndex = 1942
        Me.Label5.Text = "STONE QTY"
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(15, 31)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(133, 27)
        Me.T_Carat.TabIndex = 1939
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 20)
        Me.Label1.TabIndex = 1940
        Me.Label1.Text = "CARAT"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Client_Name.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.White
        Me.T_Client_Name.Location = New System.Drawing.Point(4, 39)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(335, 24)
        Me.T_Client_Name.TabIndex = 77876
        Me.T_Client_Name.Text = "Press on the loupe to Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P_Stock_Filter
        '
        Me.P_Stock_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Stock_Filter.Controls.Add(Me.Label30)
        Me.P_Stock_Filter.Controls.Add(Me.CB_Location)
        Me.P_Stock_Filter.Controls.Add(Me.T_External_Ref_Number)
        Me.P_Stock_Filter.Controls.Add(Me.Label3)
        Me.P_Stock_Filter.Controls.Add(Me.T_S_Model)
        Me.P_Stock_Filter.Controls.Add(Me.Label10)
        Me.P_Stock_Filter.Controls.Add(Me.T_Description_Search)
        Me.P_Stock_Filter.Controls.Add(Me.Label6)
        Me.P_Stock_Filter.Controls.Add(Me.L_Warehouse)
        Me.P_Stock_Filter.Controls.Add(Me.CB_Warehouse)
        Me.P_Stock_Filter.Controls.Add(Me.B_Search)
        Me.P_Stock_Filter.Controls.Add(Me.T_S_Barcode)
        Me.P_Stock_Filter.Controls.Add(Me.Label23)
        Me.P_Stock_Filter.Controls.Add(Me.Label29)
        Me.P_Stock_Filter.Controls.Add(Me.CB_S_Category)
        Me.P_Stock_Filter.Controls.Add(Me.Label8)
        Me.P_Stock_Filter.Controls.Add(Me.T_Qty)
        Me.P_Stock_Filter.Location = New System.Drawing.Point(518, 9)
        Me.P_Stock_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Stock_Filter.Name = "P_Stock_Filter"
        Me.P_Stock_Filter.Size = New System.Drawing.Size(973, 122)
        Me.P_Stock_Filter.TabIndex = 77874
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(698, 63)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 20)
        Me.Label30.TabIndex = 18694
        Me.Label30.Text = "Location"
        '
        'CB_Location
        '
        Me.CB_Location.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Location.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Location.ForeColor = System.Drawing.Color.Black
        Me.CB_Location.FormattingEnabled = True
        Me.CB_Location.Location = New System.Drawing.Point(698, 86)
        Me.CB_Location.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(201, 28)
        Me.CB_Location.TabIndex = 18695
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(5, 86)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(155, 26)
        Me.T_External_Ref_Number.TabIndex = 18692
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(6, 63)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 18691
        Me.Label3.Text = "EXTERNAL REF#"
        '
        'T_Description_Search
        '
        Me.T_Description_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_Search.ForeColor = System.Drawing.Color.Black
        Me.T_Description_Search.Location = New System.Drawing.Point(177, 31)
        Me.T_Description_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description_Search.Name = "T_Description_Search"
        Me.T_Description_Search.Size = New System.Drawing.Size(268, 26)
        Me.T_Description_Search.TabIndex = 18684
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(177, 6)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 18685
        Me.Label6.Text = "DESCRIPTION"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(470, 7)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18682
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(470, 30)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18683
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(836, 11)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(117, 47)
        Me.B_Search.TabIndex = 1964
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'T_S_Barcode
        '
        Me.T_S_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_S_Barcode.Location = New System.Drawing.Point(10, 31)
        Me.T_S_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Barcode.Name = "T_S_Barcode"
        Me.T_S_Barcode.Size = New System.Drawing.Size(147, 26)
        Me.T_S_Barcode.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(10, 6)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 20)
        Me.Label23.TabIndex = 1934
        Me.Label23.Text = "BARCODE"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(177, 60)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(106, 20)
        Me.Label29.TabIndex = 1935
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(177, 84)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(268, 28)
        Me.CB_S_Category.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(698, 6)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 20)
        Me.Label8.TabIndex = 1880
        Me.Label8.Text = "QTY"
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(698, 31)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(79, 26)
        Me.T_Qty.TabIndex = 1881
        Me.T_Qty.Text = "1"
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Text = "ADD"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 50
        '
        'DG_Main
        '
        Me.DG_Main.BackgroundColor = System.Drawing.Color.White
        Me.DG_Main.ColumnHeadersHeight = 29
        Me.DG_Main.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Main.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Main.Location = New System.Drawing.Point(6, 137)
        Me.DG_Main.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Main.Name = "DG_Main"
        Me.DG_Main.ReadOnly = True
        Me.DG_Main.RowHeadersVisible = False
        Me.DG_Main.RowHeadersWidth = 60
        Me.DG_Main.RowTemplate.Height = 80
        Me.DG_Main.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Main.Size = New System.Drawing.Size(1601, 316)
        Me.DG_Main.TabIndex = 77873
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(2005, 15)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp.TabIndex = 77879
        Me.DG_Temp.Visible = False
        '
        'DG_FAST_HEADER
        '
        Me.DG_FAST_HEADER.BackgroundColor = System.Drawing.Color.White
        Me.DG_FAST_HEADER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_FAST_HEADER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_FAST_HEADER.ColumnHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(144, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_FAST_HEADER.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_FAST_HEADER.Location = New System.Drawing.Point(511, 9)
        Me.DG_FAST_HEADER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_FAST_HEADER.Name = "DG_FAST_HEADER"
        Me.DG_FAST_HEADER.RowHeadersVisible = False
        Me.DG_FAST_HEADER.RowHeadersWidth = 51
        Me.DG_FAST_HEADER.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DG_FAST_HEADER.RowTemplate.Height = 50
        Me.DG_FAST_HEADER.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG_FAST_HEADER.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_FAST_HEADER.Size = New System.Drawing.Size(1154, 117)
        Me.DG_FAST_HEADER.TabIndex = 77875
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(2005, 57)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(53, 32)
        Me.DG_DROP.TabIndex = 77878
        Me.DG_DROP.Visible = False
        '
        'CB_Print_A4
        '
        Me.CB_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_A4.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Print_A4.ForeColor = System.Drawing.Color.White
        Me.CB_Print_A4.Location = New System.Drawing.Point(7, 47)
        Me.CB_Print_A4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_A4.Name = "CB_Print_A4"
        Me.CB_Print_A4.Size = New System.Drawing.Size(203, 24)
        Me.CB_Print_A4.TabIndex = 18649
        Me.CB_Print_A4.Text = "PRINT CONS A4  "
        Me.CB_Print_A4.UseVisualStyleBackColor = False
        '
        'B_Credit_Order
        '
        Me.B_Credit_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Credit_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Credit_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Credit_Order.FlatAppearance.BorderSize = 0
        Me.B_Credit_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Credit_Order.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Credit_Order.ForeColor = System.Drawing.Color.White
        Me.B_Credit_Order.Location = New System.Drawing.Point(6, 185)
        Me.B_Credit_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Credit_Order.Name = "B_Credit_Order"
        Me.B_Credit_Order.Size = New System.Drawing.Size(205, 53)
        Me.B_Credit_Order.TabIndex = 18656
        Me.B_Credit_Order.Text = "SAVE CONSIGNMENT"
        Me.B_Credit_Order.UseVisualStyleBackColor = True
        '
        'BP_Scroll_Up
        '
        Me.BP_Scroll_Up.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Up.BackgroundImage = My.Resources.Resources.Up_239
        Me.BP_Scroll_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Up.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Up.ForeColor = System.Drawing.Color.White
        Me.BP_Scroll_Up.Location = New System.Drawing.Point(1610, 200)
        Me.BP_Scroll_Up.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Scroll_Up.Name = "BP_Scroll_Up"
        Me.BP_Scroll_Up.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Up.TabIndex = 77905
        Me.BP_Scroll_Up.UseVisualStyleBackColor = False
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(5, 153)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(203, 24)
        Me.CB_Send_SMS.TabIndex = 18650
        Me.CB_Send_SMS.Text = "SEND SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(5, 93)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 20)
        Me.Label11.TabIndex = 77896
        Me.Label11.Text = "SOURCE"
        '
        'BP_Scroll_Down
        '
        Me.BP_Scroll_Down.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Down.BackgroundImage = My.Resources.Resources.Down_238
        Me.BP_Scroll_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Down.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Down.ForeColor = System.Drawing.Color.White
        Me.BP_Scroll_Down.Location = New System.Drawing.Point(1610, 298)
        Me.BP_Scroll_Down.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Scroll_Down.Name = "BP_Scroll_Down"
        Me.BP_Scroll_Down.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Down.TabIndex = 77906
        Me.BP_Scroll_Down.UseVisualStyleBackColor = False
        '
        'CB_Source
        '
        Me.CB_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Location = New System.Drawing.Point(108, 88)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(231, 26)
        Me.CB_Source.TabIndex = 77895
        '
        'DG_Menu
        '
        Me.DG_Menu.AllowUserToAddRows = False
        Me.DG_Menu.BackgroundColor = System.Drawing.Color.White
        Me.DG_Menu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Menu.ColumnHeadersHeight = 29
        Me.DG_Menu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DG_Menu.ColumnHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(144, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Menu.DefaultCellStyle = DataGridViewCellStyle5
        Me.DG_Menu.Location = New System.Drawing.Point(4, 136)
        Me.DG_Menu.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Menu.Name = "DG_Menu"
        Me.DG_Menu.RowHeadersVisible = False
        Me.DG_Menu.RowHeadersWidth = 51
        Me.DG_Menu.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_Menu.RowTemplate.Height = 45
        Me.DG_Menu.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DG_Menu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_Menu.Size = New System.Drawing.Size(1603, 307)
        Me.DG_Menu.TabIndex = 77904
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(7, 260)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(205, 53)
        Me.B_Close.TabIndex = 18655
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'CB_Print_Invoice_Receipt
        '
        Me.CB_Print_Invoice_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Invoice_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Invoice_Receipt.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Print_Invoice_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Invoice_Receipt.Location = New System.Drawing.Point(7, 13)
        Me.CB_Print_Invoice_Receipt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_Invoice_Receipt.Name = "CB_Print_Invoice_Receipt"
        Me.CB_Print_Invoice_Receipt.Size = New System.Drawing.Size(203, 24)
        Me.CB_Print_Invoice_Receipt.TabIndex = 18661
        Me.CB_Print_Invoice_Receipt.Text = "PRINT CONS RECEIPT"
        Me.CB_Print_Invoice_Receipt.UseVisualStyleBackColor = False
        Me.CB_Print_Invoice_Receipt.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(604, 890)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 17)
        Me.Label12.TabIndex = 77893
        Me.Label12.Text = "INVOICE REMARKS"
        '
        'P_Split_Charges
        '
        Me.P_Split_Charges.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Split_Charges.Controls.Add(Me.P_Split_Item_Discount)
        Me.P_Split_Charges.Controls.Add(Me.Label18)
        Me.P_Split_Charges.Controls.Add(Me.T_Total_Gold_995)
        Me.P_Split_Charges.Controls.Add(Me.Label21)
        Me.P_Split_Charges.Controls.Add(Me.T_Total_Money)
        Me.P_Split_Charges.Location = New System.Drawing.Point(1236, 552)
        Me.P_Split_Charges.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Split_Charges.Name = "P_Split_Charges"
        Me.P_Split_Charges.Size = New System.Drawing.Size(310, 160)
        Me.P_Split_Charges.TabIndex = 77898
        Me.P_Split_Charges.Visible = False
        '
        'P_Split_Item_Discount
        '
        Me.P_Split_Item_Discount.Controls.Add(Me.T_New_Money_Price)
        Me.P_Split_Item_Discount.Controls.Add(Me.B_Delete_Item_Money)
        Me.P_Split_Item_Discount.Controls.Add(Me.Label9)
        Me.P_Split_Item_Discount.Controls.Add(Me.B_Set_Disount_Money)
        Me.P_Split_Item_Discount.Location = New System.Drawing.Point(14, 14)
        Me.P_Split_Item_Discount.Name = "P_Split_Item_Discount"
        Me.P_Split_Item_Discount.Size = New System.Drawing.Size(269, 125)
        Me.P_Split_Item_Discount.TabIndex = 18659
        '
        'T_New_Money_Price
        '
        Me.T_New_Money_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Money_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Money_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Money_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Money_Price.Location = New System.Drawing.Point(12, 48)
        Me.T_New_Money_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_New_Money_Price.Name = "T_New_Money_Price"
        Me.T_New_Money_Price.Size = New System.Drawing.Size(127, 26)
        Me.T_New_Money_Price.TabIndex = 18655
        Me.T_New_Money_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Delete_Item_Money
        '
        Me.B_Delete_Item_Money.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Item_Money.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Item_Money.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Item_Money.FlatAppearance.BorderSize = 0
        Me.B_Delete_Item_Money.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Item_Money.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Delete_Item_Money.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Item_Money.Location = New System.Drawing.Point(151, 72)
        Me.B_Delete_Item_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Item_Money.Name = "B_Delete_Item_Money"
        Me.B_Delete_Item_Money.Size = New System.Drawing.Size(110, 54)
        Me.B_Delete_Item_Money.TabIndex = 18658
        Me.B_Delete_Item_Money.Text = "DELETE"
        Me.B_Delete_Item_Money.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(12, 24)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 17)
        Me.Label9.TabIndex = 18656
        Me.Label9.Text = "MONEY PRICE"
        '
        'B_Set_Disount_Money
        '
        Me.B_Set_Disount_Money.BackColor = System.Drawing.Color.Gray
        Me.B_Set_Disount_Money.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Set_Disount_Money.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Set_Disount_Money.FlatAppearance.BorderSize = 0
        Me.B_Set_Disount_Money.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Set_Disount_Money.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Set_Disount_Money.ForeColor = System.Drawing.Color.White
        Me.B_Set_Disount_Money.Location = New System.Drawing.Point(151, 10)
        Me.B_Set_Disount_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Set_Disount_Money.Name = "B_Set_Disount_Money"
        Me.B_Set_Disount_Money.Size = New System.Drawing.Size(110, 54)
        Me.B_Set_Disount_Money.TabIndex = 18657
        Me.B_Set_Disount_Money.Text = "SET DISCOUNT"
        Me.B_Set_Disount_Money.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(151, 210)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(143, 17)
        Me.Label18.TabIndex = 1887
        Me.Label18.Text = "TOTAL GOLD(995)"
        '
        'T_Total_Gold_995
        '
        Me.T_Total_Gold_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold_995.Location = New System.Drawing.Point(151, 231)
        Me.T_Total_Gold_995.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold_995.Name = "T_Total_Gold_995"
        Me.T_Total_Gold_995.ReadOnly = True
        Me.T_Total_Gold_995.Size = New System.Drawing.Size(141, 26)
        Me.T_Total_Gold_995.TabIndex = 1886
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(7, 210)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(115, 17)
        Me.Label21.TabIndex = 1885
        Me.Label21.Text = "TOTAL MONEY"
        '
        'T_Total_Money
        '
        Me.T_Total_Money.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Money.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Money.Location = New System.Drawing.Point(7, 231)
        Me.T_Total_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Money.Name = "T_Total_Money"
        Me.T_Total_Money.ReadOnly = True
        Me.T_Total_Money.Size = New System.Drawing.Size(129, 26)
        Me.T_Total_Money.TabIndex = 1865
        '
        'T_INVOICE_REMARKS
        '
        Me.T_INVOICE_REMARKS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_INVOICE_REMARKS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_INVOICE_REMARKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_INVOICE_REMARKS.ForeColor = System.Drawing.Color.Black
        Me.T_INVOICE_REMARKS.Location = New System.Drawing.Point(774, 886)
        Me.T_INVOICE_REMARKS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_INVOICE_REMARKS.Multiline = True
        Me.T_INVOICE_REMARKS.Name = "T_INVOICE_REMARKS"
        Me.T_INVOICE_REMARKS.Size = New System.Drawing.Size(451, 42)
        Me.T_INVOICE_REMARKS.TabIndex = 77892
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1608, 319)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 50)
        Me.PictureBox1.TabIndex = 77903
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'CB_Split_Charges
        '
        Me.CB_Split_Charges.BackColor = System.Drawing.Color.Gray
        Me.CB_Split_Charges.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Split_Charges.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Split_Charges.ForeColor = System.Drawing.Color.White
        Me.CB_Split_Charges.Location = New System.Drawing.Point(1252, 923)
        Me.CB_Split_Charges.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Split_Charges.Name = "CB_Split_Charges"
        Me.CB_Split_Charges.Size = New System.Drawing.Size(274, 53)
        Me.CB_Split_Charges.TabIndex = 77897
        Me.CB_Split_Charges.Text = "SPLIT CHARGES MONEY && GOLD"
        Me.CB_Split_Charges.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Split_Charges.UseVisualStyleBackColor = False
        Me.CB_Split_Charges.Visible = False
        '
        'P_Buttons
        '
        Me.P_Buttons.Controls.Add(Me.CB_Invoice_Template3)
        Me.P_Buttons.Controls.Add(Me.CB_Print_Invoice_Receipt)
        Me.P_Buttons.Controls.Add(Me.CB_Invoice_Template2)
        Me.P_Buttons.Controls.Add(Me.CB_Print_A4)
        Me.P_Buttons.Controls.Add(Me.CB_Send_SMS)
        Me.P_Buttons.Controls.Add(Me.B_Close)
        Me.P_Buttons.Controls.Add(Me.B_Credit_Order)
        Me.P_Buttons.Location = New System.Drawing.Point(1587, 602)
        Me.P_Buttons.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Buttons.Name = "P_Buttons"
        Me.P_Buttons.Size = New System.Drawing.Size(215, 326)
        Me.P_Buttons.TabIndex = 77894
        '
        'CB_Invoice_Template3
        '
        Me.CB_Invoice_Template3.BackColor = System.Drawing.Color.Gray
        Me.CB_Invoice_Template3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Invoice_Template3.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Invoice_Template3.ForeColor = System.Drawing.Color.White
        Me.CB_Invoice_Template3.Location = New System.Drawing.Point(6, 113)
        Me.CB_Invoice_Template3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Invoice_Template3.Name = "CB_Invoice_Template3"
        Me.CB_Invoice_Template3.Size = New System.Drawing.Size(203, 24)
        Me.CB_Invoice_Template3.TabIndex = 77923
        Me.CB_Invoice_Template3.Text = "INV Template3"
        Me.CB_Invoice_Template3.UseVisualStyleBackColor = False
        '
        'CB_Invoice_Template2
        '
        Me.CB_Invoice_Template2.BackColor = System.Drawing.Color.Gray
        Me.CB_Invoice_Template2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Invoice_Template2.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Invoice_Template2.ForeColor = System.Drawing.Color.White
        Me.CB_Invoice_Template2.Location = New System.Drawing.Point(6, 81)
        Me.CB_Invoice_Template2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Invoice_Template2.Name = "CB_Invoice_Template2"
        Me.CB_Invoice_Template2.Size = New System.Drawing.Size(203, 24)
        Me.CB_Invoice_Template2.TabIndex = 77922
        Me.CB_Invoice_Template2.Text = "INV Template2"
        Me.CB_Invoice_Template2.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(2005, 97)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.Size = New System.Drawing.Size(53, 32)
        Me.DG.TabIndex = 77890
        Me.DG.Visible = False
        '
        'L_Balance
        '
        Me.L_Balance.AutoSize = True
        Me.L_Balance.BackColor = System.Drawing.Color.White
        Me.L_Balance.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance.ForeColor = System.Drawing.Color.Black
        Me.L_Balance.Location = New System.Drawing.Point(5, 67)
        Me.L_Balance.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Balance.Name = "L_Balance"
        Me.L_Balance.Size = New System.Drawing.Size(100, 20)
        Me.L_Balance.TabIndex = 77889
        Me.L_Balance.Text = "BALANCE "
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(304, 2)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(51, 37)
        Me.BP_Load_Client.TabIndex = 77887
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'CB_Secondary_Currency
        '
        Me.CB_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Secondary_Currency.Location = New System.Drawing.Point(1593, 563)
        Me.CB_Secondary_Currency.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Secondary_Currency.Name = "CB_Secondary_Currency"
        Me.CB_Secondary_Currency.Size = New System.Drawing.Size(203, 24)
        Me.CB_Secondary_Currency.TabIndex = 18662
        Me.CB_Secondary_Currency.Text = "SECONDARY CURRENCY"
        Me.CB_Secondary_Currency.UseVisualStyleBackColor = False
        Me.CB_Secondary_Currency.Visible = False
        '
        'L_EXCHANGE_RATE
        '
        Me.L_EXCHANGE_RATE.AutoSize = True
        Me.L_EXCHANGE_RATE.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.L_EXCHANGE_RATE.Location = New System.Drawing.Point(1591, 513)
        Me.L_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_EXCHANGE_RATE.Name = "L_EXCHANGE_RATE"
        Me.L_EXCHANGE_RATE.Size = New System.Drawing.Size(143, 18)
        Me.L_EXCHANGE_RATE.TabIndex = 18657
        Me.L_EXCHANGE_RATE.Text = "EXCHANGE RATE"
        Me.L_EXCHANGE_RATE.Visible = False
        '
        'T_EXCHANGE_RATE
        '
        Me.T_EXCHANGE_RATE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EXCHANGE_RATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EXCHANGE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.T_EXCHANGE_RATE.Location = New System.Drawing.Point(1593, 533)
        Me.T_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_EXCHANGE_RATE.Name = "T_EXCHANGE_RATE"
        Me.T_EXCHANGE_RATE.Size = New System.Drawing.Size(199, 26)
        Me.T_EXCHANGE_RATE.TabIndex = 18656
        Me.T_EXCHANGE_RATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_EXCHANGE_RATE.Visible = False
        '
        'T_Remaining
        '
        Me.T_Remaining.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Remaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remaining.ForeColor = System.Drawing.Color.Black
        Me.T_Remaining.Location = New System.Drawing.Point(1620, 482)
        Me.T_Remaining.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remaining.Name = "T_Remaining"
        Me.T_Remaining.Size = New System.Drawing.Size(122, 23)
        Me.T_Remaining.TabIndex = 77914
        Me.T_Remaining.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_REMAINING
        '
        Me.L_REMAINING.AutoSize = True
        Me.L_REMAINING.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_REMAINING.ForeColor = System.Drawing.Color.Black
        Me.L_REMAINING.Location = New System.Drawing.Point(1623, 457)
        Me.L_REMAINING.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_REMAINING.Name = "L_REMAINING"
        Me.L_REMAINING.Size = New System.Drawing.Size(111, 20)
        Me.L_REMAINING.TabIndex = 77915
        Me.L_REMAINING.Text = "REMAINING"
        '
        'P_Dynamic_Pricing
        '
        Me.P_Dynamic_Pricing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Dynamic_Pricing.Controls.Add(Me.CB_Purity)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label27)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Diamonds)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label22)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Gold)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label24)
        Me.P_Dynamic_Pricing.Controls.Add(Me.B_DP_CANCEL)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Selling_Price)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label20)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Cost_Price)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label19)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Description)
        Me.P_Dynamic_Pricing.Controls.Add(Me.B_DO_Proceed)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label2)
        Me.P_Dynamic_Pricing.Location = New System.Drawing.Point(9, 457)
        Me.P_Dynamic_Pricing.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Dynamic_Pricing.Name = "P_Dynamic_Pricing"
        Me.P_Dynamic_Pricing.Size = New System.Drawing.Size(1221, 102)
        Me.P_Dynamic_Pricing.TabIndex = 77910
        Me.P_Dynamic_Pricing.Visible = False
        '
        'CB_Purity
        '
        Me.CB_Purity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Purity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Purity.ForeColor = System.Drawing.Color.Black
        Me.CB_Purity.FormattingEnabled = True
        Me.CB_Purity.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "Titanium", "Leather", "Silicone", "Rubber", "Plastic", "Other"})
        Me.CB_Purity.Location = New System.Drawing.Point(83, 66)
        Me.CB_Purity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Purity.Name = "CB_Purity"
        Me.CB_Purity.Size = New System.Drawing.Size(117, 28)
        Me.CB_Purity.TabIndex = 18660
        Me.CB_Purity.Tag = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(1, 66)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(74, 20)
        Me.Label27.TabIndex = 18659
        Me.Label27.Text = "PURITY"
        '
        'T_DP_Diamonds
        '
        Me.T_DP_Diamonds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Diamonds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Diamonds.Location = New System.Drawing.Point(657, 66)
        Me.T_DP_Diamonds.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Diamonds.Name = "T_DP_Diamonds"
        Me.T_DP_Diamonds.Size = New System.Drawing.Size(157, 27)
        Me.T_DP_Diamonds.TabIndex = 18657
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(468, 66)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 20)
        Me.Label22.TabIndex = 18658
        Me.Label22.Text = "DIAMONDS (ct)"
        '
        'T_DP_Gold
        '
        Me.T_DP_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Gold.Location = New System.Drawing.Point(325, 66)
        Me.T_DP_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Gold.Name = "T_DP_Gold"
        Me.T_DP_Gold.Size = New System.Drawing.Size(121, 27)
        Me.T_DP_Gold.TabIndex = 18655
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(223, 64)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(92, 20)
        Me.Label24.TabIndex = 18656
        Me.Label24.Text = "GOLD (g)"
        '
        'B_DP_CANCEL
        '
        Me.B_DP_CANCEL.BackColor = System.Drawing.Color.Gray
        Me.B_DP_CANCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DP_CANCEL.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_DP_CANCEL.FlatAppearance.BorderSize = 0
        Me.B_DP_CANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DP_CANCEL.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DP_CANCEL.ForeColor = System.Drawing.Color.White
        Me.B_DP_CANCEL.Location = New System.Drawing.Point(1047, 33)
        Me.B_DP_CANCEL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_DP_CANCEL.Name = "B_DP_CANCEL"
        Me.B_DP_CANCEL.Size = New System.Drawing.Size(147, 55)
        Me.B_DP_CANCEL.TabIndex = 18654
        Me.B_DP_CANCEL.Text = "CANCEL"
        Me.B_DP_CANCEL.UseVisualStyleBackColor = True
        '
        'T_DP_Selling_Price
        '
        Me.T_DP_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Selling_Price.Location = New System.Drawing.Point(657, 31)
        Me.T_DP_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Selling_Price.Name = "T_DP_Selling_Price"
        Me.T_DP_Selling_Price.Size = New System.Drawing.Size(157, 27)
        Me.T_DP_Selling_Price.TabIndex = 18652
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(657, 7)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(143, 20)
        Me.Label20.TabIndex = 18653
        Me.Label20.Text = "SELLING PRICE"
        '
        'T_DP_Cost_Price
        '
        Me.T_DP_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Cost_Price.Location = New System.Drawing.Point(468, 30)
        Me.T_DP_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Cost_Price.Name = "T_DP_Cost_Price"
        Me.T_DP_Cost_Price.Size = New System.Drawing.Size(157, 27)
        Me.T_DP_Cost_Price.TabIndex = 18650
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(468, 6)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 20)
        Me.Label19.TabIndex = 18651
        Me.Label19.Text = "COST PRICE"
        '
        'T_DP_Description
        '
        Me.T_DP_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Description.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Description.Location = New System.Drawing.Point(3, 25)
        Me.T_DP_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Description.Name = "T_DP_Description"
        Me.T_DP_Description.Size = New System.Drawing.Size(443, 27)
        Me.T_DP_Description.TabIndex = 2
        '
        'B_DO_Proceed
        '
        Me.B_DO_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_DO_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DO_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_DO_Proceed.FlatAppearance.BorderSize = 0
        Me.B_DO_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DO_Proceed.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DO_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_DO_Proceed.Location = New System.Drawing.Point(867, 32)
        Me.B_DO_Proceed.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_DO_Proceed.Name = "B_DO_Proceed"
        Me.B_DO_Proceed.Size = New System.Drawing.Size(147, 55)
        Me.B_DO_Proceed.TabIndex = 18649
        Me.B_DO_Proceed.Text = "PROCEED"
        Me.B_DO_Proceed.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.TabIndex = 1934
        Me.Label2.Text = "DESCRIPTION"
        '
        'T_Total_VAT
        '
        Me.T_Total_VAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_VAT.Location = New System.Drawing.Point(1396, 490)
        Me.T_Total_VAT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_VAT.Name = "T_Total_VAT"
        Me.T_Total_VAT.Size = New System.Drawing.Size(145, 23)
        Me.T_Total_VAT.TabIndex = 77912
        Me.T_Total_VAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_VAT
        '
        Me.L_VAT.AutoSize = True
        Me.L_VAT.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_VAT.ForeColor = System.Drawing.Color.Black
        Me.L_VAT.Location = New System.Drawing.Point(1263, 492)
        Me.L_VAT.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_VAT.Name = "L_VAT"
        Me.L_VAT.Size = New System.Drawing.Size(42, 20)
        Me.L_VAT.TabIndex = 77913
        Me.L_VAT.Text = "VAT"
        '
        'L_Total_Qty
        '
        Me.L_Total_Qty.AutoSize = True
        Me.L_Total_Qty.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Qty.Location = New System.Drawing.Point(1020, 462)
        Me.L_Total_Qty.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_Qty.Name = "L_Total_Qty"
        Me.L_Total_Qty.Size = New System.Drawing.Size(49, 20)
        Me.L_Total_Qty.TabIndex = 77911
        Me.L_Total_Qty.Text = "QTY:"
        '
        'P_Description
        '
        Me.P_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Description.Controls.Add(Me.T_Description)
        Me.P_Description.Controls.Add(Me.B_Update_Description)
        Me.P_Description.Controls.Add(Me.Label4)
        Me.P_Description.Location = New System.Drawing.Point(414, 459)
        Me.P_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Description.Name = "P_Description"
        Me.P_Description.Size = New System.Drawing.Size(585, 89)
        Me.P_Description.TabIndex = 77909
        Me.P_Description.Visible = False
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(5, 35)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(399, 27)
        Me.T_Description.TabIndex = 2
        '
        'B_Update_Description
        '
        Me.B_Update_Description.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Description.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Description.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Description.FlatAppearance.BorderSize = 0
        Me.B_Update_Description.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Description.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Description.ForeColor = System.Drawing.Color.White
        Me.B_Update_Description.Location = New System.Drawing.Point(429, 16)
        Me.B_Update_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Description.Name = "B_Update_Description"
        Me.B_Update_Description.Size = New System.Drawing.Size(147, 55)
        Me.B_Update_Description.TabIndex = 18649
        Me.B_Update_Description.Text = "UPDATE "
        Me.B_Update_Description.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 11)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 20)
        Me.Label4.TabIndex = 1934
        Me.Label4.Text = "DESCRIPTION"
        '
        'T_Total
        '
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(1399, 462)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(145, 23)
        Me.T_Total.TabIndex = 77907
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total
        '
        Me.L_Total.AutoSize = True
        Me.L_Total.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total.ForeColor = System.Drawing.Color.Black
        Me.L_Total.Location = New System.Drawing.Point(1263, 465)
        Me.L_Total.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total.Name = "L_Total"
        Me.L_Total.Size = New System.Drawing.Size(81, 20)
        Me.L_Total.TabIndex = 77908
        Me.L_Total.Text = "TOTAL $"
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.Location = New System.Drawing.Point(1398, 519)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.Size = New System.Drawing.Size(145, 23)
        Me.T_Total_TTC.TabIndex = 77916
        Me.T_Total_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total_TTC
        '
        Me.L_Total_TTC.AutoSize = True
        Me.L_Total_TTC.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Total_TTC.Location = New System.Drawing.Point(1262, 519)
        Me.L_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_TTC.Name = "L_Total_TTC"
        Me.L_Total_TTC.Size = New System.Drawing.Size(104, 20)
        Me.L_Total_TTC.TabIndex = 77917
        Me.L_Total_TTC.Text = "TOTAL TTC"
        '
        'P_Bulk
        '
        Me.P_Bulk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Bulk.Controls.Add(Me.T_SELLING_PRICE_PER_GRAM)
        Me.P_Bulk.Controls.Add(Me.L_SELLING_PRICE_PER_GRAM)
        Me.P_Bulk.Controls.Add(Me.B_Proceed)
        Me.P_Bulk.Controls.Add(Me.T_Weight)
        Me.P_Bulk.Controls.Add(Me.L_Weight)
        Me.P_Bulk.Location = New System.Drawing.Point(8, 461)
        Me.P_Bulk.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Bulk.Name = "P_Bulk"
        Me.P_Bulk.Size = New System.Drawing.Size(563, 89)
        Me.P_Bulk.TabIndex = 77918
        Me.P_Bulk.Visible = False
        '
        'T_SELLING_PRICE_PER_GRAM
        '
        Me.T_SELLING_PRICE_PER_GRAM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SELLING_PRICE_PER_GRAM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SELLING_PRICE_PER_GRAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SELLING_PRICE_PER_GRAM.ForeColor = System.Drawing.Color.Black
        Me.T_SELLING_PRICE_PER_GRAM.Location = New System.Drawing.Point(191, 36)
        Me.T_SELLING_PRICE_PER_GRAM.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SELLING_PRICE_PER_GRAM.Name = "T_SELLING_PRICE_PER_GRAM"
        Me.T_SELLING_PRICE_PER_GRAM.Size = New System.Drawing.Size(169, 30)
        Me.T_SELLING_PRICE_PER_GRAM.TabIndex = 18632
        '
        'L_SELLING_PRICE_PER_GRAM
        '
        Me.L_SELLING_PRICE_PER_GRAM.AutoSize = True
        Me.L_SELLING_PRICE_PER_GRAM.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SELLING_PRICE_PER_GRAM.ForeColor = System.Drawing.Color.Black
        Me.L_SELLING_PRICE_PER_GRAM.Location = New System.Drawing.Point(191, 12)
        Me.L_SELLING_PRICE_PER_GRAM.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_SELLING_PRICE_PER_GRAM.Name = "L_SELLING_PRICE_PER_GRAM"
        Me.L_SELLING_PRICE_PER_GRAM.Size = New System.Drawing.Size(169, 20)
        Me.L_SELLING_PRICE_PER_GRAM.TabIndex = 18633
        Me.L_SELLING_PRICE_PER_GRAM.Text = "SELLING PRICE /G"
        '
        'B_Proceed
        '
        Me.B_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(394, 15)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(147, 55)
        Me.B_Proceed.TabIndex = 18631
        Me.B_Proceed.Text = "PROCEED"
        Me.B_Proceed.UseVisualStyleBackColor = False
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(11, 35)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(159, 30)
        Me.T_Weight.TabIndex = 2
        '
        'L_Weight
        '
        Me.L_Weight.AutoSize = True
        Me.L_Weight.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Weight.ForeColor = System.Drawing.Color.Black
        Me.L_Weight.Location = New System.Drawing.Point(11, 11)
        Me.L_Weight.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Weight.Name = "L_Weight"
        Me.L_Weight.Size = New System.Drawing.Size(82, 20)
        Me.L_Weight.TabIndex = 1934
        Me.L_Weight.Text = "WEIGHT"
        '
        'T_Gold_Price_Per_Gram
        '
        Me.T_Gold_Price_Per_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Price_Per_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Price_Per_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Gold_Price_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Price_Per_Gram.Location = New System.Drawing.Point(1780, 36)
        Me.T_Gold_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Gold_Price_Per_Gram.Name = "T_Gold_Price_Per_Gram"
        Me.T_Gold_Price_Per_Gram.Size = New System.Drawing.Size(181, 27)
        Me.T_Gold_Price_Per_Gram.TabIndex = 77919
        '
        'L_Gold_Price_Per_Gram
        '
        Me.L_Gold_Price_Per_Gram.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_Price_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_Price_Per_Gram.Location = New System.Drawing.Point(1776, 8)
        Me.L_Gold_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Gold_Price_Per_Gram.Name = "L_Gold_Price_Per_Gram"
        Me.L_Gold_Price_Per_Gram.Size = New System.Drawing.Size(234, 25)
        Me.L_Gold_Price_Per_Gram.TabIndex = 77920
        Me.L_Gold_Price_Per_Gram.Text = "Gold Price Per Gram"
        '
        'Frm_Operations_Consignment_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1710, 840)
        Me.Controls.Add(Me.P_Dynamic_Pricing)
        Me.Controls.Add(Me.T_Gold_Price_Per_Gram)
        Me.Controls.Add(Me.L_Gold_Price_Per_Gram)
        Me.Controls.Add(Me.T_Total_TTC)
        Me.Controls.Add(Me.L_Total_TTC)
        Me.Controls.Add(Me.T_Remaining)
        Me.Controls.Add(Me.L_REMAINING)
        Me.Controls.Add(Me.T_Total_VAT)
        Me.Controls.Add(Me.L_VAT)
        Me.Controls.Add(Me.L_Total_Qty)
        Me.Controls.Add(Me.P_Description)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.L_Total)
        Me.Controls.Add(Me.L_EXCHANGE_RATE)
        Me.Controls.Add(Me.CB_Secondary_Currency)
        Me.Controls.Add(Me.T_EXCHANGE_RATE)
        Me.Controls.Add(Me.P_Discount)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.L_Order_Number)
        Me.Controls.Add(Me.P_Stone)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.P_Stock_Filter)
        Me.Controls.Add(Me.DG_Main)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.DG_FAST_HEADER)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.BP_Scroll_Up)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.BP_Scroll_Down)
        Me.Controls.Add(Me.CB_Source)
        Me.Controls.Add(Me.DG_Menu)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.P_Split_Charges)
        Me.Controls.Add(Me.T_INVOICE_REMARKS)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CB_Split_Charges)
        Me.Controls.Add(Me.P_Buttons)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.L_Balance)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.P_Bulk)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Consignment_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consignment Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Discount.ResumeLayout(False)
        Me.P_Discount.PerformLayout()
        Me.P_Certificate.ResumeLayout(False)
        Me.P_Certificate.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Stone.ResumeLayout(False)
        Me.P_Stone.PerformLayout()
        Me.P_Stock_Filter.ResumeLayout(False)
        Me.P_Stock_Filter.PerformLayout()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Split_Charges.ResumeLayout(False)
        Me.P_Split_Charges.PerformLayout()
        Me.P_Split_Item_Discount.ResumeLayout(False)
        Me.P_Split_Item_Discount.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Buttons.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Dynamic_Pricing.ResumeLayout(False)
        Me.P_Dynamic_Pricing.PerformLayout()
        Me.P_Description.ResumeLayout(False)
        Me.P_Description.PerformLayout()
        Me.P_Bulk.ResumeLayout(False)
        Me.P_Bulk.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
