Partial Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Repair_Order))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.B_Send_Message_Creation = New System.Windows.Forms.Button()
        Me.CB_Send_EMAIL_Creation = New System.Windows.Forms.CheckBox()
        Me.CB_Resource = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CB_Send_Whatsapp_Creation = New System.Windows.Forms.CheckBox()
        Me.CB_Send_SMS_Creation = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.T_ORDER_REMARKS = New System.Windows.Forms.TextBox()
        Me.P_CASH_DEPOSIT = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.B_Cash_Deposit = New System.Windows.Forms.Button()
        Me.T_Deposit = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.B_Update_Product = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CB_Label_Print = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.P_Product_Details = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CB_Source2 = New System.Windows.Forms.ComboBox()
        Me.B_Bill_Per_Item = New System.Windows.Forms.Button()
        Me.L_Charge_TTC = New System.Windows.Forms.Label()
        Me.T_Charge_TTC = New System.Windows.Forms.TextBox()
        Me.BP_Print_Barcode = New System.Windows.Forms.Button()
        Me.B_Import_Stock = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.B_Del = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Change_Assignee = New System.Windows.Forms.Button()
        Me.T_Estimated_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Weight_Before2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Item_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Supplier_Gold_18 = New System.Windows.Forms.TextBox()
        Me.L_Supp_18 = New System.Windows.Forms.Label()
        Me.CB_Return = New System.Windows.Forms.CheckBox()
        Me.T_Item_Cost_Price = New System.Windows.Forms.TextBox()
        Me.T_Supplier_Gold_24 = New System.Windows.Forms.TextBox()
        Me.L_Equiv_995 = New System.Windows.Forms.Label()
        Me.T_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.L_AMT = New System.Windows.Forms.Label()
        Me.T_Weight_After = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.B_Print_Receipt = New System.Windows.Forms.Button()
        Me.T_Serial_Number = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.BP_Select = New System.Windows.Forms.Button()
        Me.P_Product_Totals = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.P_VAT = New System.Windows.Forms.Panel()
        Me.T_Total_VAT = New System.Windows.Forms.TextBox()
        Me.L_VAT = New System.Windows.Forms.Label()
        Me.L_Total_TTC = New System.Windows.Forms.Label()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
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
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Weight_Before = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTP_Start_Date = New System.Windows.Forms.DateTimePicker()
        Me.CB_Type_Of_Service = New System.Windows.Forms.ComboBox()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.DG_Product_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DTP_Expected_Delivery_Date = New System.Windows.Forms.DateTimePicker()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.CB_Product_Name = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.T_Job_Charge = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.T_Job_Description = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.B_Create_Product = New System.Windows.Forms.Button()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.BP_Browse = New System.Windows.Forms.Button()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.B_Delete_Product = New System.Windows.Forms.Button()
        Me.B_Update_Status_Online = New System.Windows.Forms.Button()
        Me.CB_Whatsapp_Notification = New System.Windows.Forms.CheckBox()
        Me.P_RED_GREEN = New System.Windows.Forms.Panel()
        Me.CB_SMS_Notification = New System.Windows.Forms.CheckBox()
        Me.B_Post_Status = New System.Windows.Forms.Button()
        Me.CB_Email_Notification = New System.Windows.Forms.CheckBox()
        Me.DG_Status = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CB_Status_Online = New System.Windows.Forms.CheckBox()
        Me.T_Additional_Cost = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Weight_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Stones = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Labor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TC_Production = New System.Windows.Forms.TabControl()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.CB_Resource_Filter = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.T_Filter_Job_Description = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.T_MO_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.T_MO_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_MO_Serial = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.T_MO_ID_Filter = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.B_New = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TP_Reception = New System.Windows.Forms.TabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_SCAN_BARCODE = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_Scan_Serial_Number = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DG_Remaining_Items = New System.Windows.Forms.DataGridView()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_Scan_Order_Number = New System.Windows.Forms.TextBox()
        Me.B_Refresh = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TP_Details.SuspendLayout()
        Me.P_CASH_DEPOSIT.SuspendLayout()
        Me.P_Product.SuspendLayout()
        Me.P_Product_Details.SuspendLayout()
        Me.P_Product_Totals.SuspendLayout()
        Me.P_VAT.SuspendLayout()
        Me.P_SMS.SuspendLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_Production.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Reception.SuspendLayout()
        CType(Me.DG_Remaining_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(17, 4)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(156, 20)
        Me.Label17.TabIndex = 605
        Me.Label17.Text = "TYPE OF SERVICE"
        '
        'TP_Details
        '
        Me.TP_Details.Controls.Add(Me.B_Send_Message_Creation)
        Me.TP_Details.Controls.Add(Me.CB_Send_EMAIL_Creation)
        Me.TP_Details.Controls.Add(Me.CB_Resource)
        Me.TP_Details.Controls.Add(Me.Label52)
        Me.TP_Details.Controls.Add(Me.CB_Send_Whatsapp_Creation)
        Me.TP_Details.Controls.Add(Me.CB_Send_SMS_Creation)
        Me.TP_Details.Controls.Add(Me.Button7)
        Me.TP_Details.Controls.Add(Me.B_Back)
        Me.TP_Details.Controls.Add(Me.T_ORDER_REMARKS)
        Me.TP_Details.Controls.Add(Me.P_CASH_DEPOSIT)
        Me.TP_Details.Controls.Add(Me.Label46)
        Me.TP_Details.Controls.Add(Me.P_Product)
        Me.TP_Details.Controls.Add(Me.DTP_Expected_Delivery_Date)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Controls.Add(Me.Label26)
        Me.TP_Details.Controls.Add(Me.B_Delete_Product)
        Me.TP_Details.Controls.Add(Me.B_Update_Status_Online)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Details.Size = New System.Drawing.Size(2085, 921)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Repair / Custom Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'B_Send_Message_Creation
        '
        Me.B_Send_Message_Creation.BackColor = System.Drawing.Color.Gray
        Me.B_Send_Message_Creation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Send_Message_Creation.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Send_Message_Creation.FlatAppearance.BorderSize = 0
        Me.B_Send_Message_Creation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Send_Message_Creation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Send_Message_Creation.ForeColor = System.Drawing.Color.White
        Me.B_Send_Message_Creation.Location = New System.Drawing.Point(1905, 149)
        Me.B_Send_Message_Creation.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Send_Message_Creation.Name = "B_Send_Message_Creation"
        Me.B_Send_Message_Creation.Size = New System.Drawing.Size(160, 58)
        Me.B_Send_Message_Creation.TabIndex = 77854
        Me.B_Send_Message_Creation.Text = "Send Creation Message"
        Me.B_Send_Message_Creation.UseVisualStyleBackColor = True
        '
        'CB_Send_EMAIL_Creation
        '
        Me.CB_Send_EMAIL_Creation.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_EMAIL_Creation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_EMAIL_Creation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_EMAIL_Creation.ForeColor = System.Drawing.Color.White
        Me.CB_Send_EMAIL_Creation.Location = New System.Drawing.Point(1907, 104)
        Me.CB_Send_EMAIL_Creation.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_EMAIL_Creation.Name = "CB_Send_EMAIL_Creation"
        Me.CB_Send_EMAIL_Creation.Size = New System.Drawing.Size(159, 25)
        Me.CB_Send_EMAIL_Creation.TabIndex = 77853
        Me.CB_Send_EMAIL_Creation.Text = "EMAIL"
        Me.CB_Send_EMAIL_Creation.UseVisualStyleBackColor = True
        '
        'CB_Resource
        '
        Me.CB_Resource.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Resource.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Resource.ForeColor = System.Drawing.Color.Black
        Me.CB_Resource.FormattingEnabled = True
        Me.CB_Resource.Location = New System.Drawing.Point(1567, 91)
        Me.CB_Resource.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.CB_Resource.Name = "CB_Resource"
        Me.CB_Resource.Size = New System.Drawing.Size(185, 27)
        Me.CB_Resource.TabIndex = 77850
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(1563, 69)
        Me.Label52.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(103, 20)
        Me.Label52.TabIndex = 77849
        Me.Label52.Text = "RESOURCE"
        '
        'CB_Send_Whatsapp_Creation
        '
        Me.CB_Send_Whatsapp_Creation.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_Whatsapp_Creation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_Whatsapp_Creation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_Whatsapp_Creation.ForeColor = System.Drawing.Color.White
        Me.CB_Send_Whatsapp_Creation.Location = New System.Drawing.Point(1907, 58)
        Me.CB_Send_Whatsapp_Creation.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_Whatsapp_Creation.Name = "CB_Send_Whatsapp_Creation"
        Me.CB_Send_Whatsapp_Creation.Size = New System.Drawing.Size(159, 25)
        Me.CB_Send_Whatsapp_Creation.TabIndex = 77852
        Me.CB_Send_Whatsapp_Creation.Text = "WHATSAPP"
        Me.CB_Send_Whatsapp_Creation.UseVisualStyleBackColor = True
        '
        'CB_Send_SMS_Creation
        '
        Me.CB_Send_SMS_Creation.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS_Creation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS_Creation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS_Creation.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS_Creation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Send_SMS_Creation.Location = New System.Drawing.Point(1907, 13)
        Me.CB_Send_SMS_Creation.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS_Creation.Name = "CB_Send_SMS_Creation"
        Me.CB_Send_SMS_Creation.Size = New System.Drawing.Size(159, 25)
        Me.CB_Send_SMS_Creation.TabIndex = 77851
        Me.CB_Send_SMS_Creation.Text = "SMS"
        Me.CB_Send_SMS_Creation.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Send_SMS_Creation.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(1325, 7)
        Me.Button7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(113, 52)
        Me.Button7.TabIndex = 18706
        Me.Button7.Text = "PRINT ORDER"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Back.FlatAppearance.BorderSize = 0
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1771, 98)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(113, 44)
        Me.B_Back.TabIndex = 18657
        Me.B_Back.Text = "BACK"
        Me.B_Back.UseVisualStyleBackColor = True
        '
        'T_ORDER_REMARKS
        '
        Me.T_ORDER_REMARKS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_ORDER_REMARKS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_ORDER_REMARKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_ORDER_REMARKS.ForeColor = System.Drawing.Color.Black
        Me.T_ORDER_REMARKS.Location = New System.Drawing.Point(1325, 91)
        Me.T_ORDER_REMARKS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_ORDER_REMARKS.Multiline = True
        Me.T_ORDER_REMARKS.Name = "T_ORDER_REMARKS"
        Me.T_ORDER_REMARKS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_ORDER_REMARKS.Size = New System.Drawing.Size(229, 73)
        Me.T_ORDER_REMARKS.TabIndex = 77847
        '
        'P_CASH_DEPOSIT
        '
        Me.P_CASH_DEPOSIT.Controls.Add(Me.Button6)
        Me.P_CASH_DEPOSIT.Controls.Add(Me.Label47)
        Me.P_CASH_DEPOSIT.Controls.Add(Me.B_Cash_Deposit)
        Me.P_CASH_DEPOSIT.Controls.Add(Me.T_Deposit)
        Me.P_CASH_DEPOSIT.Location = New System.Drawing.Point(1467, 2)
        Me.P_CASH_DEPOSIT.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_CASH_DEPOSIT.Name = "P_CASH_DEPOSIT"
        Me.P_CASH_DEPOSIT.Size = New System.Drawing.Size(421, 62)
        Me.P_CASH_DEPOSIT.TabIndex = 1869
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(303, 11)
        Me.Button6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(113, 44)
        Me.Button6.TabIndex = 18658
        Me.Button6.Text = "GO TO RV"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(5, 4)
        Me.Label47.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(142, 20)
        Me.Label47.TabIndex = 77848
        Me.Label47.Text = "ORDER DEPOSIT"
        '
        'B_Cash_Deposit
        '
        Me.B_Cash_Deposit.BackColor = System.Drawing.Color.Gray
        Me.B_Cash_Deposit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cash_Deposit.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Cash_Deposit.FlatAppearance.BorderSize = 0
        Me.B_Cash_Deposit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cash_Deposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Cash_Deposit.ForeColor = System.Drawing.Color.White
        Me.B_Cash_Deposit.Location = New System.Drawing.Point(175, 11)
        Me.B_Cash_Deposit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cash_Deposit.Name = "B_Cash_Deposit"
        Me.B_Cash_Deposit.Size = New System.Drawing.Size(121, 44)
        Me.B_Cash_Deposit.TabIndex = 18651
        Me.B_Cash_Deposit.Text = "CASH DEPOSIT"
        Me.B_Cash_Deposit.UseVisualStyleBackColor = True
        '
        'T_Deposit
        '
        Me.T_Deposit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Deposit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Deposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Deposit.ForeColor = System.Drawing.Color.Black
        Me.T_Deposit.Location = New System.Drawing.Point(5, 26)
        Me.T_Deposit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Deposit.Name = "T_Deposit"
        Me.T_Deposit.Size = New System.Drawing.Size(157, 26)
        Me.T_Deposit.TabIndex = 18648
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(1325, 66)
        Me.Label46.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(152, 20)
        Me.Label46.TabIndex = 77848
        Me.Label46.Text = "ORDER REMARKS"
        '
        'P_Product
        '
        Me.P_Product.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Product.Controls.Add(Me.B_Update_Product)
        Me.P_Product.Controls.Add(Me.Button3)
        Me.P_Product.Controls.Add(Me.CB_Label_Print)
        Me.P_Product.Controls.Add(Me.Button4)
        Me.P_Product.Controls.Add(Me.P_Product_Details)
        Me.P_Product.Controls.Add(Me.B_Print_Receipt)
        Me.P_Product.Controls.Add(Me.T_Serial_Number)
        Me.P_Product.Controls.Add(Me.Label32)
        Me.P_Product.Controls.Add(Me.BP_Select)
        Me.P_Product.Controls.Add(Me.P_Product_Totals)
        Me.P_Product.Controls.Add(Me.CB_Product)
        Me.P_Product.Controls.Add(Me.Label2)
        Me.P_Product.Controls.Add(Me.T_Weight_Before)
        Me.P_Product.Controls.Add(Me.Label23)
        Me.P_Product.Controls.Add(Me.Label22)
        Me.P_Product.Controls.Add(Me.T_Description)
        Me.P_Product.Controls.Add(Me.Label13)
        Me.P_Product.Controls.Add(Me.DTP_Start_Date)
        Me.P_Product.Controls.Add(Me.CB_Type_Of_Service)
        Me.P_Product.Controls.Add(Me.Label17)
        Me.P_Product.Controls.Add(Me.T_Supplier_Name)
        Me.P_Product.Controls.Add(Me.DG_Product_Details)
        Me.P_Product.Location = New System.Drawing.Point(11, 220)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1877, 663)
        Me.P_Product.TabIndex = 603
        Me.P_Product.Visible = False
        '
        'B_Update_Product
        '
        Me.B_Update_Product.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Product.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Product.FlatAppearance.BorderSize = 0
        Me.B_Update_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.B_Update_Product.ForeColor = System.Drawing.Color.White
        Me.B_Update_Product.Location = New System.Drawing.Point(909, 151)
        Me.B_Update_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Product.Name = "B_Update_Product"
        Me.B_Update_Product.Size = New System.Drawing.Size(113, 44)
        Me.B_Update_Product.TabIndex = 18706
        Me.B_Update_Product.Text = "Update Details"
        Me.B_Update_Product.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1032, 151)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(113, 44)
        Me.Button3.TabIndex = 18705
        Me.Button3.Text = "PRINT A4"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CB_Label_Print
        '
        Me.CB_Label_Print.BackColor = System.Drawing.Color.Gray
        Me.CB_Label_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Label_Print.Checked = True
        Me.CB_Label_Print.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Label_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Label_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Label_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Label_Print.Location = New System.Drawing.Point(1032, 15)
        Me.CB_Label_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Label_Print.Name = "CB_Label_Print"
        Me.CB_Label_Print.Size = New System.Drawing.Size(113, 25)
        Me.CB_Label_Print.TabIndex = 18704
        Me.CB_Label_Print.Text = "Label Print"
        Me.CB_Label_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Label_Print.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1032, 46)
        Me.Button4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(113, 44)
        Me.Button4.TabIndex = 18655
        Me.Button4.Text = "ADD"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'P_Product_Details
        '
        Me.P_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Product_Details.Controls.Add(Me.Label45)
        Me.P_Product_Details.Controls.Add(Me.CB_Source2)
        Me.P_Product_Details.Controls.Add(Me.B_Bill_Per_Item)
        Me.P_Product_Details.Controls.Add(Me.L_Charge_TTC)
        Me.P_Product_Details.Controls.Add(Me.T_Charge_TTC)
        Me.P_Product_Details.Controls.Add(Me.BP_Print_Barcode)
        Me.P_Product_Details.Controls.Add(Me.B_Import_Stock)
        Me.P_Product_Details.Controls.Add(Me.Label37)
        Me.P_Product_Details.Controls.Add(Me.B_Del)
        Me.P_Product_Details.Controls.Add(Me.B_Update)
        Me.P_Product_Details.Controls.Add(Me.B_Change_Assignee)
        Me.P_Product_Details.Controls.Add(Me.T_Estimated_Selling_Price)
        Me.P_Product_Details.Controls.Add(Me.Label20)
        Me.P_Product_Details.Controls.Add(Me.Label36)
        Me.P_Product_Details.Controls.Add(Me.Label28)
        Me.P_Product_Details.Controls.Add(Me.T_Weight_Before2)
        Me.P_Product_Details.Controls.Add(Me.Label9)
        Me.P_Product_Details.Controls.Add(Me.Label10)
        Me.P_Product_Details.Controls.Add(Me.T_Item_Selling_Price_USD)
        Me.P_Product_Details.Controls.Add(Me.Label31)
        Me.P_Product_Details.Controls.Add(Me.T_Supplier_Gold_18)
        Me.P_Product_Details.Controls.Add(Me.L_Supp_18)
        Me.P_Product_Details.Controls.Add(Me.CB_Return)
        Me.P_Product_Details.Controls.Add(Me.T_Item_Cost_Price)
        Me.P_Product_Details.Controls.Add(Me.T_Supplier_Gold_24)
        Me.P_Product_Details.Controls.Add(Me.L_Equiv_995)
        Me.P_Product_Details.Controls.Add(Me.T_Supplier_USD)
        Me.P_Product_Details.Controls.Add(Me.L_AMT)
        Me.P_Product_Details.Controls.Add(Me.T_Weight_After)
        Me.P_Product_Details.Controls.Add(Me.Label24)
        Me.P_Product_Details.Controls.Add(Me.Label25)
        Me.P_Product_Details.Controls.Add(Me.CB_Status)
        Me.P_Product_Details.Location = New System.Drawing.Point(1160, 4)
        Me.P_Product_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product_Details.Name = "P_Product_Details"
        Me.P_Product_Details.Size = New System.Drawing.Size(697, 377)
        Me.P_Product_Details.TabIndex = 1876
        Me.P_Product_Details.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(213, 310)
        Me.Label45.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 20)
        Me.Label45.TabIndex = 77846
        Me.Label45.Text = "SOURCE"
        '
        'CB_Source2
        '
        Me.CB_Source2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Source2.ForeColor = System.Drawing.Color.Black
        Me.CB_Source2.FormattingEnabled = True
        Me.CB_Source2.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Source2.Location = New System.Drawing.Point(213, 336)
        Me.CB_Source2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Source2.Name = "CB_Source2"
        Me.CB_Source2.Size = New System.Drawing.Size(147, 28)
        Me.CB_Source2.TabIndex = 77845
        '
        'B_Bill_Per_Item
        '
        Me.B_Bill_Per_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Bill_Per_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Bill_Per_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Bill_Per_Item.FlatAppearance.BorderSize = 0
        Me.B_Bill_Per_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Bill_Per_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Bill_Per_Item.ForeColor = System.Drawing.Color.White
        Me.B_Bill_Per_Item.Location = New System.Drawing.Point(395, 311)
        Me.B_Bill_Per_Item.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Bill_Per_Item.Name = "B_Bill_Per_Item"
        Me.B_Bill_Per_Item.Size = New System.Drawing.Size(143, 60)
        Me.B_Bill_Per_Item.TabIndex = 18659
        Me.B_Bill_Per_Item.Text = "UPDATE && PUSH TO SALES"
        Me.B_Bill_Per_Item.UseVisualStyleBackColor = True
        '
        'L_Charge_TTC
        '
        Me.L_Charge_TTC.AutoSize = True
        Me.L_Charge_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Charge_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Charge_TTC.Location = New System.Drawing.Point(395, 231)
        Me.L_Charge_TTC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Charge_TTC.Name = "L_Charge_TTC"
        Me.L_Charge_TTC.Size = New System.Drawing.Size(118, 20)
        Me.L_Charge_TTC.TabIndex = 18658
        Me.L_Charge_TTC.Text = "CHARGE TTC"
        '
        'T_Charge_TTC
        '
        Me.T_Charge_TTC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Charge_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Charge_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Charge_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Charge_TTC.Location = New System.Drawing.Point(395, 255)
        Me.T_Charge_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Charge_TTC.Name = "T_Charge_TTC"
        Me.T_Charge_TTC.Size = New System.Drawing.Size(143, 26)
        Me.T_Charge_TTC.TabIndex = 18657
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
        Me.BP_Print_Barcode.Location = New System.Drawing.Point(575, 309)
        Me.BP_Print_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Print_Barcode.Name = "BP_Print_Barcode"
        Me.BP_Print_Barcode.Size = New System.Drawing.Size(68, 55)
        Me.BP_Print_Barcode.TabIndex = 18656
        Me.BP_Print_Barcode.UseVisualStyleBackColor = True
        '
        'B_Import_Stock
        '
        Me.B_Import_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Import_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Import_Stock.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Import_Stock.FlatAppearance.BorderSize = 0
        Me.B_Import_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import_Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Import_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Import_Stock.Location = New System.Drawing.Point(395, 11)
        Me.B_Import_Stock.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Import_Stock.Name = "B_Import_Stock"
        Me.B_Import_Stock.Size = New System.Drawing.Size(121, 44)
        Me.B_Import_Stock.TabIndex = 18655
        Me.B_Import_Stock.Text = "IMPORT STOCK"
        Me.B_Import_Stock.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(-1136, -63)
        Me.Label37.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(76, 20)
        Me.Label37.TabIndex = 18649
        Me.Label37.Text = "Category"
        '
        'B_Del
        '
        Me.B_Del.BackColor = System.Drawing.Color.Gray
        Me.B_Del.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Del.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Del.FlatAppearance.BorderSize = 0
        Me.B_Del.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Del.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Del.ForeColor = System.Drawing.Color.White
        Me.B_Del.Location = New System.Drawing.Point(539, 170)
        Me.B_Del.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Del.Name = "B_Del"
        Me.B_Del.Size = New System.Drawing.Size(139, 44)
        Me.B_Del.TabIndex = 18654
        Me.B_Del.Text = "DELETE"
        Me.B_Del.UseVisualStyleBackColor = True
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(8, 311)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(179, 53)
        Me.B_Update.TabIndex = 18653
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        '
        'B_Change_Assignee
        '
        Me.B_Change_Assignee.BackColor = System.Drawing.Color.Gray
        Me.B_Change_Assignee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Change_Assignee.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Change_Assignee.FlatAppearance.BorderSize = 0
        Me.B_Change_Assignee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Change_Assignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Change_Assignee.ForeColor = System.Drawing.Color.White
        Me.B_Change_Assignee.Location = New System.Drawing.Point(537, 9)
        Me.B_Change_Assignee.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Change_Assignee.Name = "B_Change_Assignee"
        Me.B_Change_Assignee.Size = New System.Drawing.Size(137, 44)
        Me.B_Change_Assignee.TabIndex = 18652
        Me.B_Change_Assignee.Text = "CHANGE ASSIGNEE"
        Me.B_Change_Assignee.UseVisualStyleBackColor = True
        '
        'T_Estimated_Selling_Price
        '
        Me.T_Estimated_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Estimated_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Estimated_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Estimated_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Estimated_Selling_Price.Location = New System.Drawing.Point(213, 98)
        Me.T_Estimated_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Estimated_Selling_Price.Name = "T_Estimated_Selling_Price"
        Me.T_Estimated_Selling_Price.Size = New System.Drawing.Size(143, 26)
        Me.T_Estimated_Selling_Price.TabIndex = 18646
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(213, 76)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 20)
        Me.Label20.TabIndex = 18647
        Me.Label20.Text = "ESTIM PRICE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(-1136, -183)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(45, 20)
        Me.Label36.TabIndex = 536
        Me.Label36.Text = "MO#"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(-949, -183)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(35, 20)
        Me.Label28.TabIndex = 590
        Me.Label28.Text = "Qty"
        Me.Label28.Visible = False
        '
        'T_Weight_Before2
        '
        Me.T_Weight_Before2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Before2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Before2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Before2.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Before2.Location = New System.Drawing.Point(5, 30)
        Me.T_Weight_Before2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Before2.Name = "T_Weight_Before2"
        Me.T_Weight_Before2.Size = New System.Drawing.Size(181, 26)
        Me.T_Weight_Before2.TabIndex = 18646
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(5, 9)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label9.TabIndex = 18647
        Me.Label9.Text = "WEIGHT BEFORE"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(213, 231)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 20)
        Me.Label10.TabIndex = 1925
        Me.Label10.Text = "CHARGE AMT"
        '
        'T_Item_Selling_Price_USD
        '
        Me.T_Item_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Item_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Selling_Price_USD.Location = New System.Drawing.Point(213, 255)
        Me.T_Item_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Item_Selling_Price_USD.Name = "T_Item_Selling_Price_USD"
        Me.T_Item_Selling_Price_USD.Size = New System.Drawing.Size(143, 26)
        Me.T_Item_Selling_Price_USD.TabIndex = 1924
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(5, 231)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 20)
        Me.Label31.TabIndex = 1913
        Me.Label31.Text = "COST PRICE"
        '
        'T_Supplier_Gold_18
        '
        Me.T_Supplier_Gold_18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Gold_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Gold_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Gold_18.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Gold_18.Location = New System.Drawing.Point(213, 178)
        Me.T_Supplier_Gold_18.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Supplier_Gold_18.Name = "T_Supplier_Gold_18"
        Me.T_Supplier_Gold_18.Size = New System.Drawing.Size(143, 26)
        Me.T_Supplier_Gold_18.TabIndex = 1920
        '
        'L_Supp_18
        '
        Me.L_Supp_18.AutoSize = True
        Me.L_Supp_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Supp_18.ForeColor = System.Drawing.Color.Black
        Me.L_Supp_18.Location = New System.Drawing.Point(213, 155)
        Me.L_Supp_18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Supp_18.Name = "L_Supp_18"
        Me.L_Supp_18.Size = New System.Drawing.Size(100, 20)
        Me.L_Supp_18.TabIndex = 1921
        Me.L_Supp_18.Text = "SUPP (18K)"
        '
        'CB_Return
        '
        Me.CB_Return.BackColor = System.Drawing.Color.Gray
        Me.CB_Return.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Return.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Return.ForeColor = System.Drawing.Color.White
        Me.CB_Return.Location = New System.Drawing.Point(548, 250)
        Me.CB_Return.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Return.Name = "CB_Return"
        Me.CB_Return.Size = New System.Drawing.Size(125, 25)
        Me.CB_Return.TabIndex = 1919
        Me.CB_Return.Text = "RETURN"
        Me.CB_Return.UseVisualStyleBackColor = True
        '
        'T_Item_Cost_Price
        '
        Me.T_Item_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Item_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Cost_Price.Location = New System.Drawing.Point(5, 255)
        Me.T_Item_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Item_Cost_Price.Name = "T_Item_Cost_Price"
        Me.T_Item_Cost_Price.Size = New System.Drawing.Size(181, 26)
        Me.T_Item_Cost_Price.TabIndex = 1912
        '
        'T_Supplier_Gold_24
        '
        Me.T_Supplier_Gold_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Gold_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Gold_24.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Gold_24.Location = New System.Drawing.Point(395, 181)
        Me.T_Supplier_Gold_24.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Supplier_Gold_24.Name = "T_Supplier_Gold_24"
        Me.T_Supplier_Gold_24.ReadOnly = True
        Me.T_Supplier_Gold_24.Size = New System.Drawing.Size(121, 26)
        Me.T_Supplier_Gold_24.TabIndex = 1881
        '
        'L_Equiv_995
        '
        Me.L_Equiv_995.AutoSize = True
        Me.L_Equiv_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Equiv_995.ForeColor = System.Drawing.Color.Black
        Me.L_Equiv_995.Location = New System.Drawing.Point(395, 158)
        Me.L_Equiv_995.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Equiv_995.Name = "L_Equiv_995"
        Me.L_Equiv_995.Size = New System.Drawing.Size(99, 20)
        Me.L_Equiv_995.TabIndex = 1882
        Me.L_Equiv_995.Text = "EQUIV(995)"
        '
        'T_Supplier_USD
        '
        Me.T_Supplier_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_USD.Location = New System.Drawing.Point(5, 178)
        Me.T_Supplier_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Supplier_USD.Name = "T_Supplier_USD"
        Me.T_Supplier_USD.Size = New System.Drawing.Size(179, 26)
        Me.T_Supplier_USD.TabIndex = 1879
        '
        'L_AMT
        '
        Me.L_AMT.AutoSize = True
        Me.L_AMT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_AMT.ForeColor = System.Drawing.Color.Black
        Me.L_AMT.Location = New System.Drawing.Point(7, 155)
        Me.L_AMT.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_AMT.Name = "L_AMT"
        Me.L_AMT.Size = New System.Drawing.Size(107, 20)
        Me.L_AMT.TabIndex = 1880
        Me.L_AMT.Text = "SUPP (USD)"
        '
        'T_Weight_After
        '
        Me.T_Weight_After.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_After.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_After.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_After.Location = New System.Drawing.Point(213, 30)
        Me.T_Weight_After.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_After.Name = "T_Weight_After"
        Me.T_Weight_After.Size = New System.Drawing.Size(143, 26)
        Me.T_Weight_After.TabIndex = 1877
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(213, 9)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(135, 20)
        Me.Label24.TabIndex = 1878
        Me.Label24.Text = "WEIGHT AFTER"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(5, 76)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(74, 20)
        Me.Label25.TabIndex = 1858
        Me.Label25.Text = "STATUS"
        '
        'CB_Status
        '
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Status.Location = New System.Drawing.Point(5, 98)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(179, 28)
        Me.CB_Status.TabIndex = 1856
        '
        'B_Print_Receipt
        '
        Me.B_Print_Receipt.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Receipt.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Print_Receipt.FlatAppearance.BorderSize = 0
        Me.B_Print_Receipt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Receipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Print_Receipt.ForeColor = System.Drawing.Color.White
        Me.B_Print_Receipt.Location = New System.Drawing.Point(1032, 98)
        Me.B_Print_Receipt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Print_Receipt.Name = "B_Print_Receipt"
        Me.B_Print_Receipt.Size = New System.Drawing.Size(113, 44)
        Me.B_Print_Receipt.TabIndex = 18652
        Me.B_Print_Receipt.Text = "PRINT RECEIPT"
        Me.B_Print_Receipt.UseVisualStyleBackColor = True
        '
        'T_Serial_Number
        '
        Me.T_Serial_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Serial_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Serial_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Serial_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Serial_Number.Location = New System.Drawing.Point(855, 25)
        Me.T_Serial_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Serial_Number.Name = "T_Serial_Number"
        Me.T_Serial_Number.Size = New System.Drawing.Size(167, 26)
        Me.T_Serial_Number.TabIndex = 18646
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(855, 0)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 20)
        Me.Label32.TabIndex = 18647
        Me.Label32.Text = "SERIAL#"
        '
        'BP_Select
        '
        Me.BP_Select.BackgroundImage = CType(resources.GetObject("BP_Select.BackgroundImage"), System.Drawing.Image)
        Me.BP_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Select.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Select.FlatAppearance.BorderSize = 0
        Me.BP_Select.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Select.ForeColor = System.Drawing.Color.Black
        Me.BP_Select.Location = New System.Drawing.Point(795, 18)
        Me.BP_Select.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Select.Name = "BP_Select"
        Me.BP_Select.Size = New System.Drawing.Size(31, 34)
        Me.BP_Select.TabIndex = 18644
        Me.BP_Select.UseVisualStyleBackColor = True
        '
        'P_Product_Totals
        '
        Me.P_Product_Totals.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Product_Totals.Controls.Add(Me.Label44)
        Me.P_Product_Totals.Controls.Add(Me.CB_Source)
        Me.P_Product_Totals.Controls.Add(Me.P_VAT)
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
        Me.P_Product_Totals.Location = New System.Drawing.Point(5, 404)
        Me.P_Product_Totals.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product_Totals.Name = "P_Product_Totals"
        Me.P_Product_Totals.Size = New System.Drawing.Size(1741, 233)
        Me.P_Product_Totals.TabIndex = 1886
        Me.P_Product_Totals.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(477, 100)
        Me.Label44.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 20)
        Me.Label44.TabIndex = 77844
        Me.Label44.Text = "SOURCE"
        '
        'CB_Source
        '
        Me.CB_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Source.Location = New System.Drawing.Point(477, 126)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(173, 28)
        Me.CB_Source.TabIndex = 77843
        '
        'P_VAT
        '
        Me.P_VAT.Controls.Add(Me.T_Total_VAT)
        Me.P_VAT.Controls.Add(Me.L_VAT)
        Me.P_VAT.Controls.Add(Me.L_Total_TTC)
        Me.P_VAT.Controls.Add(Me.T_Total_TTC)
        Me.P_VAT.Location = New System.Drawing.Point(11, 98)
        Me.P_VAT.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_VAT.Name = "P_VAT"
        Me.P_VAT.Size = New System.Drawing.Size(459, 78)
        Me.P_VAT.TabIndex = 18704
        Me.P_VAT.Visible = False
        '
        'T_Total_VAT
        '
        Me.T_Total_VAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_VAT.Location = New System.Drawing.Point(4, 30)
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
        Me.L_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_VAT.ForeColor = System.Drawing.Color.Black
        Me.L_VAT.Location = New System.Drawing.Point(9, 5)
        Me.L_VAT.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_VAT.Name = "L_VAT"
        Me.L_VAT.Size = New System.Drawing.Size(41, 20)
        Me.L_VAT.TabIndex = 77838
        Me.L_VAT.Text = "TAX"
        '
        'L_Total_TTC
        '
        Me.L_Total_TTC.AutoSize = True
        Me.L_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Total_TTC.Location = New System.Drawing.Point(216, 5)
        Me.L_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_TTC.Name = "L_Total_TTC"
        Me.L_Total_TTC.Size = New System.Drawing.Size(100, 20)
        Me.L_Total_TTC.TabIndex = 77840
        Me.L_Total_TTC.Text = "TOTAL TTC"
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.Location = New System.Drawing.Point(216, 30)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.ReadOnly = True
        Me.T_Total_TTC.Size = New System.Drawing.Size(233, 26)
        Me.T_Total_TTC.TabIndex = 77839
        Me.T_Total_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_PUSH_SALES
        '
        Me.B_PUSH_SALES.BackColor = System.Drawing.Color.Gray
        Me.B_PUSH_SALES.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_PUSH_SALES.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_PUSH_SALES.FlatAppearance.BorderSize = 0
        Me.B_PUSH_SALES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PUSH_SALES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_PUSH_SALES.ForeColor = System.Drawing.Color.White
        Me.B_PUSH_SALES.Location = New System.Drawing.Point(875, 98)
        Me.B_PUSH_SALES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_PUSH_SALES.Name = "B_PUSH_SALES"
        Me.B_PUSH_SALES.Size = New System.Drawing.Size(171, 96)
        Me.B_PUSH_SALES.TabIndex = 77842
        Me.B_PUSH_SALES.Text = "SAVE && PUSH ALL TO SALES"
        Me.B_PUSH_SALES.UseVisualStyleBackColor = True
        '
        'CB_Send_EMAIL
        '
        Me.CB_Send_EMAIL.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_EMAIL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_EMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_EMAIL.ForeColor = System.Drawing.Color.White
        Me.CB_Send_EMAIL.Location = New System.Drawing.Point(947, 7)
        Me.CB_Send_EMAIL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_EMAIL.Name = "CB_Send_EMAIL"
        Me.CB_Send_EMAIL.Size = New System.Drawing.Size(99, 25)
        Me.CB_Send_EMAIL.TabIndex = 77841
        Me.CB_Send_EMAIL.Text = "EMAIL"
        Me.CB_Send_EMAIL.UseVisualStyleBackColor = True
        Me.CB_Send_EMAIL.Visible = False
        '
        'CB_Send_Whatsapp
        '
        Me.CB_Send_Whatsapp.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_Whatsapp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_Whatsapp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_Whatsapp.ForeColor = System.Drawing.Color.White
        Me.CB_Send_Whatsapp.Location = New System.Drawing.Point(789, 6)
        Me.CB_Send_Whatsapp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_Whatsapp.Name = "CB_Send_Whatsapp"
        Me.CB_Send_Whatsapp.Size = New System.Drawing.Size(147, 25)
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
        Me.RB_Total_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Total_Balance.ForeColor = System.Drawing.Color.Black
        Me.RB_Total_Balance.Location = New System.Drawing.Point(205, 5)
        Me.RB_Total_Balance.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Total_Balance.Name = "RB_Total_Balance"
        Me.RB_Total_Balance.Size = New System.Drawing.Size(132, 24)
        Me.RB_Total_Balance.TabIndex = 4
        Me.RB_Total_Balance.TabStop = True
        Me.RB_Total_Balance.Text = "TOTAL / BAL"
        Me.RB_Total_Balance.UseVisualStyleBackColor = True
        '
        'RB_Pickup
        '
        Me.RB_Pickup.AutoSize = True
        Me.RB_Pickup.Checked = True
        Me.RB_Pickup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Pickup.ForeColor = System.Drawing.Color.Black
        Me.RB_Pickup.Location = New System.Drawing.Point(69, 6)
        Me.RB_Pickup.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Pickup.Name = "RB_Pickup"
        Me.RB_Pickup.Size = New System.Drawing.Size(96, 24)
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
        Me.B_Save_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Close.ForeColor = System.Drawing.Color.White
        Me.B_Save_Close.Location = New System.Drawing.Point(673, 98)
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(171, 96)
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
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CB_Send_SMS.Location = New System.Drawing.Point(673, 6)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(101, 25)
        Me.CB_Send_SMS.TabIndex = 18635
        Me.CB_Send_SMS.Text = "SMS"
        Me.CB_Send_SMS.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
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
        Me.T_Total_Selling_Price.Location = New System.Drawing.Point(227, 44)
        Me.T_Total_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Selling_Price.Name = "T_Total_Selling_Price"
        Me.T_Total_Selling_Price.Size = New System.Drawing.Size(233, 26)
        Me.T_Total_Selling_Price.TabIndex = 1916
        Me.T_Total_Selling_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(227, 18)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(194, 20)
        Me.Label6.TabIndex = 1917
        Me.Label6.Text = "TOTAL SELLING PRICE"
        '
        'T_Total_Cost_Price
        '
        Me.T_Total_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_Price.Location = New System.Drawing.Point(16, 46)
        Me.T_Total_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Cost_Price.Name = "T_Total_Cost_Price"
        Me.T_Total_Cost_Price.ReadOnly = True
        Me.T_Total_Cost_Price.Size = New System.Drawing.Size(197, 26)
        Me.T_Total_Cost_Price.TabIndex = 1913
        Me.T_Total_Cost_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 18)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 20)
        Me.Label1.TabIndex = 1914
        Me.Label1.Text = "TOTAL COST PRICE"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(475, 16)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(74, 20)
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
        Me.CB_Product_Status.Location = New System.Drawing.Point(475, 42)
        Me.CB_Product_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Product_Status.Name = "CB_Product_Status"
        Me.CB_Product_Status.Size = New System.Drawing.Size(173, 28)
        Me.CB_Product_Status.TabIndex = 1856
        '
        'CB_Product
        '
        Me.CB_Product.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product.ForeColor = System.Drawing.Color.Black
        Me.CB_Product.FormattingEnabled = True
        Me.CB_Product.Location = New System.Drawing.Point(25, 110)
        Me.CB_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Product.Name = "CB_Product"
        Me.CB_Product.Size = New System.Drawing.Size(305, 28)
        Me.CB_Product.TabIndex = 105
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(21, 86)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 20)
        Me.Label2.TabIndex = 599
        Me.Label2.Text = "PRODUCT"
        '
        'T_Weight_Before
        '
        Me.T_Weight_Before.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Before.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Before.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Before.Location = New System.Drawing.Point(853, 112)
        Me.T_Weight_Before.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Before.Name = "T_Weight_Before"
        Me.T_Weight_Before.Size = New System.Drawing.Size(163, 26)
        Me.T_Weight_Before.TabIndex = 104
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(848, 87)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.TabIndex = 1868
        Me.Label23.Text = "WEIGHT BEFORE"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(344, 2)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(113, 20)
        Me.Label22.TabIndex = 1875
        Me.Label22.Text = "START DATE"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(349, 113)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(439, 82)
        Me.T_Description.TabIndex = 106
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(349, 87)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(219, 20)
        Me.Label13.TabIndex = 598
        Me.Label13.Text = "DESCRIPTION / REMARKS"
        '
        'DTP_Start_Date
        '
        Me.DTP_Start_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Start_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Start_Date.Location = New System.Drawing.Point(347, 23)
        Me.DTP_Start_Date.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_Start_Date.Name = "DTP_Start_Date"
        Me.DTP_Start_Date.Size = New System.Drawing.Size(163, 27)
        Me.DTP_Start_Date.TabIndex = 1874
        '
        'CB_Type_Of_Service
        '
        Me.CB_Type_Of_Service.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Of_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Of_Service.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Of_Service.FormattingEnabled = True
        Me.CB_Type_Of_Service.Location = New System.Drawing.Point(21, 28)
        Me.CB_Type_Of_Service.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Type_Of_Service.Name = "CB_Type_Of_Service"
        Me.CB_Type_Of_Service.Size = New System.Drawing.Size(305, 28)
        Me.CB_Type_Of_Service.TabIndex = 101
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(519, 23)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(270, 27)
        Me.T_Supplier_Name.TabIndex = 103
        Me.T_Supplier_Name.Text = "SELECT SUPPLIER"
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_Product_Details
        '
        Me.DG_Product_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Product_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Product_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Product_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Product_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Product_Details.Location = New System.Drawing.Point(17, 210)
        Me.DG_Product_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Product_Details.Name = "DG_Product_Details"
        Me.DG_Product_Details.RowHeadersVisible = False
        Me.DG_Product_Details.RowHeadersWidth = 57
        Me.DG_Product_Details.RowTemplate.Height = 40
        Me.DG_Product_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Product_Details.Size = New System.Drawing.Size(1129, 185)
        Me.DG_Product_Details.TabIndex = 1863
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Select Case"
        Me.DataGridViewButtonColumn1.MinimumWidth = 7
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Select Case"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 89
        '
        'DTP_Expected_Delivery_Date
        '
        Me.DTP_Expected_Delivery_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Expected_Delivery_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Expected_Delivery_Date.Location = New System.Drawing.Point(1325, 190)
        Me.DTP_Expected_Delivery_Date.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_Expected_Delivery_Date.Name = "DTP_Expected_Delivery_Date"
        Me.DTP_Expected_Delivery_Date.Size = New System.Drawing.Size(183, 27)
        Me.DTP_Expected_Delivery_Date.TabIndex = 18648
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Details.Controls.Add(Me.Panel1)
        Me.P_Details.Controls.Add(Me.B_Create_Product)
        Me.P_Details.Controls.Add(Me.CB_Category)
        Me.P_Details.Controls.Add(Me.Label34)
        Me.P_Details.Controls.Add(Me.BP_Load_Client)
        Me.P_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Details.Controls.Add(Me.BP_Browse)
        Me.P_Details.Controls.Add(Me.T_Client_Name)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Location = New System.Drawing.Point(21, 28)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1295, 184)
        Me.P_Details.TabIndex = 602
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Controls.Add(Me.T_Weight)
        Me.Panel1.Controls.Add(Me.CB_Product_Name)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.T_Job_Charge)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.T_External_Ref_Number)
        Me.Panel1.Controls.Add(Me.T_Job_Description)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Location = New System.Drawing.Point(371, 1)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(511, 175)
        Me.Panel1.TabIndex = 18663
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(179, 1)
        Me.Label51.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(61, 20)
        Me.Label51.TabIndex = 18709
        Me.Label51.Text = "Weight"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(184, 23)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(125, 26)
        Me.T_Weight.TabIndex = 3
        '
        'CB_Product_Name
        '
        Me.CB_Product_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Product_Name.FormattingEnabled = True
        Me.CB_Product_Name.Location = New System.Drawing.Point(13, 142)
        Me.CB_Product_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Product_Name.Name = "CB_Product_Name"
        Me.CB_Product_Name.Size = New System.Drawing.Size(485, 28)
        Me.CB_Product_Name.TabIndex = 6
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(11, 123)
        Me.Label50.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(92, 20)
        Me.Label50.TabIndex = 18707
        Me.Label50.Text = "PRODUCT"
        '
        'T_Job_Charge
        '
        Me.T_Job_Charge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Job_Charge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Job_Charge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Job_Charge.ForeColor = System.Drawing.Color.Black
        Me.T_Job_Charge.Location = New System.Drawing.Point(319, 23)
        Me.T_Job_Charge.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Job_Charge.Name = "T_Job_Charge"
        Me.T_Job_Charge.Size = New System.Drawing.Size(181, 26)
        Me.T_Job_Charge.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.TabIndex = 18658
        Me.Label4.Text = "External Ref#"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(315, 2)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 20)
        Me.Label27.TabIndex = 18662
        Me.Label27.Text = "Job Charge"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(13, 23)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(159, 26)
        Me.T_External_Ref_Number.TabIndex = 2
        '
        'T_Job_Description
        '
        Me.T_Job_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Job_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Job_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Job_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Job_Description.Location = New System.Drawing.Point(13, 74)
        Me.T_Job_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Job_Description.Multiline = True
        Me.T_Job_Description.Name = "T_Job_Description"
        Me.T_Job_Description.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.T_Job_Description.Size = New System.Drawing.Size(486, 46)
        Me.T_Job_Description.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(8, 55)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(127, 20)
        Me.Label21.TabIndex = 18660
        Me.Label21.Text = "Job Description"
        '
        'B_Create_Product
        '
        Me.B_Create_Product.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Product.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Create_Product.FlatAppearance.BorderSize = 0
        Me.B_Create_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Create_Product.ForeColor = System.Drawing.Color.White
        Me.B_Create_Product.Location = New System.Drawing.Point(1149, 114)
        Me.B_Create_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Create_Product.Name = "B_Create_Product"
        Me.B_Create_Product.Size = New System.Drawing.Size(113, 44)
        Me.B_Create_Product.TabIndex = 18656
        Me.B_Create_Product.Text = "CREATE ORDER"
        Me.B_Create_Product.UseVisualStyleBackColor = True
        '
        'CB_Category
        '
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Items.AddRange(New Object() {"Repair Order", "Special Order"})
        Me.CB_Category.Location = New System.Drawing.Point(16, 151)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(305, 28)
        Me.CB_Category.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(16, 127)
        Me.Label34.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 20)
        Me.Label34.TabIndex = 18649
        Me.Label34.Text = "CATEGORY"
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(313, 70)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(27, 34)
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
        Me.BP_Capture_Image.Location = New System.Drawing.Point(1220, 11)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(47, 49)
        Me.BP_Capture_Image.TabIndex = 18641
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'BP_Browse
        '
        Me.BP_Browse.BackgroundImage = CType(resources.GetObject("BP_Browse.BackgroundImage"), System.Drawing.Image)
        Me.BP_Browse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Browse.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Browse.FlatAppearance.BorderSize = 0
        Me.BP_Browse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Browse.ForeColor = System.Drawing.Color.Black
        Me.BP_Browse.Location = New System.Drawing.Point(1125, 7)
        Me.BP_Browse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Browse.Name = "BP_Browse"
        Me.BP_Browse.Size = New System.Drawing.Size(53, 53)
        Me.BP_Browse.TabIndex = 18640
        Me.BP_Browse.UseVisualStyleBackColor = True
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(16, 79)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(287, 27)
        Me.T_Client_Name.TabIndex = 1887
        Me.T_Client_Name.Text = "SELECT CLIENT"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(909, 1)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(207, 178)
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
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 7)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 20)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "MO#"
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
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(203, 7)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 20)
        Me.Label12.TabIndex = 590
        Me.Label12.Text = "QTY"
        Me.Label12.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(1325, 167)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(181, 20)
        Me.Label26.TabIndex = 18652
        Me.Label26.Text = "EXPECTED DELIVERY"
        '
        'B_Delete_Product
        '
        Me.B_Delete_Product.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Product.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Delete_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Delete_Product.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Product.Location = New System.Drawing.Point(1771, 167)
        Me.B_Delete_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Product.Name = "B_Delete_Product"
        Me.B_Delete_Product.Size = New System.Drawing.Size(113, 44)
        Me.B_Delete_Product.TabIndex = 18643
        Me.B_Delete_Product.Text = "DELETE"
        Me.B_Delete_Product.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Delete_Product.UseCompatibleTextRendering = True
        Me.B_Delete_Product.UseVisualStyleBackColor = True
        '
        'B_Update_Status_Online
        '
        Me.B_Update_Status_Online.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Status_Online.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Status_Online.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Status_Online.FlatAppearance.BorderSize = 0
        Me.B_Update_Status_Online.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Status_Online.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Update_Status_Online.ForeColor = System.Drawing.Color.White
        Me.B_Update_Status_Online.Location = New System.Drawing.Point(1589, 127)
        Me.B_Update_Status_Online.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Status_Online.Name = "B_Update_Status_Online"
        Me.B_Update_Status_Online.Size = New System.Drawing.Size(121, 60)
        Me.B_Update_Status_Online.TabIndex = 18653
        Me.B_Update_Status_Online.Text = "UPDATE ORDER"
        Me.B_Update_Status_Online.UseVisualStyleBackColor = True
        '
        'CB_Whatsapp_Notification
        '
        Me.CB_Whatsapp_Notification.BackColor = System.Drawing.Color.Gray
        Me.CB_Whatsapp_Notification.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Whatsapp_Notification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Whatsapp_Notification.ForeColor = System.Drawing.Color.White
        Me.CB_Whatsapp_Notification.Location = New System.Drawing.Point(2195, 272)
        Me.CB_Whatsapp_Notification.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Whatsapp_Notification.Name = "CB_Whatsapp_Notification"
        Me.CB_Whatsapp_Notification.Size = New System.Drawing.Size(177, 25)
        Me.CB_Whatsapp_Notification.TabIndex = 18656
        Me.CB_Whatsapp_Notification.Text = "WHATSAPP"
        Me.CB_Whatsapp_Notification.UseVisualStyleBackColor = True
        Me.CB_Whatsapp_Notification.Visible = False
        '
        'P_RED_GREEN
        '
        Me.P_RED_GREEN.BackColor = System.Drawing.Color.Red
        Me.P_RED_GREEN.Location = New System.Drawing.Point(2340, 372)
        Me.P_RED_GREEN.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_RED_GREEN.Name = "P_RED_GREEN"
        Me.P_RED_GREEN.Size = New System.Drawing.Size(36, 48)
        Me.P_RED_GREEN.TabIndex = 1869
        Me.P_RED_GREEN.Visible = False
        '
        'CB_SMS_Notification
        '
        Me.CB_SMS_Notification.BackColor = System.Drawing.Color.Gray
        Me.CB_SMS_Notification.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SMS_Notification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SMS_Notification.ForeColor = System.Drawing.Color.White
        Me.CB_SMS_Notification.Location = New System.Drawing.Point(2195, 304)
        Me.CB_SMS_Notification.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_SMS_Notification.Name = "CB_SMS_Notification"
        Me.CB_SMS_Notification.Size = New System.Drawing.Size(177, 25)
        Me.CB_SMS_Notification.TabIndex = 18655
        Me.CB_SMS_Notification.Text = "SMS"
        Me.CB_SMS_Notification.UseVisualStyleBackColor = True
        Me.CB_SMS_Notification.Visible = False
        '
        'B_Post_Status
        '
        Me.B_Post_Status.BackColor = System.Drawing.Color.Gray
        Me.B_Post_Status.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Post_Status.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Post_Status.FlatAppearance.BorderSize = 0
        Me.B_Post_Status.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Post_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Post_Status.ForeColor = System.Drawing.Color.White
        Me.B_Post_Status.Location = New System.Drawing.Point(2195, 377)
        Me.B_Post_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Post_Status.Name = "B_Post_Status"
        Me.B_Post_Status.Size = New System.Drawing.Size(136, 44)
        Me.B_Post_Status.TabIndex = 18652
        Me.B_Post_Status.Text = "POST STATUS"
        Me.B_Post_Status.UseVisualStyleBackColor = True
        Me.B_Post_Status.Visible = False
        '
        'CB_Email_Notification
        '
        Me.CB_Email_Notification.BackColor = System.Drawing.Color.Gray
        Me.CB_Email_Notification.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Email_Notification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Email_Notification.ForeColor = System.Drawing.Color.White
        Me.CB_Email_Notification.Location = New System.Drawing.Point(2195, 336)
        Me.CB_Email_Notification.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Email_Notification.Name = "CB_Email_Notification"
        Me.CB_Email_Notification.Size = New System.Drawing.Size(177, 25)
        Me.CB_Email_Notification.TabIndex = 18654
        Me.CB_Email_Notification.Text = "EMAIL"
        Me.CB_Email_Notification.UseVisualStyleBackColor = True
        Me.CB_Email_Notification.Visible = False
        '
        'DG_Status
        '
        Me.DG_Status.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Status.BackgroundColor = System.Drawing.Color.White
        Me.DG_Status.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Status.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Status.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Status.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Status.Location = New System.Drawing.Point(2180, 53)
        Me.DG_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Status.Name = "DG_Status"
        Me.DG_Status.RowHeadersVisible = False
        Me.DG_Status.RowHeadersWidth = 30
        Me.DG_Status.RowTemplate.Height = 30
        Me.DG_Status.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Status.Size = New System.Drawing.Size(344, 196)
        Me.DG_Status.TabIndex = 18648
        Me.DG_Status.Visible = False
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Select Case"
        Me.DataGridViewButtonColumn2.MinimumWidth = 7
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "Select Case"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 89
        '
        'CB_Status_Online
        '
        Me.CB_Status_Online.BackColor = System.Drawing.Color.Gray
        Me.CB_Status_Online.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Status_Online.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Status_Online.ForeColor = System.Drawing.Color.White
        Me.CB_Status_Online.Location = New System.Drawing.Point(2195, 240)
        Me.CB_Status_Online.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Status_Online.Name = "CB_Status_Online"
        Me.CB_Status_Online.Size = New System.Drawing.Size(177, 25)
        Me.CB_Status_Online.TabIndex = 18652
        Me.CB_Status_Online.Text = "COMPLETE"
        Me.CB_Status_Online.UseVisualStyleBackColor = True
        Me.CB_Status_Online.Visible = False
        '
        'T_Additional_Cost
        '
        Me.T_Additional_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Additional_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Additional_Cost.Location = New System.Drawing.Point(2399, 562)
        Me.T_Additional_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Additional_Cost.Name = "T_Additional_Cost"
        Me.T_Additional_Cost.Size = New System.Drawing.Size(173, 26)
        Me.T_Additional_Cost.TabIndex = 1910
        Me.T_Additional_Cost.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(2195, 562)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(135, 20)
        Me.Label30.TabIndex = 1911
        Me.Label30.Text = "Other Cost Price"
        Me.Label30.Visible = False
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(2399, 634)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(173, 26)
        Me.T_Weight_Gold.TabIndex = 1885
        Me.T_Weight_Gold.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(2195, 638)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 20)
        Me.Label14.TabIndex = 1887
        Me.Label14.Text = "Weight of Gold"
        Me.Label14.Visible = False
        '
        'T_Weight_Diamonds
        '
        Me.T_Weight_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Diamonds.Location = New System.Drawing.Point(2399, 671)
        Me.T_Weight_Diamonds.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Diamonds.Name = "T_Weight_Diamonds"
        Me.T_Weight_Diamonds.Size = New System.Drawing.Size(173, 26)
        Me.T_Weight_Diamonds.TabIndex = 1886
        Me.T_Weight_Diamonds.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(2195, 674)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(161, 20)
        Me.Label15.TabIndex = 1888
        Me.Label15.Text = "Weight of Diamonds"
        Me.Label15.Visible = False
        '
        'T_Cost_Price_Stones
        '
        Me.T_Cost_Price_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Stones.Location = New System.Drawing.Point(2399, 597)
        Me.T_Cost_Price_Stones.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Price_Stones.Name = "T_Cost_Price_Stones"
        Me.T_Cost_Price_Stones.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_Stones.TabIndex = 1881
        Me.T_Cost_Price_Stones.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(2195, 601)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 20)
        Me.Label16.TabIndex = 1884
        Me.Label16.Text = "Stones Cost Price"
        Me.Label16.Visible = False
        '
        'T_Cost_Price_Diamonds
        '
        Me.T_Cost_Price_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Diamonds.Location = New System.Drawing.Point(2399, 519)
        Me.T_Cost_Price_Diamonds.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Price_Diamonds.Name = "T_Cost_Price_Diamonds"
        Me.T_Cost_Price_Diamonds.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_Diamonds.TabIndex = 1880
        Me.T_Cost_Price_Diamonds.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(2195, 519)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 1883
        Me.Label11.Text = "Diamond Cost Price"
        Me.Label11.Visible = False
        '
        'T_Cost_Price_Labor
        '
        Me.T_Cost_Price_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Labor.Location = New System.Drawing.Point(2399, 487)
        Me.T_Cost_Price_Labor.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Price_Labor.Name = "T_Cost_Price_Labor"
        Me.T_Cost_Price_Labor.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_Labor.TabIndex = 1879
        Me.T_Cost_Price_Labor.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(2195, 487)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 20)
        Me.Label5.TabIndex = 1882
        Me.Label5.Text = "Labor Cost Price"
        Me.Label5.Visible = False
        '
        'TC_Production
        '
        Me.TC_Production.Controls.Add(Me.TP_Summary)
        Me.TC_Production.Controls.Add(Me.TP_Details)
        Me.TC_Production.Controls.Add(Me.TP_Reception)
        Me.TC_Production.Location = New System.Drawing.Point(20, 49)
        Me.TC_Production.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TC_Production.Name = "TC_Production"
        Me.TC_Production.SelectedIndex = 0
        Me.TC_Production.Size = New System.Drawing.Size(2093, 950)
        Me.TC_Production.TabIndex = 1867
        '
        'TP_Summary
        '
        Me.TP_Summary.Controls.Add(Me.CB_Resource_Filter)
        Me.TP_Summary.Controls.Add(Me.Label53)
        Me.TP_Summary.Controls.Add(Me.Label49)
        Me.TP_Summary.Controls.Add(Me.T_Filter_Job_Description)
        Me.TP_Summary.Controls.Add(Me.Label48)
        Me.TP_Summary.Controls.Add(Me.T_MO_External_Ref_Number)
        Me.TP_Summary.Controls.Add(Me.Label43)
        Me.TP_Summary.Controls.Add(Me.T_MO_REF_NUMBER)
        Me.TP_Summary.Controls.Add(Me.Label38)
        Me.TP_Summary.Controls.Add(Me.T_MO_Serial)
        Me.TP_Summary.Controls.Add(Me.Label35)
        Me.TP_Summary.Controls.Add(Me.CB_S_Category)
        Me.TP_Summary.Controls.Add(Me.L_Warehouse)
        Me.TP_Summary.Controls.Add(Me.CB_Warehouse)
        Me.TP_Summary.Controls.Add(Me.Label29)
        Me.TP_Summary.Controls.Add(Me.CB_Supplier)
        Me.TP_Summary.Controls.Add(Me.B_Close1)
        Me.TP_Summary.Controls.Add(Me.Label19)
        Me.TP_Summary.Controls.Add(Me.Button5)
        Me.TP_Summary.Controls.Add(Me.T_MO_ID_Filter)
        Me.TP_Summary.Controls.Add(Me.Label18)
        Me.TP_Summary.Controls.Add(Me.T_Name_Mobile)
        Me.TP_Summary.Controls.Add(Me.B_New)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TP_Summary.Location = New System.Drawing.Point(4, 25)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.TP_Summary.Size = New System.Drawing.Size(2085, 921)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Main"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'CB_Resource_Filter
        '
        Me.CB_Resource_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Resource_Filter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Resource_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Resource_Filter.FormattingEnabled = True
        Me.CB_Resource_Filter.Location = New System.Drawing.Point(1451, 41)
        Me.CB_Resource_Filter.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.CB_Resource_Filter.Name = "CB_Resource_Filter"
        Me.CB_Resource_Filter.Size = New System.Drawing.Size(195, 27)
        Me.CB_Resource_Filter.TabIndex = 77849
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(1445, 16)
        Me.Label53.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(103, 20)
        Me.Label53.TabIndex = 77848
        Me.Label53.Text = "RESOURCE"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(877, 18)
        Me.Label49.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(250, 20)
        Me.Label49.TabIndex = 18697
        Me.Label49.Text = "FILTER BY JOB DESCRIPTION"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Filter_Job_Description
        '
        Me.T_Filter_Job_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter_Job_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter_Job_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Filter_Job_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Filter_Job_Description.Location = New System.Drawing.Point(881, 42)
        Me.T_Filter_Job_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Filter_Job_Description.Name = "T_Filter_Job_Description"
        Me.T_Filter_Job_Description.Size = New System.Drawing.Size(565, 26)
        Me.T_Filter_Job_Description.TabIndex = 18696
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(877, 86)
        Me.Label48.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(200, 20)
        Me.Label48.TabIndex = 18695
        Me.Label48.Text = "FILTER BY EXTERNAL #"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_MO_External_Ref_Number
        '
        Me.T_MO_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MO_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MO_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MO_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_MO_External_Ref_Number.Location = New System.Drawing.Point(881, 110)
        Me.T_MO_External_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MO_External_Ref_Number.Name = "T_MO_External_Ref_Number"
        Me.T_MO_External_Ref_Number.Size = New System.Drawing.Size(178, 26)
        Me.T_MO_External_Ref_Number.TabIndex = 18694
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(251, 85)
        Me.Label43.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(140, 20)
        Me.Label43.TabIndex = 18693
        Me.Label43.Text = "FILTER BY REF#"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_MO_REF_NUMBER
        '
        Me.T_MO_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MO_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MO_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MO_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_MO_REF_NUMBER.Location = New System.Drawing.Point(245, 110)
        Me.T_MO_REF_NUMBER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MO_REF_NUMBER.Name = "T_MO_REF_NUMBER"
        Me.T_MO_REF_NUMBER.Size = New System.Drawing.Size(189, 26)
        Me.T_MO_REF_NUMBER.TabIndex = 18692
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(673, 84)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(166, 20)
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
        Me.T_MO_Serial.Location = New System.Drawing.Point(677, 108)
        Me.T_MO_Serial.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MO_Serial.Name = "T_MO_Serial"
        Me.T_MO_Serial.Size = New System.Drawing.Size(178, 26)
        Me.T_MO_Serial.TabIndex = 18690
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(673, 16)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(190, 20)
        Me.Label35.TabIndex = 18689
        Me.Label35.Text = "FILTER BY CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Items.AddRange(New Object() {"Repair Order", "Special Order"})
        Me.CB_S_Category.Location = New System.Drawing.Point(677, 42)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(177, 28)
        Me.CB_S_Category.TabIndex = 18688
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(13, 84)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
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
        Me.CB_Warehouse.Location = New System.Drawing.Point(13, 108)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(1109, 85)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(286, 20)
        Me.Label29.TabIndex = 2030
        Me.Label29.Text = "FILTER BY SUPPLIER / EMPLOYEE"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(1081, 108)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(364, 28)
        Me.CB_Supplier.TabIndex = 2029
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1632, 678)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(197, 62)
        Me.B_Close1.TabIndex = 2008
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(459, 84)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(182, 20)
        Me.Label19.TabIndex = 1875
        Me.Label19.Text = "FILTER BY BARCODE"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Button5.Location = New System.Drawing.Point(1653, 82)
        Me.Button5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(197, 62)
        Me.Button5.TabIndex = 2007
        Me.Button5.Text = "SEARCH"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'T_MO_ID_Filter
        '
        Me.T_MO_ID_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MO_ID_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MO_ID_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MO_ID_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_MO_ID_Filter.Location = New System.Drawing.Point(463, 108)
        Me.T_MO_ID_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_MO_ID_Filter.Name = "T_MO_ID_Filter"
        Me.T_MO_ID_Filter.Size = New System.Drawing.Size(175, 26)
        Me.T_MO_ID_Filter.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(463, 16)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(126, 20)
        Me.Label18.TabIndex = 1873
        Me.Label18.Text = "NAME/MOBILE"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(463, 43)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(175, 26)
        Me.T_Name_Mobile.TabIndex = 1
        '
        'B_New
        '
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(1653, 15)
        Me.B_New.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(197, 62)
        Me.B_New.TabIndex = 4
        Me.B_New.Text = "NEW"
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(286, 36)
        Me.Label7.TabIndex = 1863
        Me.Label7.Text = "PENDING ORDERS"
        '
        'DG_Products
        '
        Me.DG_Products.BackgroundColor = System.Drawing.Color.White
        Me.DG_Products.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Products.ColumnHeadersHeight = 40
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Products.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Products.Location = New System.Drawing.Point(5, 153)
        Me.DG_Products.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.RowHeadersVisible = False
        Me.DG_Products.RowHeadersWidth = 57
        Me.DG_Products.RowTemplate.Height = 80
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Products.Size = New System.Drawing.Size(1845, 490)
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
        'Column2
        '
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 52
        '
        'TP_Reception
        '
        Me.TP_Reception.Controls.Add(Me.Label42)
        Me.TP_Reception.Controls.Add(Me.T_SCAN_BARCODE)
        Me.TP_Reception.Controls.Add(Me.Label41)
        Me.TP_Reception.Controls.Add(Me.T_Scan_Serial_Number)
        Me.TP_Reception.Controls.Add(Me.Label40)
        Me.TP_Reception.Controls.Add(Me.DG_Remaining_Items)
        Me.TP_Reception.Controls.Add(Me.Label39)
        Me.TP_Reception.Controls.Add(Me.T_Scan_Order_Number)
        Me.TP_Reception.Controls.Add(Me.B_Refresh)
        Me.TP_Reception.Location = New System.Drawing.Point(4, 25)
        Me.TP_Reception.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP_Reception.Name = "TP_Reception"
        Me.TP_Reception.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP_Reception.Size = New System.Drawing.Size(2085, 921)
        Me.TP_Reception.TabIndex = 2
        Me.TP_Reception.Text = "Orders Reception"
        Me.TP_Reception.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(17, 52)
        Me.Label42.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(171, 20)
        Me.Label42.TabIndex = 18661
        Me.Label42.Text = "SCAN BY BARCODE"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_SCAN_BARCODE
        '
        Me.T_SCAN_BARCODE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SCAN_BARCODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SCAN_BARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SCAN_BARCODE.ForeColor = System.Drawing.Color.Black
        Me.T_SCAN_BARCODE.Location = New System.Drawing.Point(17, 74)
        Me.T_SCAN_BARCODE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SCAN_BARCODE.Name = "T_SCAN_BARCODE"
        Me.T_SCAN_BARCODE.Size = New System.Drawing.Size(242, 26)
        Me.T_SCAN_BARCODE.TabIndex = 18660
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(321, 52)
        Me.Label41.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(155, 20)
        Me.Label41.TabIndex = 18659
        Me.Label41.Text = "SCAN BY SERIAL#"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Scan_Serial_Number
        '
        Me.T_Scan_Serial_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Scan_Serial_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Scan_Serial_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Scan_Serial_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Scan_Serial_Number.Location = New System.Drawing.Point(321, 74)
        Me.T_Scan_Serial_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Scan_Serial_Number.Name = "T_Scan_Serial_Number"
        Me.T_Scan_Serial_Number.Size = New System.Drawing.Size(242, 26)
        Me.T_Scan_Serial_Number.TabIndex = 18658
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(13, 176)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(153, 20)
        Me.Label40.TabIndex = 1879
        Me.Label40.Text = "REMANING ITEMS"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DG_Remaining_Items
        '
        Me.DG_Remaining_Items.BackgroundColor = System.Drawing.Color.White
        Me.DG_Remaining_Items.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Remaining_Items.ColumnHeadersHeight = 40
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Remaining_Items.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_Remaining_Items.Location = New System.Drawing.Point(17, 217)
        Me.DG_Remaining_Items.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Remaining_Items.Name = "DG_Remaining_Items"
        Me.DG_Remaining_Items.RowHeadersVisible = False
        Me.DG_Remaining_Items.RowHeadersWidth = 57
        Me.DG_Remaining_Items.RowTemplate.Height = 80
        Me.DG_Remaining_Items.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Remaining_Items.Size = New System.Drawing.Size(1473, 473)
        Me.DG_Remaining_Items.TabIndex = 1878
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(637, 52)
        Me.Label39.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(223, 20)
        Me.Label39.TabIndex = 1877
        Me.Label39.Text = "SCAN BY REPAIR ORDER#"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Scan_Order_Number
        '
        Me.T_Scan_Order_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Scan_Order_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Scan_Order_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Scan_Order_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Scan_Order_Number.Location = New System.Drawing.Point(637, 74)
        Me.T_Scan_Order_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Scan_Order_Number.Name = "T_Scan_Order_Number"
        Me.T_Scan_Order_Number.Size = New System.Drawing.Size(242, 26)
        Me.T_Scan_Order_Number.TabIndex = 1876
        '
        'B_Refresh
        '
        Me.B_Refresh.BackColor = System.Drawing.Color.Gray
        Me.B_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Refresh.FlatAppearance.BorderSize = 0
        Me.B_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Refresh.ForeColor = System.Drawing.Color.White
        Me.B_Refresh.Location = New System.Drawing.Point(229, 165)
        Me.B_Refresh.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Refresh.Name = "B_Refresh"
        Me.B_Refresh.Size = New System.Drawing.Size(243, 44)
        Me.B_Refresh.TabIndex = 18657
        Me.B_Refresh.Text = "REFRESH REMAINING ITEMS"
        Me.B_Refresh.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(677, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(395, 36)
        Me.Label8.TabIndex = 1868
        Me.Label8.Text = "REPAIR / CUSTOM ORDER"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Frm_Operations_Repair_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1827, 922)
        Me.Controls.Add(Me.TC_Production)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Cost_Price_Labor)
        Me.Controls.Add(Me.CB_Whatsapp_Notification)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.P_RED_GREEN)
        Me.Controls.Add(Me.T_Cost_Price_Diamonds)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CB_SMS_Notification)
        Me.Controls.Add(Me.T_Cost_Price_Stones)
        Me.Controls.Add(Me.B_Post_Status)
        Me.Controls.Add(Me.CB_Email_Notification)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_Weight_Diamonds)
        Me.Controls.Add(Me.CB_Status_Online)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DG_Status)
        Me.Controls.Add(Me.T_Weight_Gold)
        Me.Controls.Add(Me.T_Additional_Cost)
        Me.Controls.Add(Me.Label30)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Operations_Repair_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Repair / Custom Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TP_Details.ResumeLayout(False)
        Me.TP_Details.PerformLayout()
        Me.P_CASH_DEPOSIT.ResumeLayout(False)
        Me.P_CASH_DEPOSIT.PerformLayout()
        Me.P_Product.ResumeLayout(False)
        Me.P_Product.PerformLayout()
        Me.P_Product_Details.ResumeLayout(False)
        Me.P_Product_Details.PerformLayout()
        Me.P_Product_Totals.ResumeLayout(False)
        Me.P_Product_Totals.PerformLayout()
        Me.P_VAT.ResumeLayout(False)
        Me.P_VAT.PerformLayout()
        Me.P_SMS.ResumeLayout(False)
        Me.P_SMS.PerformLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_Production.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Reception.ResumeLayout(False)
        Me.TP_Reception.PerformLayout()
        CType(Me.DG_Remaining_Items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
