Partial Class Frm_Operations_Setting_Order
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Setting_Order))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TC_Setting = New System.Windows.Forms.TabControl()
        Me.TP_Main = New System.Windows.Forms.TabPage()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Barcode_Order_Number = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Search_Client = New System.Windows.Forms.TextBox()
        Me.DG_Orders = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_New = New System.Windows.Forms.Button()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.P_Online_Status = New System.Windows.Forms.Panel()
        Me.PB_QR_CODE = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.P_RED_GREEN = New System.Windows.Forms.Panel()
        Me.CB_SMS_Notification = New System.Windows.Forms.CheckBox()
        Me.B_Post_Status = New System.Windows.Forms.Button()
        Me.CB_Email_Notification = New System.Windows.Forms.CheckBox()
        Me.DG_Status = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn4 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DTP_Expected_Delivery_Date = New System.Windows.Forms.DateTimePicker()
        Me.CB_Status_Online = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.B_Update_Status_Online = New System.Windows.Forms.Button()
        Me.B_Delete_Setting_Order = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Barcode_Scan = New System.Windows.Forms.TextBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG_Order_Item_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Order_Items = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.P_Item = New System.Windows.Forms.Panel()
        Me.B_Add_Item_Details = New System.Windows.Forms.Button()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Client = New System.Windows.Forms.Button()
        Me.T_Stones_Price = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CB_Return = New System.Windows.Forms.CheckBox()
        Me.CB_Broken = New System.Windows.Forms.CheckBox()
        Me.B_Refresh_Item_Details = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_D_Item_Number = New System.Windows.Forms.TextBox()
        Me.T_D_Qty = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_D_Weight_Stone = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_D_Shape = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_D_Size = New System.Windows.Forms.ComboBox()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.B_Push_Status = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Generate_Invoice = New System.Windows.Forms.Button()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.B_Discount = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Discount = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CB_Invoice_Settlement = New System.Windows.Forms.CheckBox()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.DG_Invoice = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Subtotal = New System.Windows.Forms.TextBox()
        Me.P_Order_Item = New System.Windows.Forms.Panel()
        Me.B_Delete_Item = New System.Windows.Forms.Button()
        Me.B_Update_Item = New System.Windows.Forms.Button()
        Me.B_Add_Item = New System.Windows.Forms.Button()
        Me.B_Print_Order_Item = New System.Windows.Forms.Button()
        Me.T_Qty_Used = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.B_Refresh_Items = New System.Windows.Forms.Button()
        Me.T_D_Weight_CT = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB_D_Status = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_D_Charge = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_D_Weight_Before = New System.Windows.Forms.TextBox()
        Me.CB_D_Employee = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_D_Weight_After = New System.Windows.Forms.TextBox()
        Me.T_D_Weight_Loss = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_D_Item_Description = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_O_ID = New System.Windows.Forms.TextBox()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.TC_Setting.SuspendLayout()
        Me.TP_Main.SuspendLayout()
        CType(Me.DG_Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Details.SuspendLayout()
        Me.P_Online_Status.SuspendLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Order_Item_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Order_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Item.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DG_Invoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Order_Item.SuspendLayout()
        Me.SuspendLayout()
        '
        'TC_Setting
        '
        Me.TC_Setting.Controls.Add(Me.TP_Main)
        Me.TC_Setting.Controls.Add(Me.TP_Details)
        Me.TC_Setting.Location = New System.Drawing.Point(16, 15)
        Me.TC_Setting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TC_Setting.Name = "TC_Setting"
        Me.TC_Setting.SelectedIndex = 0
        Me.TC_Setting.Size = New System.Drawing.Size(1735, 955)
        Me.TC_Setting.TabIndex = 0
        '
        'TP_Main
        '
        Me.TP_Main.Controls.Add(Me.B_Search)
        Me.TP_Main.Controls.Add(Me.Label24)
        Me.TP_Main.Controls.Add(Me.T_Barcode_Order_Number)
        Me.TP_Main.Controls.Add(Me.Label14)
        Me.TP_Main.Controls.Add(Me.T_Search_Client)
        Me.TP_Main.Controls.Add(Me.DG_Orders)
        Me.TP_Main.Controls.Add(Me.Label7)
        Me.TP_Main.Controls.Add(Me.Button1)
        Me.TP_Main.Controls.Add(Me.B_New)
        Me.TP_Main.Location = New System.Drawing.Point(4, 25)
        Me.TP_Main.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Main.Name = "TP_Main"
        Me.TP_Main.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Main.Size = New System.Drawing.Size(1727, 926)
        Me.TP_Main.TabIndex = 0
        Me.TP_Main.Text = "Main"
        Me.TP_Main.UseVisualStyleBackColor = True
        '
        'B_Search
        '
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(382, 55)
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(58, 59)
        Me.B_Search.TabIndex = 18634
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(654, 46)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(209, 25)
        Me.Label24.TabIndex = 1938
        Me.Label24.Text = "Scan Order Barcode"
        '
        'T_Barcode_Order_Number
        '
        Me.T_Barcode_Order_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Order_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Barcode_Order_Number.ForeColor = System.Drawing.Color.Red
        Me.T_Barcode_Order_Number.Location = New System.Drawing.Point(634, 74)
        Me.T_Barcode_Order_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Order_Number.Name = "T_Barcode_Order_Number"
        Me.T_Barcode_Order_Number.Size = New System.Drawing.Size(290, 30)
        Me.T_Barcode_Order_Number.TabIndex = 1
        Me.T_Barcode_Order_Number.UseSystemPasswordChar = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(57, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(244, 20)
        Me.Label14.TabIndex = 1903
        Me.Label14.Text = "Open Order -  Search By Client"
        '
        'T_Search_Client
        '
        Me.T_Search_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Search_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Search_Client.ForeColor = System.Drawing.Color.Black
        Me.T_Search_Client.Location = New System.Drawing.Point(40, 79)
        Me.T_Search_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Search_Client.Name = "T_Search_Client"
        Me.T_Search_Client.Size = New System.Drawing.Size(334, 26)
        Me.T_Search_Client.TabIndex = 1902
        '
        'DG_Orders
        '
        Me.DG_Orders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Orders.BackgroundColor = System.Drawing.Color.White
        Me.DG_Orders.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Orders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Orders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Orders.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Orders.Location = New System.Drawing.Point(8, 196)
        Me.DG_Orders.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Orders.Name = "DG_Orders"
        Me.DG_Orders.RowHeadersVisible = False
        Me.DG_Orders.RowHeadersWidth = 51
        Me.DG_Orders.RowTemplate.Height = 40
        Me.DG_Orders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Orders.Size = New System.Drawing.Size(1499, 492)
        Me.DG_Orders.TabIndex = 1901
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Case"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Case"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 89
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(196, 36)
        Me.Label7.TabIndex = 1900
        Me.Label7.Text = "Open Orders"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1243, 695)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(225, 84)
        Me.Button1.TabIndex = 1898
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_New
        '
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(1286, 20)
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(120, 85)
        Me.B_New.TabIndex = 1899
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
        '
        'TP_Details
        '
        Me.TP_Details.Controls.Add(Me.P_Online_Status)
        Me.TP_Details.Controls.Add(Me.B_Delete_Setting_Order)
        Me.TP_Details.Controls.Add(Me.Button2)
        Me.TP_Details.Controls.Add(Me.Label23)
        Me.TP_Details.Controls.Add(Me.T_Barcode_Scan)
        Me.TP_Details.Controls.Add(Me.DG_TEMP)
        Me.TP_Details.Controls.Add(Me.DG_Order_Item_Details)
        Me.TP_Details.Controls.Add(Me.DG_Order_Items)
        Me.TP_Details.Controls.Add(Me.DG_DROP)
        Me.TP_Details.Controls.Add(Me.P_Item)
        Me.TP_Details.Controls.Add(Me.CB_Status)
        Me.TP_Details.Controls.Add(Me.Label17)
        Me.TP_Details.Controls.Add(Me.Panel2)
        Me.TP_Details.Controls.Add(Me.P_Order_Item)
        Me.TP_Details.Controls.Add(Me.Label2)
        Me.TP_Details.Controls.Add(Me.T_Client_Name)
        Me.TP_Details.Controls.Add(Me.Label1)
        Me.TP_Details.Controls.Add(Me.T_O_ID)
        Me.TP_Details.Controls.Add(Me.B_Back)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Details.Size = New System.Drawing.Size(1727, 926)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Setting Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'P_Online_Status
        '
        Me.P_Online_Status.Controls.Add(Me.PB_QR_CODE)
        Me.P_Online_Status.Controls.Add(Me.Button3)
        Me.P_Online_Status.Controls.Add(Me.P_RED_GREEN)
        Me.P_Online_Status.Controls.Add(Me.CB_SMS_Notification)
        Me.P_Online_Status.Controls.Add(Me.B_Post_Status)
        Me.P_Online_Status.Controls.Add(Me.CB_Email_Notification)
        Me.P_Online_Status.Controls.Add(Me.DG_Status)
        Me.P_Online_Status.Controls.Add(Me.DTP_Expected_Delivery_Date)
        Me.P_Online_Status.Controls.Add(Me.CB_Status_Online)
        Me.P_Online_Status.Controls.Add(Me.Label26)
        Me.P_Online_Status.Controls.Add(Me.B_Update_Status_Online)
        Me.P_Online_Status.Location = New System.Drawing.Point(946, 535)
        Me.P_Online_Status.Name = "P_Online_Status"
        Me.P_Online_Status.Size = New System.Drawing.Size(728, 235)
        Me.P_Online_Status.TabIndex = 18654
        '
        'PB_QR_CODE
        '
        Me.PB_QR_CODE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_QR_CODE.Location = New System.Drawing.Point(592, 56)
        Me.PB_QR_CODE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_QR_CODE.Name = "PB_QR_CODE"
        Me.PB_QR_CODE.Size = New System.Drawing.Size(119, 94)
        Me.PB_QR_CODE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_QR_CODE.TabIndex = 18703
        Me.PB_QR_CODE.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(601, 158)
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(109, 53)
        Me.Button3.TabIndex = 18656
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'P_RED_GREEN
        '
        Me.P_RED_GREEN.BackColor = System.Drawing.Color.Red
        Me.P_RED_GREEN.Location = New System.Drawing.Point(506, 168)
        Me.P_RED_GREEN.Name = "P_RED_GREEN"
        Me.P_RED_GREEN.Size = New System.Drawing.Size(47, 41)
        Me.P_RED_GREEN.TabIndex = 1869
        '
        'CB_SMS_Notification
        '
        Me.CB_SMS_Notification.AutoSize = True
        Me.CB_SMS_Notification.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CB_SMS_Notification.ForeColor = System.Drawing.Color.White
        Me.CB_SMS_Notification.Location = New System.Drawing.Point(465, 137)
        Me.CB_SMS_Notification.BackColor = System.Drawing.Color.Gray
        Me.CB_SMS_Notification.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_SMS_Notification.Name = "CB_SMS_Notification"
        Me.CB_SMS_Notification.Size = New System.Drawing.Size(70, 24)
        Me.CB_SMS_Notification.TabIndex = 18655
        Me.CB_SMS_Notification.Text = "SMS"
        Me.CB_SMS_Notification.UseVisualStyleBackColor = True
        '
        'B_Post_Status
        '
        Me.B_Post_Status.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Post_Status.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Post_Status.FlatAppearance.BorderSize = 0
        Me.B_Post_Status.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Post_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Post_Status.ForeColor = System.Drawing.Color.White
        Me.B_Post_Status.Location = New System.Drawing.Point(370, 162)
        Me.B_Post_Status.BackColor = System.Drawing.Color.Gray
        Me.B_Post_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Post_Status.Name = "B_Post_Status"
        Me.B_Post_Status.Size = New System.Drawing.Size(109, 53)
        Me.B_Post_Status.TabIndex = 18652
        Me.B_Post_Status.Text = "Post Status Online"
        Me.B_Post_Status.UseVisualStyleBackColor = True
        '
        'CB_Email_Notification
        '
        Me.CB_Email_Notification.AutoSize = True
        Me.CB_Email_Notification.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CB_Email_Notification.ForeColor = System.Drawing.Color.White
        Me.CB_Email_Notification.Location = New System.Drawing.Point(371, 137)
        Me.CB_Email_Notification.BackColor = System.Drawing.Color.Gray
        Me.CB_Email_Notification.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Email_Notification.Name = "CB_Email_Notification"
        Me.CB_Email_Notification.Size = New System.Drawing.Size(78, 24)
        Me.CB_Email_Notification.TabIndex = 18654
        Me.CB_Email_Notification.Text = "Email"
        Me.CB_Email_Notification.UseVisualStyleBackColor = True
        '
        'DG_Status
        '
        Me.DG_Status.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Status.BackgroundColor = System.Drawing.Color.White
        Me.DG_Status.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Status.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Status.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn4})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Status.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Status.Location = New System.Drawing.Point(6, 8)
        Me.DG_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Status.Name = "DG_Status"
        Me.DG_Status.RowHeadersVisible = False
        Me.DG_Status.RowHeadersWidth = 30
        Me.DG_Status.RowTemplate.Height = 30
        Me.DG_Status.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Status.Size = New System.Drawing.Size(357, 196)
        Me.DG_Status.TabIndex = 18648
        '
        'DataGridViewButtonColumn4
        '
        Me.DataGridViewButtonColumn4.HeaderText = "Select Case"
        Me.DataGridViewButtonColumn4.MinimumWidth = 7
        Me.DataGridViewButtonColumn4.Name = "DataGridViewButtonColumn4"
        Me.DataGridViewButtonColumn4.Text = "Select Case"
        Me.DataGridViewButtonColumn4.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn4.Width = 89
        '
        'DTP_Expected_Delivery_Date
        '
        Me.DTP_Expected_Delivery_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Expected_Delivery_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Expected_Delivery_Date.Location = New System.Drawing.Point(393, 22)
        Me.DTP_Expected_Delivery_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Expected_Delivery_Date.Name = "DTP_Expected_Delivery_Date"
        Me.DTP_Expected_Delivery_Date.Size = New System.Drawing.Size(129, 27)
        Me.DTP_Expected_Delivery_Date.TabIndex = 18648
        '
        'CB_Status_Online
        '
        Me.CB_Status_Online.AutoSize = True
        Me.CB_Status_Online.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CB_Status_Online.ForeColor = System.Drawing.Color.White
        Me.CB_Status_Online.Location = New System.Drawing.Point(371, 57)
        Me.CB_Status_Online.BackColor = System.Drawing.Color.Gray
        Me.CB_Status_Online.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Status_Online.Name = "CB_Status_Online"
        Me.CB_Status_Online.Size = New System.Drawing.Size(170, 24)
        Me.CB_Status_Online.TabIndex = 18652
        Me.CB_Status_Online.Text = "Complete Status"
        Me.CB_Status_Online.UseVisualStyleBackColor = True
        Me.CB_Status_Online.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(359, 3)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(207, 20)
        Me.Label26.TabIndex = 18652
        Me.Label26.Text = "Expected Delivery Date"
        '
        'B_Update_Status_Online
        '
        Me.B_Update_Status_Online.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Status_Online.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Status_Online.FlatAppearance.BorderSize = 0
        Me.B_Update_Status_Online.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Status_Online.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Status_Online.ForeColor = System.Drawing.Color.White
        Me.B_Update_Status_Online.Location = New System.Drawing.Point(370, 79)
        Me.B_Update_Status_Online.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Status_Online.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Status_Online.Name = "B_Update_Status_Online"
        Me.B_Update_Status_Online.Size = New System.Drawing.Size(109, 53)
        Me.B_Update_Status_Online.TabIndex = 18653
        Me.B_Update_Status_Online.Text = "Update Status"
        Me.B_Update_Status_Online.UseVisualStyleBackColor = True
        '
        'B_Delete_Setting_Order
        '
        Me.B_Delete_Setting_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Setting_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Setting_Order.FlatAppearance.BorderSize = 0
        Me.B_Delete_Setting_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Setting_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Setting_Order.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Setting_Order.Location = New System.Drawing.Point(1527, 91)
        Me.B_Delete_Setting_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Setting_Order.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete_Setting_Order.Name = "B_Delete_Setting_Order"
        Me.B_Delete_Setting_Order.Size = New System.Drawing.Size(187, 62)
        Me.B_Delete_Setting_Order.TabIndex = 18652
        Me.B_Delete_Setting_Order.Text = "Delete Setting Order"
        Me.B_Delete_Setting_Order.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1138, 759)
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(225, 84)
        Me.Button2.TabIndex = 1937
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(842, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(250, 25)
        Me.Label23.TabIndex = 1936
        Me.Label23.Text = "Scan Order Iem Barcode"
        '
        'T_Barcode_Scan
        '
        Me.T_Barcode_Scan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Scan.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Barcode_Scan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Barcode_Scan.Location = New System.Drawing.Point(855, 46)
        Me.T_Barcode_Scan.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Scan.Name = "T_Barcode_Scan"
        Me.T_Barcode_Scan.Size = New System.Drawing.Size(290, 30)
        Me.T_Barcode_Scan.TabIndex = 2
        Me.T_Barcode_Scan.UseSystemPasswordChar = True
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(741, 766)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(51, 30)
        Me.DG_TEMP.TabIndex = 1934
        Me.DG_TEMP.Visible = False
        '
        'DG_Order_Item_Details
        '
        Me.DG_Order_Item_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Order_Item_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Order_Item_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Order_Item_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Order_Item_Details.DefaultCellStyle = DataGridViewCellStyle7
        Me.DG_Order_Item_Details.Location = New System.Drawing.Point(848, 297)
        Me.DG_Order_Item_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Order_Item_Details.Name = "DG_Order_Item_Details"
        Me.DG_Order_Item_Details.RowHeadersVisible = False
        Me.DG_Order_Item_Details.RowHeadersWidth = 51
        Me.DG_Order_Item_Details.RowTemplate.Height = 45
        Me.DG_Order_Item_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Order_Item_Details.Size = New System.Drawing.Size(672, 231)
        Me.DG_Order_Item_Details.TabIndex = 1933
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Delete Item"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Delete Item"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 85
        '
        'DG_Order_Items
        '
        Me.DG_Order_Items.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Order_Items.BackgroundColor = System.Drawing.Color.White
        Me.DG_Order_Items.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Order_Items.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn3})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Order_Items.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Order_Items.Location = New System.Drawing.Point(848, 85)
        Me.DG_Order_Items.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Order_Items.Name = "DG_Order_Items"
        Me.DG_Order_Items.RowHeadersVisible = False
        Me.DG_Order_Items.RowHeadersWidth = 51
        Me.DG_Order_Items.RowTemplate.Height = 45
        Me.DG_Order_Items.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Order_Items.Size = New System.Drawing.Size(672, 204)
        Me.DG_Order_Items.TabIndex = 1932
        '
        'DataGridViewButtonColumn3
        '
        Me.DataGridViewButtonColumn3.HeaderText = "Select Item"
        Me.DataGridViewButtonColumn3.MinimumWidth = 6
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.Text = "Select Item"
        Me.DataGridViewButtonColumn3.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn3.Width = 83
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(799, 766)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(51, 30)
        Me.DG_DROP.TabIndex = 1931
        Me.DG_DROP.Visible = False
        '
        'P_Item
        '
        Me.P_Item.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Item.Controls.Add(Me.B_Add_Item_Details)
        Me.P_Item.Controls.Add(Me.T_Supplier_Name)
        Me.P_Item.Controls.Add(Me.B_Load_Client)
        Me.P_Item.Controls.Add(Me.T_Stones_Price)
        Me.P_Item.Controls.Add(Me.Label25)
        Me.P_Item.Controls.Add(Me.CB_Return)
        Me.P_Item.Controls.Add(Me.CB_Broken)
        Me.P_Item.Controls.Add(Me.B_Refresh_Item_Details)
        Me.P_Item.Controls.Add(Me.Label18)
        Me.P_Item.Controls.Add(Me.T_D_Item_Number)
        Me.P_Item.Controls.Add(Me.T_D_Qty)
        Me.P_Item.Controls.Add(Me.Label6)
        Me.P_Item.Controls.Add(Me.T_D_Weight_Stone)
        Me.P_Item.Controls.Add(Me.Label10)
        Me.P_Item.Controls.Add(Me.CB_D_Shape)
        Me.P_Item.Controls.Add(Me.Label3)
        Me.P_Item.Controls.Add(Me.Label4)
        Me.P_Item.Controls.Add(Me.CB_D_Size)
        Me.P_Item.Location = New System.Drawing.Point(19, 297)
        Me.P_Item.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Item.Name = "P_Item"
        Me.P_Item.Size = New System.Drawing.Size(812, 218)
        Me.P_Item.TabIndex = 1929
        '
        'B_Add_Item_Details
        '
        Me.B_Add_Item_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_Item_Details.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add_Item_Details.FlatAppearance.BorderSize = 0
        Me.B_Add_Item_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_Item_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add_Item_Details.ForeColor = System.Drawing.Color.White
        Me.B_Add_Item_Details.Location = New System.Drawing.Point(643, 142)
        Me.B_Add_Item_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Add_Item_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add_Item_Details.Name = "B_Add_Item_Details"
        Me.B_Add_Item_Details.Size = New System.Drawing.Size(136, 49)
        Me.B_Add_Item_Details.TabIndex = 18652
        Me.B_Add_Item_Details.Text = "Add"
        Me.B_Add_Item_Details.UseVisualStyleBackColor = True
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.White
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(146, 164)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(317, 26)
        Me.T_Supplier_Name.TabIndex = 18632
        Me.T_Supplier_Name.Text = "Select Supplier"
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Load_Client
        '
        Me.B_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Load_Client.FlatAppearance.BorderSize = 0
        Me.B_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client.ForeColor = System.Drawing.Color.White
        Me.B_Load_Client.Location = New System.Drawing.Point(494, 154)
        Me.B_Load_Client.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_Client.Name = "B_Load_Client"
        Me.B_Load_Client.Size = New System.Drawing.Size(48, 37)
        Me.B_Load_Client.TabIndex = 18633
        Me.B_Load_Client.UseVisualStyleBackColor = True
        '
        'T_Stones_Price
        '
        Me.T_Stones_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Price.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Stones_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Price.Location = New System.Drawing.Point(16, 162)
        Me.T_Stones_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stones_Price.Name = "T_Stones_Price"
        Me.T_Stones_Price.Size = New System.Drawing.Size(106, 27)
        Me.T_Stones_Price.TabIndex = 1941
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(8, 139)
        Me.Label25.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(101, 21)
        Me.Label25.TabIndex = 1942
        Me.Label25.Text = "Stones Price"
        '
        'CB_Return
        '
        Me.CB_Return.AutoSize = True
        Me.CB_Return.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Return.ForeColor = System.Drawing.Color.White
        Me.CB_Return.Location = New System.Drawing.Point(384, 7)
        Me.CB_Return.BackColor = System.Drawing.Color.Gray
        Me.CB_Return.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Return.Name = "CB_Return"
        Me.CB_Return.Size = New System.Drawing.Size(87, 24)
        Me.CB_Return.TabIndex = 1940
        Me.CB_Return.Text = "Return"
        Me.CB_Return.UseVisualStyleBackColor = True
        '
        'CB_Broken
        '
        Me.CB_Broken.AutoSize = True
        Me.CB_Broken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Broken.ForeColor = System.Drawing.Color.White
        Me.CB_Broken.Location = New System.Drawing.Point(256, 7)
        Me.CB_Broken.BackColor = System.Drawing.Color.Gray
        Me.CB_Broken.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Broken.Name = "CB_Broken"
        Me.CB_Broken.Size = New System.Drawing.Size(90, 24)
        Me.CB_Broken.TabIndex = 1939
        Me.CB_Broken.Text = "Broken"
        Me.CB_Broken.UseVisualStyleBackColor = True
        '
        'B_Refresh_Item_Details
        '
        Me.B_Refresh_Item_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Refresh_Item_Details.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_Refresh_Item_Details.FlatAppearance.BorderSize = 0
        Me.B_Refresh_Item_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Refresh_Item_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Refresh_Item_Details.ForeColor = System.Drawing.Color.White
        Me.B_Refresh_Item_Details.Location = New System.Drawing.Point(735, 7)
        Me.B_Refresh_Item_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Refresh_Item_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Refresh_Item_Details.Name = "B_Refresh_Item_Details"
        Me.B_Refresh_Item_Details.Size = New System.Drawing.Size(63, 47)
        Me.B_Refresh_Item_Details.TabIndex = 1929
        Me.B_Refresh_Item_Details.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(8, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 20)
        Me.Label18.TabIndex = 1932
        Me.Label18.Text = "Item#"
        '
        'T_D_Item_Number
        '
        Me.T_D_Item_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Item_Number.Enabled = False
        Me.T_D_Item_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Item_Number.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_D_Item_Number.Location = New System.Drawing.Point(75, 4)
        Me.T_D_Item_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Item_Number.Name = "T_D_Item_Number"
        Me.T_D_Item_Number.Size = New System.Drawing.Size(119, 26)
        Me.T_D_Item_Number.TabIndex = 1931
        '
        'T_D_Qty
        '
        Me.T_D_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Qty.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_D_Qty.Location = New System.Drawing.Point(390, 95)
        Me.T_D_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Qty.Name = "T_D_Qty"
        Me.T_D_Qty.Size = New System.Drawing.Size(76, 27)
        Me.T_D_Qty.TabIndex = 1905
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(400, 71)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 21)
        Me.Label6.TabIndex = 1906
        Me.Label6.Text = "QTY"
        '
        'T_D_Weight_Stone
        '
        Me.T_D_Weight_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Weight_Stone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Weight_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_D_Weight_Stone.Location = New System.Drawing.Point(520, 95)
        Me.T_D_Weight_Stone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Weight_Stone.Name = "T_D_Weight_Stone"
        Me.T_D_Weight_Stone.Size = New System.Drawing.Size(124, 27)
        Me.T_D_Weight_Stone.TabIndex = 1912
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(496, 71)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(164, 21)
        Me.Label10.TabIndex = 1913
        Me.Label10.Text = "Weight Of Stone (ct)"
        '
        'CB_D_Shape
        '
        Me.CB_D_Shape.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_D_Shape.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Shape.FormattingEnabled = True
        Me.CB_D_Shape.Location = New System.Drawing.Point(16, 95)
        Me.CB_D_Shape.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_D_Shape.Name = "CB_D_Shape"
        Me.CB_D_Shape.Size = New System.Drawing.Size(199, 27)
        Me.CB_D_Shape.TabIndex = 1901
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 70)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 21)
        Me.Label3.TabIndex = 1902
        Me.Label3.Text = "Shape"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(246, 69)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 21)
        Me.Label4.TabIndex = 1904
        Me.Label4.Text = "Size"
        '
        'CB_D_Size
        '
        Me.CB_D_Size.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_D_Size.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Size.FormattingEnabled = True
        Me.CB_D_Size.Location = New System.Drawing.Point(249, 94)
        Me.CB_D_Size.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_D_Size.Name = "CB_D_Size"
        Me.CB_D_Size.Size = New System.Drawing.Size(106, 27)
        Me.CB_D_Size.TabIndex = 1903
        '
        'CB_Status
        '
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Open", "Closed"})
        Me.CB_Status.Location = New System.Drawing.Point(1375, 23)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(159, 33)
        Me.CB_Status.TabIndex = 1926
        Me.CB_Status.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(1281, 31)
        Me.Label17.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 25)
        Me.Label17.TabIndex = 1927
        Me.Label17.Text = "Status"
        Me.Label17.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.B_Push_Status)
        Me.Panel2.Controls.Add(Me.B_Delete)
        Me.Panel2.Controls.Add(Me.B_Generate_Invoice)
        Me.Panel2.Controls.Add(Me.T_Total)
        Me.Panel2.Controls.Add(Me.B_Discount)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.T_Discount)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.CB_Invoice_Settlement)
        Me.Panel2.Controls.Add(Me.CB_Send_SMS)
        Me.Panel2.Controls.Add(Me.DG_Invoice)
        Me.Panel2.Controls.Add(Me.T_Subtotal)
        Me.Panel2.Location = New System.Drawing.Point(19, 535)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1500, 216)
        Me.Panel2.TabIndex = 1928
        '
        'B_Push_Status
        '
        Me.B_Push_Status.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Push_Status.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Push_Status.FlatAppearance.BorderSize = 0
        Me.B_Push_Status.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Push_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Push_Status.ForeColor = System.Drawing.Color.White
        Me.B_Push_Status.Location = New System.Drawing.Point(786, 108)
        Me.B_Push_Status.BackColor = System.Drawing.Color.Gray
        Me.B_Push_Status.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Push_Status.Name = "B_Push_Status"
        Me.B_Push_Status.Size = New System.Drawing.Size(131, 80)
        Me.B_Push_Status.TabIndex = 18653
        Me.B_Push_Status.Text = "Push Status Online"
        Me.B_Push_Status.UseVisualStyleBackColor = True
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(786, 18)
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(131, 70)
        Me.B_Delete.TabIndex = 18652
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        '
        'B_Generate_Invoice
        '
        Me.B_Generate_Invoice.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Generate_Invoice.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Generate_Invoice.FlatAppearance.BorderSize = 0
        Me.B_Generate_Invoice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Generate_Invoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Generate_Invoice.ForeColor = System.Drawing.Color.White
        Me.B_Generate_Invoice.Location = New System.Drawing.Point(1294, 151)
        Me.B_Generate_Invoice.BackColor = System.Drawing.Color.Gray
        Me.B_Generate_Invoice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Generate_Invoice.Name = "B_Generate_Invoice"
        Me.B_Generate_Invoice.Size = New System.Drawing.Size(187, 49)
        Me.B_Generate_Invoice.TabIndex = 18651
        Me.B_Generate_Invoice.Text = "Generate Invoice"
        Me.B_Generate_Invoice.UseVisualStyleBackColor = True
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(1183, 94)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(193, 26)
        Me.T_Total.TabIndex = 1936
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Discount
        '
        Me.B_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Discount.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Discount.FlatAppearance.BorderSize = 0
        Me.B_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Discount.Location = New System.Drawing.Point(1294, 39)
        Me.B_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Discount.Name = "B_Discount"
        Me.B_Discount.Size = New System.Drawing.Size(187, 49)
        Me.B_Discount.TabIndex = 18650
        Me.B_Discount.Text = "Calculate Discount"
        Me.B_Discount.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(1048, 94)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 20)
        Me.Label16.TabIndex = 1935
        Me.Label16.Text = "TOTAL    "
        '
        'T_Discount
        '
        Me.T_Discount.BackColor = System.Drawing.Color.White
        Me.T_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Discount.Location = New System.Drawing.Point(1183, 47)
        Me.T_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Discount.Name = "T_Discount"
        Me.T_Discount.Size = New System.Drawing.Size(76, 26)
        Me.T_Discount.TabIndex = 1934
        Me.T_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(1041, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 20)
        Me.Label19.TabIndex = 1933
        Me.Label19.Text = "DISCOUNT"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(1041, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(124, 20)
        Me.Label20.TabIndex = 1932
        Me.Label20.Text = "SUBTOTAL   "
        '
        'CB_Invoice_Settlement
        '
        Me.CB_Invoice_Settlement.AutoSize = True
        Me.CB_Invoice_Settlement.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Invoice_Settlement.ForeColor = System.Drawing.Color.White
        Me.CB_Invoice_Settlement.Location = New System.Drawing.Point(1046, 133)
        Me.CB_Invoice_Settlement.BackColor = System.Drawing.Color.Gray
        Me.CB_Invoice_Settlement.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Invoice_Settlement.Name = "CB_Invoice_Settlement"
        Me.CB_Invoice_Settlement.Size = New System.Drawing.Size(212, 29)
        Me.CB_Invoice_Settlement.TabIndex = 1931
        Me.CB_Invoice_Settlement.Text = "Invoice Settlement"
        Me.CB_Invoice_Settlement.UseVisualStyleBackColor = True
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.AutoSize = True
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(1041, 170)
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(139, 29)
        Me.CB_Send_SMS.TabIndex = 1930
        Me.CB_Send_SMS.Text = "Send SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        '
        'DG_Invoice
        '
        Me.DG_Invoice.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Invoice.BackgroundColor = System.Drawing.Color.White
        Me.DG_Invoice.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Invoice.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Invoice.DefaultCellStyle = DataGridViewCellStyle29
        Me.DG_Invoice.Location = New System.Drawing.Point(8, 4)
        Me.DG_Invoice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Invoice.Name = "DG_Invoice"
        Me.DG_Invoice.RowHeadersVisible = False
        Me.DG_Invoice.RowHeadersWidth = 51
        Me.DG_Invoice.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Invoice.Size = New System.Drawing.Size(771, 203)
        Me.DG_Invoice.TabIndex = 1929
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete Item"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "Delete Item"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 85
        '
        'T_Subtotal
        '
        Me.T_Subtotal.Enabled = False
        Me.T_Subtotal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Subtotal.ForeColor = System.Drawing.Color.Black
        Me.T_Subtotal.Location = New System.Drawing.Point(1183, 4)
        Me.T_Subtotal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Subtotal.Name = "T_Subtotal"
        Me.T_Subtotal.Size = New System.Drawing.Size(191, 27)
        Me.T_Subtotal.TabIndex = 1926
        '
        'P_Order_Item
        '
        Me.P_Order_Item.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Order_Item.Controls.Add(Me.B_Delete_Item)
        Me.P_Order_Item.Controls.Add(Me.B_Update_Item)
        Me.P_Order_Item.Controls.Add(Me.B_Add_Item)
        Me.P_Order_Item.Controls.Add(Me.B_Print_Order_Item)
        Me.P_Order_Item.Controls.Add(Me.T_Qty_Used)
        Me.P_Order_Item.Controls.Add(Me.Label21)
        Me.P_Order_Item.Controls.Add(Me.B_Refresh_Items)
        Me.P_Order_Item.Controls.Add(Me.T_D_Weight_CT)
        Me.P_Order_Item.Controls.Add(Me.Label22)
        Me.P_Order_Item.Controls.Add(Me.CB_D_Status)
        Me.P_Order_Item.Controls.Add(Me.Label15)
        Me.P_Order_Item.Controls.Add(Me.Label13)
        Me.P_Order_Item.Controls.Add(Me.T_D_Charge)
        Me.P_Order_Item.Controls.Add(Me.Label9)
        Me.P_Order_Item.Controls.Add(Me.T_D_Weight_Before)
        Me.P_Order_Item.Controls.Add(Me.CB_D_Employee)
        Me.P_Order_Item.Controls.Add(Me.Label12)
        Me.P_Order_Item.Controls.Add(Me.Label8)
        Me.P_Order_Item.Controls.Add(Me.T_D_Weight_After)
        Me.P_Order_Item.Controls.Add(Me.T_D_Weight_Loss)
        Me.P_Order_Item.Controls.Add(Me.Label11)
        Me.P_Order_Item.Controls.Add(Me.CB_D_Item_Description)
        Me.P_Order_Item.Controls.Add(Me.Label5)
        Me.P_Order_Item.Location = New System.Drawing.Point(19, 85)
        Me.P_Order_Item.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Order_Item.Name = "P_Order_Item"
        Me.P_Order_Item.Size = New System.Drawing.Size(819, 203)
        Me.P_Order_Item.TabIndex = 1905
        '
        'B_Delete_Item
        '
        Me.B_Delete_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Item.FlatAppearance.BorderSize = 0
        Me.B_Delete_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Item.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Item.Location = New System.Drawing.Point(691, 146)
        Me.B_Delete_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Item.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete_Item.Name = "B_Delete_Item"
        Me.B_Delete_Item.Size = New System.Drawing.Size(114, 49)
        Me.B_Delete_Item.TabIndex = 18655
        Me.B_Delete_Item.Text = "Delete"
        Me.B_Delete_Item.UseVisualStyleBackColor = True
        '
        'B_Update_Item
        '
        Me.B_Update_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Item.FlatAppearance.BorderSize = 0
        Me.B_Update_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Item.ForeColor = System.Drawing.Color.White
        Me.B_Update_Item.Location = New System.Drawing.Point(555, 148)
        Me.B_Update_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Item.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update_Item.Name = "B_Update_Item"
        Me.B_Update_Item.Size = New System.Drawing.Size(114, 49)
        Me.B_Update_Item.TabIndex = 18654
        Me.B_Update_Item.Text = "Update"
        Me.B_Update_Item.UseVisualStyleBackColor = True
        '
        'B_Add_Item
        '
        Me.B_Add_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add_Item.FlatAppearance.BorderSize = 0
        Me.B_Add_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add_Item.ForeColor = System.Drawing.Color.White
        Me.B_Add_Item.Location = New System.Drawing.Point(416, 146)
        Me.B_Add_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Add_Item.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add_Item.Name = "B_Add_Item"
        Me.B_Add_Item.Size = New System.Drawing.Size(114, 49)
        Me.B_Add_Item.TabIndex = 18653
        Me.B_Add_Item.Text = "Add"
        Me.B_Add_Item.UseVisualStyleBackColor = True
        '
        'B_Print_Order_Item
        '
        Me.B_Print_Order_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Order_Item.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_Print_Order_Item.FlatAppearance.BorderSize = 0
        Me.B_Print_Order_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Order_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Order_Item.ForeColor = System.Drawing.Color.White
        Me.B_Print_Order_Item.Location = New System.Drawing.Point(312, 142)
        Me.B_Print_Order_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Order_Item.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print_Order_Item.Name = "B_Print_Order_Item"
        Me.B_Print_Order_Item.Size = New System.Drawing.Size(73, 59)
        Me.B_Print_Order_Item.TabIndex = 1943
        Me.B_Print_Order_Item.UseVisualStyleBackColor = True
        Me.B_Print_Order_Item.Visible = False
        '
        'T_Qty_Used
        '
        Me.T_Qty_Used.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Used.Enabled = False
        Me.T_Qty_Used.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty_Used.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Used.Location = New System.Drawing.Point(442, 33)
        Me.T_Qty_Used.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Qty_Used.Name = "T_Qty_Used"
        Me.T_Qty_Used.Size = New System.Drawing.Size(76, 27)
        Me.T_Qty_Used.TabIndex = 1941
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(434, 10)
        Me.Label21.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 21)
        Me.Label21.TabIndex = 1942
        Me.Label21.Text = "QTY Used"
        '
        'B_Refresh_Items
        '
        Me.B_Refresh_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Refresh_Items.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_Refresh_Items.FlatAppearance.BorderSize = 0
        Me.B_Refresh_Items.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Refresh_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Refresh_Items.ForeColor = System.Drawing.Color.White
        Me.B_Refresh_Items.Location = New System.Drawing.Point(722, 11)
        Me.B_Refresh_Items.BackColor = System.Drawing.Color.Gray
        Me.B_Refresh_Items.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Refresh_Items.Name = "B_Refresh_Items"
        Me.B_Refresh_Items.Size = New System.Drawing.Size(57, 46)
        Me.B_Refresh_Items.TabIndex = 1928
        Me.B_Refresh_Items.UseVisualStyleBackColor = True
        '
        'T_D_Weight_CT
        '
        Me.T_D_Weight_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Weight_CT.Enabled = False
        Me.T_D_Weight_CT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Weight_CT.ForeColor = System.Drawing.Color.Black
        Me.T_D_Weight_CT.Location = New System.Drawing.Point(280, 94)
        Me.T_D_Weight_CT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Weight_CT.Name = "T_D_Weight_CT"
        Me.T_D_Weight_CT.Size = New System.Drawing.Size(124, 27)
        Me.T_D_Weight_CT.TabIndex = 1926
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(275, 70)
        Me.Label22.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(119, 21)
        Me.Label22.TabIndex = 1927
        Me.Label22.Text = "Wt Stones (ct)"
        '
        'CB_D_Status
        '
        Me.CB_D_Status.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_D_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Status.FormattingEnabled = True
        Me.CB_D_Status.Items.AddRange(New Object() {"Pending", "Completed"})
        Me.CB_D_Status.Location = New System.Drawing.Point(546, 32)
        Me.CB_D_Status.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_D_Status.Name = "CB_D_Status"
        Me.CB_D_Status.Size = New System.Drawing.Size(125, 27)
        Me.CB_D_Status.TabIndex = 1922
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(546, 7)
        Me.Label15.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 21)
        Me.Label15.TabIndex = 1923
        Me.Label15.Text = "Status"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(546, 70)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 21)
        Me.Label13.TabIndex = 1919
        Me.Label13.Text = "Charge"
        '
        'T_D_Charge
        '
        Me.T_D_Charge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Charge.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Charge.ForeColor = System.Drawing.Color.Black
        Me.T_D_Charge.Location = New System.Drawing.Point(551, 94)
        Me.T_D_Charge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Charge.Name = "T_D_Charge"
        Me.T_D_Charge.Size = New System.Drawing.Size(124, 27)
        Me.T_D_Charge.TabIndex = 1918
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(9, 70)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 21)
        Me.Label9.TabIndex = 1911
        Me.Label9.Text = "Wt Before"
        '
        'T_D_Weight_Before
        '
        Me.T_D_Weight_Before.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Weight_Before.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Weight_Before.ForeColor = System.Drawing.Color.Black
        Me.T_D_Weight_Before.Location = New System.Drawing.Point(14, 94)
        Me.T_D_Weight_Before.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Weight_Before.Name = "T_D_Weight_Before"
        Me.T_D_Weight_Before.Size = New System.Drawing.Size(124, 27)
        Me.T_D_Weight_Before.TabIndex = 1910
        '
        'CB_D_Employee
        '
        Me.CB_D_Employee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_D_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Employee.FormattingEnabled = True
        Me.CB_D_Employee.Location = New System.Drawing.Point(259, 33)
        Me.CB_D_Employee.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_D_Employee.Name = "CB_D_Employee"
        Me.CB_D_Employee.Size = New System.Drawing.Size(159, 27)
        Me.CB_D_Employee.TabIndex = 1908
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(414, 70)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 21)
        Me.Label12.TabIndex = 1921
        Me.Label12.Text = "Weight Loss"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(256, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 21)
        Me.Label8.TabIndex = 1909
        Me.Label8.Text = "Employee"
        '
        'T_D_Weight_After
        '
        Me.T_D_Weight_After.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Weight_After.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Weight_After.ForeColor = System.Drawing.Color.Black
        Me.T_D_Weight_After.Location = New System.Drawing.Point(146, 94)
        Me.T_D_Weight_After.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Weight_After.Name = "T_D_Weight_After"
        Me.T_D_Weight_After.Size = New System.Drawing.Size(124, 27)
        Me.T_D_Weight_After.TabIndex = 1914
        '
        'T_D_Weight_Loss
        '
        Me.T_D_Weight_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_D_Weight_Loss.Enabled = False
        Me.T_D_Weight_Loss.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Weight_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_D_Weight_Loss.Location = New System.Drawing.Point(417, 94)
        Me.T_D_Weight_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_D_Weight_Loss.Name = "T_D_Weight_Loss"
        Me.T_D_Weight_Loss.Size = New System.Drawing.Size(124, 27)
        Me.T_D_Weight_Loss.TabIndex = 1920
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(143, 70)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 21)
        Me.Label11.TabIndex = 1915
        Me.Label11.Text = "Wt After"
        '
        'CB_D_Item_Description
        '
        Me.CB_D_Item_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_D_Item_Description.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Item_Description.FormattingEnabled = True
        Me.CB_D_Item_Description.Location = New System.Drawing.Point(8, 33)
        Me.CB_D_Item_Description.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_D_Item_Description.Name = "CB_D_Item_Description"
        Me.CB_D_Item_Description.Size = New System.Drawing.Size(239, 27)
        Me.CB_D_Item_Description.TabIndex = 1899
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 21)
        Me.Label5.TabIndex = 1900
        Me.Label5.Text = "Item Description"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(147, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 25)
        Me.Label2.TabIndex = 1904
        Me.Label2.Text = "Client"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Enabled = False
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Client_Name.Location = New System.Drawing.Point(153, 46)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.Size = New System.Drawing.Size(290, 30)
        Me.T_Client_Name.TabIndex = 1903
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(25, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 25)
        Me.Label1.TabIndex = 1902
        Me.Label1.Text = "Order#"
        '
        'T_O_ID
        '
        Me.T_O_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_ID.Enabled = False
        Me.T_O_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_O_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_O_ID.Location = New System.Drawing.Point(19, 46)
        Me.T_O_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_O_ID.Name = "T_O_ID"
        Me.T_O_ID.Size = New System.Drawing.Size(90, 30)
        Me.T_O_ID.TabIndex = 1901
        '
        'B_Back
        '
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(935, 766)
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(131, 71)
        Me.B_Back.TabIndex = 1898
        Me.B_Back.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Back.UseCompatibleTextRendering = True
        Me.B_Back.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Setting_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 999)
        Me.Controls.Add(Me.TC_Setting)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Operations_Setting_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TC_Setting.ResumeLayout(False)
        Me.TP_Main.ResumeLayout(False)
        Me.TP_Main.PerformLayout()
        CType(Me.DG_Orders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Details.ResumeLayout(False)
        Me.TP_Details.PerformLayout()
        Me.P_Online_Status.ResumeLayout(False)
        Me.P_Online_Status.PerformLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Order_Item_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Order_Items, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Item.ResumeLayout(False)
        Me.P_Item.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DG_Invoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Order_Item.ResumeLayout(False)
        Me.P_Order_Item.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
