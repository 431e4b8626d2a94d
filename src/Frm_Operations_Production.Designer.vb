Partial Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TC_Production = New System.Windows.Forms.TabControl()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Description_Filter = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_PRINT = New System.Windows.Forms.Button()
        Me.CB_Supplier_Filter = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Gold_Weight_Filter = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_Total_CT = New System.Windows.Forms.TextBox()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Total_Gold_Used = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Total_Weight = New System.Windows.Forms.TextBox()
        Me.B_Duplicate = New System.Windows.Forms.Button()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.T_Inv_Reference = New System.Windows.Forms.TextBox()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_SO_Reference = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.B_New = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.CB_Product_Status = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.TC_Details = New System.Windows.Forms.TabControl()
        Me.TP_Gold = New System.Windows.Forms.TabPage()
        Me.T_G_Equivalent_Platinum = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.T_G_Equivalent_Silver_952 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.T_G_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_G_Total_After_Loss = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_G_Average_Loss = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_G_Equivalent_Gold_18K = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.T_G_Total_Weight = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DG_Gold = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.L_WEIGHT_BEFORE_LOSS = New System.Windows.Forms.Label()
        Me.T_WEIGHT_BEFORE_LOSS = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Notes_Gold = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Labor_FIXED = New System.Windows.Forms.TextBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Labor_Gram = New System.Windows.Forms.TextBox()
        Me.BP_Import_Gold = New System.Windows.Forms.Button()
        Me.B_ADD_GOLD = New System.Windows.Forms.Button()
        Me.CB_G_Add_Cost = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BP_loup = New System.Windows.Forms.Button()
        Me.T_Supplier_Name_Gold = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.T_EQUIV_WEIGHT_GRAMS = New System.Windows.Forms.TextBox()
        Me.T_Total_Stones = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_CARATS = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_STONES_SELLING = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_STONES_COST = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.DG_Stones = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CB_S_Add_Cost = New System.Windows.Forms.CheckBox()
        Me.BP_Search1 = New System.Windows.Forms.Button()
        Me.T_Dimensions = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_Stone_Name = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.CB_Approximate_Weight = New System.Windows.Forms.CheckBox()
        Me.T_Supplier_Name_Stone_Details = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_Total_Selling = New System.Windows.Forms.TextBox()
        Me.T_Stones_Count = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_Purchase_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_Cut = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Carat = New System.Windows.Forms.TextBox()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BP_Import = New System.Windows.Forms.Button()
        Me.B_Delete_Row = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.B_UPDATE_ROW = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.T_Total_Service_Selling = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.T_Total_Service_Cost = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.BP_Search2 = New System.Windows.Forms.Button()
        Me.T_Service_Selling = New System.Windows.Forms.TextBox()
        Me.DG_Services = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CB_O_Add_Cost = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_SERVICE_NOTES = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.T_Service_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.L_Setting_Price_Per_Stone = New System.Windows.Forms.Label()
        Me.T_Setting_Price_Per_Stone = New System.Windows.Forms.TextBox()
        Me.CB_SERVICE_TYPE = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.T_Service_Cost = New System.Windows.Forms.TextBox()
        Me.T_Settings_Stones_Count = New System.Windows.Forms.TextBox()
        Me.L_Settings_Stones_Count = New System.Windows.Forms.Label()
        Me.B_Add_Service = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Create_Order = New System.Windows.Forms.Button()
        Me.T_PO_Number = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.DTP_Expected_Delivery_Date = New System.Windows.Forms.DateTimePicker()
        Me.L_Category = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.L_Ref_Number = New System.Windows.Forms.Label()
        Me.BP_Capture_Tec_Image = New System.Windows.Forms.Button()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.BP_Upload_Tec_Image = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.PB_Gallery2 = New System.Windows.Forms.PictureBox()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TC_Production.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Details.SuspendLayout()
        Me.P_Product.SuspendLayout()
        Me.TC_Details.SuspendLayout()
        Me.TP_Gold.SuspendLayout()
        CType(Me.DG_Gold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DG_Stones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.DG_Services, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_Production
        '
        Me.TC_Production.Controls.Add(Me.TP_Summary)
        Me.TC_Production.Controls.Add(Me.TP_Details)
        Me.TC_Production.Location = New System.Drawing.Point(16, 50)
        Me.TC_Production.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TC_Production.Name = "TC_Production"
        Me.TC_Production.SelectedIndex = 0
        Me.TC_Production.Size = New System.Drawing.Size(2019, 1136)
        Me.TC_Production.TabIndex = 0
        '
        'TP_Summary
        '
        Me.TP_Summary.Controls.Add(Me.Label38)
        Me.TP_Summary.Controls.Add(Me.T_Description_Filter)
        Me.TP_Summary.Controls.Add(Me.Button3)
        Me.TP_Summary.Controls.Add(Me.Button4)
        Me.TP_Summary.Controls.Add(Me.B_PRINT)
        Me.TP_Summary.Controls.Add(Me.CB_Supplier_Filter)
        Me.TP_Summary.Controls.Add(Me.Label32)
        Me.TP_Summary.Controls.Add(Me.Label31)
        Me.TP_Summary.Controls.Add(Me.T_Gold_Weight_Filter)
        Me.TP_Summary.Controls.Add(Me.Label29)
        Me.TP_Summary.Controls.Add(Me.T_Total_CT)
        Me.TP_Summary.Controls.Add(Me.CB_Employee)
        Me.TP_Summary.Controls.Add(Me.Label27)
        Me.TP_Summary.Controls.Add(Me.Button2)
        Me.TP_Summary.Controls.Add(Me.Label25)
        Me.TP_Summary.Controls.Add(Me.T_Total_Gold_Used)
        Me.TP_Summary.Controls.Add(Me.Label24)
        Me.TP_Summary.Controls.Add(Me.T_Total_Weight)
        Me.TP_Summary.Controls.Add(Me.B_Duplicate)
        Me.TP_Summary.Controls.Add(Me.Label103)
        Me.TP_Summary.Controls.Add(Me.T_Inv_Reference)
        Me.TP_Summary.Controls.Add(Me.B_Close1)
        Me.TP_Summary.Controls.Add(Me.B_Search)
        Me.TP_Summary.Controls.Add(Me.Label22)
        Me.TP_Summary.Controls.Add(Me.T_SO_Reference)
        Me.TP_Summary.Controls.Add(Me.Label28)
        Me.TP_Summary.Controls.Add(Me.T_Name_Mobile)
        Me.TP_Summary.Controls.Add(Me.B_New)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Location = New System.Drawing.Point(4, 25)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TP_Summary.Size = New System.Drawing.Size(2011, 1107)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Main"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(861, 59)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(211, 20)
        Me.Label38.TabIndex = 18779
        Me.Label38.Text = "FILTER BY DESCRIPTION"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Description_Filter
        '
        Me.T_Description_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Description_Filter.Location = New System.Drawing.Point(867, 86)
        Me.T_Description_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description_Filter.Name = "T_Description_Filter"
        Me.T_Description_Filter.Size = New System.Drawing.Size(263, 26)
        Me.T_Description_Filter.TabIndex = 18778
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1731, 231)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(159, 73)
        Me.Button3.TabIndex = 18777
        Me.Button3.Text = "My Report2"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1731, 138)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(159, 73)
        Me.Button4.TabIndex = 18776
        Me.Button4.Text = "My Report"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'B_PRINT
        '
        Me.B_PRINT.BackColor = System.Drawing.Color.Gray
        Me.B_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_PRINT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_PRINT.FlatAppearance.BorderSize = 0
        Me.B_PRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PRINT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.B_PRINT.ForeColor = System.Drawing.Color.White
        Me.B_PRINT.Location = New System.Drawing.Point(1504, 694)
        Me.B_PRINT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_PRINT.Name = "B_PRINT"
        Me.B_PRINT.Size = New System.Drawing.Size(159, 64)
        Me.B_PRINT.TabIndex = 18775
        Me.B_PRINT.Text = "PRINT"
        Me.B_PRINT.UseVisualStyleBackColor = False
        '
        'CB_Supplier_Filter
        '
        Me.CB_Supplier_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier_Filter.FormattingEnabled = True
        Me.CB_Supplier_Filter.Location = New System.Drawing.Point(579, 167)
        Me.CB_Supplier_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier_Filter.Name = "CB_Supplier_Filter"
        Me.CB_Supplier_Filter.Size = New System.Drawing.Size(264, 28)
        Me.CB_Supplier_Filter.TabIndex = 18774
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(579, 140)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(180, 20)
        Me.Label32.TabIndex = 18773
        Me.Label32.Text = "FILTER BY SUPPLIER"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(575, 59)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(251, 20)
        Me.Label31.TabIndex = 18772
        Me.Label31.Text = "FILTER BY INV GOLD WEIGHT"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Gold_Weight_Filter
        '
        Me.T_Gold_Weight_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Weight_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Weight_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Gold_Weight_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Weight_Filter.Location = New System.Drawing.Point(580, 86)
        Me.T_Gold_Weight_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Gold_Weight_Filter.Name = "T_Gold_Weight_Filter"
        Me.T_Gold_Weight_Filter.Size = New System.Drawing.Size(263, 26)
        Me.T_Gold_Weight_Filter.TabIndex = 18771
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(211, 703)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(117, 20)
        Me.Label29.TabIndex = 18770
        Me.Label29.Text = "Total CT Used"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Total_CT
        '
        Me.T_Total_CT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_CT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_CT.Location = New System.Drawing.Point(216, 735)
        Me.T_Total_CT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_CT.Name = "T_Total_CT"
        Me.T_Total_CT.Size = New System.Drawing.Size(165, 26)
        Me.T_Total_CT.TabIndex = 18769
        '
        'CB_Employee
        '
        Me.CB_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee.FormattingEnabled = True
        Me.CB_Employee.Location = New System.Drawing.Point(311, 165)
        Me.CB_Employee.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Employee.Name = "CB_Employee"
        Me.CB_Employee.Size = New System.Drawing.Size(231, 28)
        Me.CB_Employee.TabIndex = 18768
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(309, 138)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(189, 20)
        Me.Label27.TabIndex = 18767
        Me.Label27.Text = "FILTER BY EMPLOYEE"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1731, 59)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(159, 64)
        Me.Button2.TabIndex = 18763
        Me.Button2.Text = "DASHBOARD"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(15, 703)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 20)
        Me.Label25.TabIndex = 18766
        Me.Label25.Text = "Total Gold Used"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Total_Gold_Used
        '
        Me.T_Total_Gold_Used.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold_Used.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold_Used.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Gold_Used.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold_Used.Location = New System.Drawing.Point(19, 735)
        Me.T_Total_Gold_Used.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold_Used.Name = "T_Total_Gold_Used"
        Me.T_Total_Gold_Used.Size = New System.Drawing.Size(165, 26)
        Me.T_Total_Gold_Used.TabIndex = 18765
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(424, 703)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(103, 20)
        Me.Label24.TabIndex = 18764
        Me.Label24.Text = "Total Weight"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Total_Weight
        '
        Me.T_Total_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Weight.Location = New System.Drawing.Point(427, 735)
        Me.T_Total_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Weight.Name = "T_Total_Weight"
        Me.T_Total_Weight.Size = New System.Drawing.Size(143, 26)
        Me.T_Total_Weight.TabIndex = 18762
        '
        'B_Duplicate
        '
        Me.B_Duplicate.BackColor = System.Drawing.Color.Gray
        Me.B_Duplicate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Duplicate.Enabled = False
        Me.B_Duplicate.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Duplicate.FlatAppearance.BorderSize = 0
        Me.B_Duplicate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Duplicate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Duplicate.ForeColor = System.Drawing.Color.White
        Me.B_Duplicate.Location = New System.Drawing.Point(1560, 59)
        Me.B_Duplicate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Duplicate.Name = "B_Duplicate"
        Me.B_Duplicate.Size = New System.Drawing.Size(159, 64)
        Me.B_Duplicate.TabIndex = 18761
        Me.B_Duplicate.Text = "DUPLICATE ITEM"
        Me.B_Duplicate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Duplicate.UseCompatibleTextRendering = True
        Me.B_Duplicate.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(309, 59)
        Me.Label103.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(172, 20)
        Me.Label103.TabIndex = 18760
        Me.Label103.Text = "FILTER BY INV REF#"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Inv_Reference
        '
        Me.T_Inv_Reference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Inv_Reference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Inv_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Inv_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_Inv_Reference.Location = New System.Drawing.Point(315, 86)
        Me.T_Inv_Reference.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Inv_Reference.Name = "T_Inv_Reference"
        Me.T_Inv_Reference.Size = New System.Drawing.Size(231, 26)
        Me.T_Inv_Reference.TabIndex = 18759
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1731, 694)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(159, 64)
        Me.B_Close1.TabIndex = 18758
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1227, 59)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(159, 64)
        Me.B_Search.TabIndex = 18757
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(11, 59)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(169, 20)
        Me.Label22.TabIndex = 18756
        Me.Label22.Text = "FILTER BY PO REF#"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_SO_Reference
        '
        Me.T_SO_Reference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SO_Reference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SO_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SO_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_SO_Reference.Location = New System.Drawing.Point(11, 86)
        Me.T_SO_Reference.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SO_Reference.Name = "T_SO_Reference"
        Me.T_SO_Reference.Size = New System.Drawing.Size(254, 26)
        Me.T_SO_Reference.TabIndex = 18754
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(13, 138)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(215, 20)
        Me.Label28.TabIndex = 18755
        Me.Label28.Text = "FILTER BY NAME/MOBILE"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(11, 167)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(255, 26)
        Me.T_Name_Mobile.TabIndex = 18753
        '
        'B_New
        '
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(1395, 59)
        Me.B_New.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(159, 64)
        Me.B_New.TabIndex = 18752
        Me.B_New.Text = "NEW"
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(5, 4)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(340, 31)
        Me.Label7.TabIndex = 18751
        Me.Label7.Text = "Pending Production Orders"
        '
        'DG_Products
        '
        Me.DG_Products.BackgroundColor = System.Drawing.Color.White
        Me.DG_Products.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Products.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Products.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Products.Location = New System.Drawing.Point(8, 231)
        Me.DG_Products.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.RowHeadersVisible = False
        Me.DG_Products.RowHeadersWidth = 57
        Me.DG_Products.RowTemplate.Height = 80
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Products.Size = New System.Drawing.Size(1512, 414)
        Me.DG_Products.TabIndex = 18750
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
        'TP_Details
        '
        Me.TP_Details.Controls.Add(Me.B_Save)
        Me.TP_Details.Controls.Add(Me.CB_Product_Status)
        Me.TP_Details.Controls.Add(Me.Label56)
        Me.TP_Details.Controls.Add(Me.P_Product)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TP_Details.Size = New System.Drawing.Size(2011, 1107)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Production Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1511, 969)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(119, 60)
        Me.B_Save.TabIndex = 77838
        Me.B_Save.Text = "SAVE"
        Me.B_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Save.UseCompatibleTextRendering = True
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'CB_Product_Status
        '
        Me.CB_Product_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Product_Status.FormattingEnabled = True
        Me.CB_Product_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Product_Status.Location = New System.Drawing.Point(1219, 987)
        Me.CB_Product_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Product_Status.Name = "CB_Product_Status"
        Me.CB_Product_Status.Size = New System.Drawing.Size(263, 28)
        Me.CB_Product_Status.TabIndex = 77839
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(1222, 965)
        Me.Label56.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(74, 20)
        Me.Label56.TabIndex = 77840
        Me.Label56.Text = "STATUS"
        '
        'P_Product
        '
        Me.P_Product.Controls.Add(Me.TC_Details)
        Me.P_Product.Location = New System.Drawing.Point(9, 283)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1651, 629)
        Me.P_Product.TabIndex = 77837
        '
        'TC_Details
        '
        Me.TC_Details.Controls.Add(Me.TP_Gold)
        Me.TC_Details.Controls.Add(Me.TabPage2)
        Me.TC_Details.Controls.Add(Me.TabPage1)
        Me.TC_Details.Controls.Add(Me.TabPage3)
        Me.TC_Details.Controls.Add(Me.TabPage4)
        Me.TC_Details.Location = New System.Drawing.Point(9, 12)
        Me.TC_Details.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TC_Details.Name = "TC_Details"
        Me.TC_Details.SelectedIndex = 0
        Me.TC_Details.Size = New System.Drawing.Size(1627, 607)
        Me.TC_Details.TabIndex = 0
        '
        'TP_Gold
        '
        Me.TP_Gold.Controls.Add(Me.T_G_Equivalent_Platinum)
        Me.TP_Gold.Controls.Add(Me.Label44)
        Me.TP_Gold.Controls.Add(Me.T_G_Equivalent_Silver_952)
        Me.TP_Gold.Controls.Add(Me.Label69)
        Me.TP_Gold.Controls.Add(Me.T_G_Total_Labor)
        Me.TP_Gold.Controls.Add(Me.Label21)
        Me.TP_Gold.Controls.Add(Me.T_G_Total_After_Loss)
        Me.TP_Gold.Controls.Add(Me.Label19)
        Me.TP_Gold.Controls.Add(Me.T_G_Average_Loss)
        Me.TP_Gold.Controls.Add(Me.Label20)
        Me.TP_Gold.Controls.Add(Me.T_G_Equivalent_Gold_18K)
        Me.TP_Gold.Controls.Add(Me.Label68)
        Me.TP_Gold.Controls.Add(Me.T_G_Total_Weight)
        Me.TP_Gold.Controls.Add(Me.Label18)
        Me.TP_Gold.Controls.Add(Me.DG_Gold)
        Me.TP_Gold.Controls.Add(Me.L_WEIGHT_BEFORE_LOSS)
        Me.TP_Gold.Controls.Add(Me.T_WEIGHT_BEFORE_LOSS)
        Me.TP_Gold.Controls.Add(Me.Label4)
        Me.TP_Gold.Controls.Add(Me.T_Notes_Gold)
        Me.TP_Gold.Controls.Add(Me.Label5)
        Me.TP_Gold.Controls.Add(Me.T_Labor_FIXED)
        Me.TP_Gold.Controls.Add(Me.CB_Stock_Type)
        Me.TP_Gold.Controls.Add(Me.Label6)
        Me.TP_Gold.Controls.Add(Me.Label9)
        Me.TP_Gold.Controls.Add(Me.T_Weight_Gold)
        Me.TP_Gold.Controls.Add(Me.Label10)
        Me.TP_Gold.Controls.Add(Me.T_Loss_Percentage)
        Me.TP_Gold.Controls.Add(Me.Label16)
        Me.TP_Gold.Controls.Add(Me.T_Labor_Gram)
        Me.TP_Gold.Controls.Add(Me.BP_Import_Gold)
        Me.TP_Gold.Controls.Add(Me.B_ADD_GOLD)
        Me.TP_Gold.Controls.Add(Me.CB_G_Add_Cost)
        Me.TP_Gold.Controls.Add(Me.Label17)
        Me.TP_Gold.Controls.Add(Me.BP_loup)
        Me.TP_Gold.Controls.Add(Me.T_Supplier_Name_Gold)
        Me.TP_Gold.Location = New System.Drawing.Point(4, 25)
        Me.TP_Gold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP_Gold.Name = "TP_Gold"
        Me.TP_Gold.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP_Gold.Size = New System.Drawing.Size(1619, 578)
        Me.TP_Gold.TabIndex = 0
        Me.TP_Gold.Text = "Gold"
        Me.TP_Gold.UseVisualStyleBackColor = True
        '
        'T_G_Equivalent_Platinum
        '
        Me.T_G_Equivalent_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Equivalent_Platinum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Equivalent_Platinum.ForeColor = System.Drawing.Color.Black
        Me.T_G_Equivalent_Platinum.Location = New System.Drawing.Point(1200, 519)
        Me.T_G_Equivalent_Platinum.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Equivalent_Platinum.Name = "T_G_Equivalent_Platinum"
        Me.T_G_Equivalent_Platinum.ReadOnly = True
        Me.T_G_Equivalent_Platinum.Size = New System.Drawing.Size(175, 26)
        Me.T_G_Equivalent_Platinum.TabIndex = 18973
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(1200, 498)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(149, 20)
        Me.Label44.TabIndex = 18974
        Me.Label44.Text = "EQUIV PALTINUM"
        '
        'T_G_Equivalent_Silver_952
        '
        Me.T_G_Equivalent_Silver_952.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Equivalent_Silver_952.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Equivalent_Silver_952.ForeColor = System.Drawing.Color.Black
        Me.T_G_Equivalent_Silver_952.Location = New System.Drawing.Point(996, 519)
        Me.T_G_Equivalent_Silver_952.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Equivalent_Silver_952.Name = "T_G_Equivalent_Silver_952"
        Me.T_G_Equivalent_Silver_952.ReadOnly = True
        Me.T_G_Equivalent_Silver_952.Size = New System.Drawing.Size(175, 26)
        Me.T_G_Equivalent_Silver_952.TabIndex = 18971
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(996, 497)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(145, 20)
        Me.Label69.TabIndex = 18972
        Me.Label69.Text = "EQUI SILVER 925"
        '
        'T_G_Total_Labor
        '
        Me.T_G_Total_Labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Total_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Total_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Total_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_G_Total_Labor.Location = New System.Drawing.Point(807, 519)
        Me.T_G_Total_Labor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Total_Labor.Name = "T_G_Total_Labor"
        Me.T_G_Total_Labor.Size = New System.Drawing.Size(175, 26)
        Me.T_G_Total_Labor.TabIndex = 18967
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(799, 496)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(126, 20)
        Me.Label21.TabIndex = 18968
        Me.Label21.Text = "TOTAL LABOR"
        '
        'T_G_Total_After_Loss
        '
        Me.T_G_Total_After_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Total_After_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Total_After_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Total_After_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_G_Total_After_Loss.Location = New System.Drawing.Point(601, 519)
        Me.T_G_Total_After_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Total_After_Loss.Name = "T_G_Total_After_Loss"
        Me.T_G_Total_After_Loss.Size = New System.Drawing.Size(175, 26)
        Me.T_G_Total_After_Loss.TabIndex = 18965
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(597, 496)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(172, 20)
        Me.Label19.TabIndex = 18966
        Me.Label19.Text = "TOTAL AFTER LOSS"
        '
        'T_G_Average_Loss
        '
        Me.T_G_Average_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Average_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Average_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Average_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_G_Average_Loss.Location = New System.Drawing.Point(412, 519)
        Me.T_G_Average_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Average_Loss.Name = "T_G_Average_Loss"
        Me.T_G_Average_Loss.Size = New System.Drawing.Size(175, 26)
        Me.T_G_Average_Loss.TabIndex = 18964
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(413, 496)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(139, 20)
        Me.Label20.TabIndex = 18963
        Me.Label20.Text = "AVERAGE LOSS"
        '
        'T_G_Equivalent_Gold_18K
        '
        Me.T_G_Equivalent_Gold_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Equivalent_Gold_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Equivalent_Gold_18K.ForeColor = System.Drawing.Color.Black
        Me.T_G_Equivalent_Gold_18K.Location = New System.Drawing.Point(212, 519)
        Me.T_G_Equivalent_Gold_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Equivalent_Gold_18K.Name = "T_G_Equivalent_Gold_18K"
        Me.T_G_Equivalent_Gold_18K.ReadOnly = True
        Me.T_G_Equivalent_Gold_18K.Size = New System.Drawing.Size(175, 26)
        Me.T_G_Equivalent_Gold_18K.TabIndex = 18961
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(213, 495)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(148, 20)
        Me.Label68.TabIndex = 18962
        Me.Label68.Text = "EQUIV GOLD 18K"
        '
        'T_G_Total_Weight
        '
        Me.T_G_Total_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Total_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Total_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_G_Total_Weight.Location = New System.Drawing.Point(23, 519)
        Me.T_G_Total_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Total_Weight.Name = "T_G_Total_Weight"
        Me.T_G_Total_Weight.Size = New System.Drawing.Size(175, 26)
        Me.T_G_Total_Weight.TabIndex = 18960
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(24, 496)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 20)
        Me.Label18.TabIndex = 18959
        Me.Label18.Text = "TOTAL WEIGHT"
        '
        'DG_Gold
        '
        Me.DG_Gold.BackgroundColor = System.Drawing.Color.White
        Me.DG_Gold.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Gold.ColumnHeadersHeight = 20
        Me.DG_Gold.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Gold.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Gold.Location = New System.Drawing.Point(19, 194)
        Me.DG_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Gold.Name = "DG_Gold"
        Me.DG_Gold.RowHeadersVisible = False
        Me.DG_Gold.RowHeadersWidth = 57
        Me.DG_Gold.RowTemplate.Height = 35
        Me.DG_Gold.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Gold.Size = New System.Drawing.Size(1541, 277)
        Me.DG_Gold.TabIndex = 18957
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "DELETE"
        Me.DataGridViewButtonColumn2.MinimumWidth = 7
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "DELETE"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 22
        '
        'L_WEIGHT_BEFORE_LOSS
        '
        Me.L_WEIGHT_BEFORE_LOSS.AutoSize = True
        Me.L_WEIGHT_BEFORE_LOSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WEIGHT_BEFORE_LOSS.ForeColor = System.Drawing.Color.Black
        Me.L_WEIGHT_BEFORE_LOSS.Location = New System.Drawing.Point(23, 82)
        Me.L_WEIGHT_BEFORE_LOSS.Name = "L_WEIGHT_BEFORE_LOSS"
        Me.L_WEIGHT_BEFORE_LOSS.Size = New System.Drawing.Size(200, 20)
        Me.L_WEIGHT_BEFORE_LOSS.TabIndex = 18955
        Me.L_WEIGHT_BEFORE_LOSS.Text = "WEIGHT BEFORE LOSS"
        '
        'T_WEIGHT_BEFORE_LOSS
        '
        Me.T_WEIGHT_BEFORE_LOSS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_BEFORE_LOSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_BEFORE_LOSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WEIGHT_BEFORE_LOSS.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_BEFORE_LOSS.Location = New System.Drawing.Point(19, 103)
        Me.T_WEIGHT_BEFORE_LOSS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_WEIGHT_BEFORE_LOSS.Name = "T_WEIGHT_BEFORE_LOSS"
        Me.T_WEIGHT_BEFORE_LOSS.Size = New System.Drawing.Size(274, 26)
        Me.T_WEIGHT_BEFORE_LOSS.TabIndex = 18954
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(373, 80)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 20)
        Me.Label4.TabIndex = 18953
        Me.Label4.Text = "NOTES"
        '
        'T_Notes_Gold
        '
        Me.T_Notes_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Notes_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Notes_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Notes_Gold.Location = New System.Drawing.Point(369, 103)
        Me.T_Notes_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Notes_Gold.Multiline = True
        Me.T_Notes_Gold.Name = "T_Notes_Gold"
        Me.T_Notes_Gold.Size = New System.Drawing.Size(486, 70)
        Me.T_Notes_Gold.TabIndex = 18952
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1367, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 17)
        Me.Label5.TabIndex = 18951
        Me.Label5.Text = "LABOR FIXED"
        '
        'T_Labor_FIXED
        '
        Me.T_Labor_FIXED.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_FIXED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_FIXED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_FIXED.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_FIXED.Location = New System.Drawing.Point(1367, 42)
        Me.T_Labor_FIXED.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_FIXED.Name = "T_Labor_FIXED"
        Me.T_Labor_FIXED.Size = New System.Drawing.Size(138, 26)
        Me.T_Labor_FIXED.TabIndex = 18950
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "Titanium", "Leather", "Silicone", "Rubber", "Plastic", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(152, 44)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(113, 28)
        Me.CB_Stock_Type.TabIndex = 18943
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(147, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(113, 20)
        Me.Label6.TabIndex = 18947
        Me.Label6.Text = "STOCK TYPE"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(21, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 20)
        Me.Label9.TabIndex = 18946
        Me.Label9.Text = "WEIGHT"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(19, 44)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(103, 26)
        Me.T_Weight_Gold.TabIndex = 18942
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1068, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 17)
        Me.Label10.TabIndex = 18948
        Me.Label10.Text = "LOSS %"
        '
        'T_Loss_Percentage
        '
        Me.T_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage.Location = New System.Drawing.Point(1068, 41)
        Me.T_Loss_Percentage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Loss_Percentage.Name = "T_Loss_Percentage"
        Me.T_Loss_Percentage.Size = New System.Drawing.Size(103, 26)
        Me.T_Loss_Percentage.TabIndex = 18944
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(1200, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 17)
        Me.Label16.TabIndex = 18949
        Me.Label16.Text = "LABOR / G"
        '
        'T_Labor_Gram
        '
        Me.T_Labor_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Gram.Location = New System.Drawing.Point(1200, 42)
        Me.T_Labor_Gram.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_Gram.Name = "T_Labor_Gram"
        Me.T_Labor_Gram.Size = New System.Drawing.Size(138, 26)
        Me.T_Labor_Gram.TabIndex = 18945
        '
        'BP_Import_Gold
        '
        Me.BP_Import_Gold.BackColor = System.Drawing.Color.White
        Me.BP_Import_Gold.BackgroundImage = CType(resources.GetObject("BP_Import_Gold.BackgroundImage"), System.Drawing.Image)
        Me.BP_Import_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Import_Gold.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Import_Gold.FlatAppearance.BorderSize = 0
        Me.BP_Import_Gold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Import_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Import_Gold.ForeColor = System.Drawing.Color.White
        Me.BP_Import_Gold.Location = New System.Drawing.Point(296, 23)
        Me.BP_Import_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Import_Gold.Name = "BP_Import_Gold"
        Me.BP_Import_Gold.Size = New System.Drawing.Size(53, 54)
        Me.BP_Import_Gold.TabIndex = 18941
        Me.BP_Import_Gold.UseVisualStyleBackColor = False
        '
        'B_ADD_GOLD
        '
        Me.B_ADD_GOLD.BackColor = System.Drawing.Color.Gray
        Me.B_ADD_GOLD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_ADD_GOLD.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_ADD_GOLD.FlatAppearance.BorderSize = 0
        Me.B_ADD_GOLD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ADD_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ADD_GOLD.ForeColor = System.Drawing.Color.White
        Me.B_ADD_GOLD.Location = New System.Drawing.Point(1227, 103)
        Me.B_ADD_GOLD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_ADD_GOLD.Name = "B_ADD_GOLD"
        Me.B_ADD_GOLD.Size = New System.Drawing.Size(157, 50)
        Me.B_ADD_GOLD.TabIndex = 18940
        Me.B_ADD_GOLD.Text = "ADD"
        Me.B_ADD_GOLD.UseVisualStyleBackColor = False
        '
        'CB_G_Add_Cost
        '
        Me.CB_G_Add_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_G_Add_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_G_Add_Cost.Checked = True
        Me.CB_G_Add_Cost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_G_Add_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.52!)
        Me.CB_G_Add_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_G_Add_Cost.Location = New System.Drawing.Point(745, 33)
        Me.CB_G_Add_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_G_Add_Cost.Name = "CB_G_Add_Cost"
        Me.CB_G_Add_Cost.Size = New System.Drawing.Size(267, 30)
        Me.CB_G_Add_Cost.TabIndex = 18939
        Me.CB_G_Add_Cost.Text = "ADD COST TO SUPPLIER"
        Me.CB_G_Add_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_G_Add_Cost.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(365, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(166, 20)
        Me.Label17.TabIndex = 18938
        Me.Label17.Text = " SELECT SUPPLIER"
        '
        'BP_loup
        '
        Me.BP_loup.BackColor = System.Drawing.Color.Transparent
        Me.BP_loup.BackgroundImage = CType(resources.GetObject("BP_loup.BackgroundImage"), System.Drawing.Image)
        Me.BP_loup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_loup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_loup.FlatAppearance.BorderSize = 0
        Me.BP_loup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_loup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_loup.ForeColor = System.Drawing.Color.Black
        Me.BP_loup.Location = New System.Drawing.Point(657, 25)
        Me.BP_loup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_loup.Name = "BP_loup"
        Me.BP_loup.Size = New System.Drawing.Size(60, 49)
        Me.BP_loup.TabIndex = 18937
        Me.BP_loup.UseVisualStyleBackColor = False
        '
        'T_Supplier_Name_Gold
        '
        Me.T_Supplier_Name_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name_Gold.Location = New System.Drawing.Point(371, 42)
        Me.T_Supplier_Name_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier_Name_Gold.Name = "T_Supplier_Name_Gold"
        Me.T_Supplier_Name_Gold.ReadOnly = True
        Me.T_Supplier_Name_Gold.Size = New System.Drawing.Size(267, 26)
        Me.T_Supplier_Name_Gold.TabIndex = 18936
        Me.T_Supplier_Name_Gold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.T_EQUIV_WEIGHT_GRAMS)
        Me.TabPage2.Controls.Add(Me.T_Total_Stones)
        Me.TabPage2.Controls.Add(Me.T_TOTAL_CARATS)
        Me.TabPage2.Controls.Add(Me.T_TOTAL_STONES_SELLING)
        Me.TabPage2.Controls.Add(Me.T_TOTAL_STONES_COST)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.DG_Stones)
        Me.TabPage2.Controls.Add(Me.CB_S_Add_Cost)
        Me.TabPage2.Controls.Add(Me.BP_Search1)
        Me.TabPage2.Controls.Add(Me.T_Dimensions)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.CB_Stone_Name)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.B_Add)
        Me.TabPage2.Controls.Add(Me.CB_Approximate_Weight)
        Me.TabPage2.Controls.Add(Me.T_Supplier_Name_Stone_Details)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.T_Total_Selling)
        Me.TabPage2.Controls.Add(Me.T_Stones_Count)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.T_Purchase_Price_Carat)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.CB_Cut)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.T_Selling_Price_Carat)
        Me.TabPage2.Controls.Add(Me.CB_Color)
        Me.TabPage2.Controls.Add(Me.T_Carat)
        Me.TabPage2.Controls.Add(Me.T_Total_Cost)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.CB_Clarity)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.BP_Import)
        Me.TabPage2.Controls.Add(Me.B_Delete_Row)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.T_Certificate_Number)
        Me.TabPage2.Controls.Add(Me.B_UPDATE_ROW)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage2.Size = New System.Drawing.Size(1619, 578)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Stones"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'T_EQUIV_WEIGHT_GRAMS
        '
        Me.T_EQUIV_WEIGHT_GRAMS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EQUIV_WEIGHT_GRAMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EQUIV_WEIGHT_GRAMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_EQUIV_WEIGHT_GRAMS.ForeColor = System.Drawing.Color.Black
        Me.T_EQUIV_WEIGHT_GRAMS.Location = New System.Drawing.Point(209, 528)
        Me.T_EQUIV_WEIGHT_GRAMS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_EQUIV_WEIGHT_GRAMS.Name = "T_EQUIV_WEIGHT_GRAMS"
        Me.T_EQUIV_WEIGHT_GRAMS.Size = New System.Drawing.Size(197, 26)
        Me.T_EQUIV_WEIGHT_GRAMS.TabIndex = 18903
        '
        'T_Total_Stones
        '
        Me.T_Total_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Stones.Location = New System.Drawing.Point(945, 528)
        Me.T_Total_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Stones.Name = "T_Total_Stones"
        Me.T_Total_Stones.Size = New System.Drawing.Size(143, 26)
        Me.T_Total_Stones.TabIndex = 18901
        '
        'T_TOTAL_CARATS
        '
        Me.T_TOTAL_CARATS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_CARATS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_CARATS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_CARATS.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_CARATS.Location = New System.Drawing.Point(25, 528)
        Me.T_TOTAL_CARATS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_CARATS.Name = "T_TOTAL_CARATS"
        Me.T_TOTAL_CARATS.Size = New System.Drawing.Size(162, 26)
        Me.T_TOTAL_CARATS.TabIndex = 18900
        '
        'T_TOTAL_STONES_SELLING
        '
        Me.T_TOTAL_STONES_SELLING.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_STONES_SELLING.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_STONES_SELLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_STONES_SELLING.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_STONES_SELLING.Location = New System.Drawing.Point(645, 528)
        Me.T_TOTAL_STONES_SELLING.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_STONES_SELLING.Name = "T_TOTAL_STONES_SELLING"
        Me.T_TOTAL_STONES_SELLING.Size = New System.Drawing.Size(263, 26)
        Me.T_TOTAL_STONES_SELLING.TabIndex = 18898
        '
        'T_TOTAL_STONES_COST
        '
        Me.T_TOTAL_STONES_COST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_STONES_COST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_STONES_COST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_STONES_COST.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_STONES_COST.Location = New System.Drawing.Point(432, 528)
        Me.T_TOTAL_STONES_COST.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_STONES_COST.Name = "T_TOTAL_STONES_COST"
        Me.T_TOTAL_STONES_COST.Size = New System.Drawing.Size(197, 26)
        Me.T_TOTAL_STONES_COST.TabIndex = 18896
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(201, 505)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(162, 20)
        Me.Label50.TabIndex = 18904
        Me.Label50.Text = "EQUIV WEIGHT (G)"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(937, 505)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(136, 20)
        Me.Label51.TabIndex = 18902
        Me.Label51.Text = "TOTAL STONES"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(637, 505)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(212, 20)
        Me.Label52.TabIndex = 18899
        Me.Label52.Text = "TOTAL STONES SELLING"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(28, 505)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(135, 20)
        Me.Label53.TabIndex = 18895
        Me.Label53.Text = "TOTAL CARATS"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(424, 505)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(187, 20)
        Me.Label54.TabIndex = 18897
        Me.Label54.Text = "TOTAL STONES COST"
        '
        'DG_Stones
        '
        Me.DG_Stones.BackgroundColor = System.Drawing.Color.White
        Me.DG_Stones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Stones.ColumnHeadersHeight = 20
        Me.DG_Stones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Stones.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Stones.Location = New System.Drawing.Point(28, 272)
        Me.DG_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Stones.Name = "DG_Stones"
        Me.DG_Stones.RowHeadersVisible = False
        Me.DG_Stones.RowHeadersWidth = 57
        Me.DG_Stones.RowTemplate.Height = 35
        Me.DG_Stones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Stones.Size = New System.Drawing.Size(1501, 206)
        Me.DG_Stones.TabIndex = 18894
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "SELECT"
        Me.DataGridViewButtonColumn1.MinimumWidth = 7
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "SELECT"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 22
        '
        'CB_S_Add_Cost
        '
        Me.CB_S_Add_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_S_Add_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_S_Add_Cost.Checked = True
        Me.CB_S_Add_Cost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_S_Add_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.52!)
        Me.CB_S_Add_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_S_Add_Cost.Location = New System.Drawing.Point(900, 103)
        Me.CB_S_Add_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Add_Cost.Name = "CB_S_Add_Cost"
        Me.CB_S_Add_Cost.Size = New System.Drawing.Size(267, 30)
        Me.CB_S_Add_Cost.TabIndex = 18893
        Me.CB_S_Add_Cost.Text = "ADD COST TO SUPPLIER"
        Me.CB_S_Add_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_S_Add_Cost.UseVisualStyleBackColor = True
        '
        'BP_Search1
        '
        Me.BP_Search1.BackColor = System.Drawing.Color.White
        Me.BP_Search1.BackgroundImage = CType(resources.GetObject("BP_Search1.BackgroundImage"), System.Drawing.Image)
        Me.BP_Search1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Search1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Search1.FlatAppearance.BorderSize = 0
        Me.BP_Search1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Search1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Search1.ForeColor = System.Drawing.Color.Black
        Me.BP_Search1.Location = New System.Drawing.Point(1184, 22)
        Me.BP_Search1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Search1.Name = "BP_Search1"
        Me.BP_Search1.Size = New System.Drawing.Size(43, 49)
        Me.BP_Search1.TabIndex = 18891
        Me.BP_Search1.UseVisualStyleBackColor = False
        '
        'T_Dimensions
        '
        Me.T_Dimensions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Dimensions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Dimensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Dimensions.ForeColor = System.Drawing.Color.Black
        Me.T_Dimensions.Location = New System.Drawing.Point(299, 105)
        Me.T_Dimensions.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Dimensions.Name = "T_Dimensions"
        Me.T_Dimensions.Size = New System.Drawing.Size(239, 26)
        Me.T_Dimensions.TabIndex = 18867
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(895, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(166, 20)
        Me.Label11.TabIndex = 18892
        Me.Label11.Text = " SELECT SUPPLIER"
        '
        'CB_Stone_Name
        '
        Me.CB_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Name.FormattingEnabled = True
        Me.CB_Stone_Name.Location = New System.Drawing.Point(32, 105)
        Me.CB_Stone_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stone_Name.Name = "CB_Stone_Name"
        Me.CB_Stone_Name.Size = New System.Drawing.Size(227, 28)
        Me.CB_Stone_Name.TabIndex = 18866
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(299, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 20)
        Me.Label12.TabIndex = 18881
        Me.Label12.Text = "DIMENSIONS"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(39, 79)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 20)
        Me.Label13.TabIndex = 18880
        Me.Label13.Text = "STONE NAME / TYPE"
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(903, 156)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(179, 50)
        Me.B_Add.TabIndex = 18872
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'CB_Approximate_Weight
        '
        Me.CB_Approximate_Weight.BackColor = System.Drawing.Color.Gray
        Me.CB_Approximate_Weight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Approximate_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Approximate_Weight.ForeColor = System.Drawing.Color.White
        Me.CB_Approximate_Weight.Location = New System.Drawing.Point(564, 161)
        Me.CB_Approximate_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Approximate_Weight.Name = "CB_Approximate_Weight"
        Me.CB_Approximate_Weight.Size = New System.Drawing.Size(267, 30)
        Me.CB_Approximate_Weight.TabIndex = 18871
        Me.CB_Approximate_Weight.Text = "APPROXIMATE WEIGHT"
        Me.CB_Approximate_Weight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Approximate_Weight.UseVisualStyleBackColor = True
        '
        'T_Supplier_Name_Stone_Details
        '
        Me.T_Supplier_Name_Stone_Details.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name_Stone_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name_Stone_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name_Stone_Details.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name_Stone_Details.Location = New System.Drawing.Point(900, 44)
        Me.T_Supplier_Name_Stone_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier_Name_Stone_Details.Name = "T_Supplier_Name_Stone_Details"
        Me.T_Supplier_Name_Stone_Details.ReadOnly = True
        Me.T_Supplier_Name_Stone_Details.Size = New System.Drawing.Size(267, 26)
        Me.T_Supplier_Name_Stone_Details.TabIndex = 18890
        Me.T_Supplier_Name_Stone_Details.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(560, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 20)
        Me.Label14.TabIndex = 18878
        Me.Label14.Text = "COLOR"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(193, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 20)
        Me.Label15.TabIndex = 18875
        Me.Label15.Text = "CUT / SHAPE"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(291, 146)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(114, 20)
        Me.Label33.TabIndex = 18883
        Me.Label33.Text = "TOTAL COST"
        '
        'T_Total_Selling
        '
        Me.T_Total_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling.Location = New System.Drawing.Point(299, 237)
        Me.T_Total_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling.Name = "T_Total_Selling"
        Me.T_Total_Selling.Size = New System.Drawing.Size(239, 26)
        Me.T_Total_Selling.TabIndex = 18887
        '
        'T_Stones_Count
        '
        Me.T_Stones_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Count.Location = New System.Drawing.Point(719, 45)
        Me.T_Stones_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stones_Count.Name = "T_Stones_Count"
        Me.T_Stones_Count.Size = New System.Drawing.Size(143, 26)
        Me.T_Stones_Count.TabIndex = 18865
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(34, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 20)
        Me.Label34.TabIndex = 18873
        Me.Label34.Text = "CARAT"
        '
        'T_Purchase_Price_Carat
        '
        Me.T_Purchase_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Price_Carat.Location = New System.Drawing.Point(33, 169)
        Me.T_Purchase_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purchase_Price_Carat.Name = "T_Purchase_Price_Carat"
        Me.T_Purchase_Price_Carat.Size = New System.Drawing.Size(226, 26)
        Me.T_Purchase_Price_Carat.TabIndex = 18869
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(36, 214)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(147, 20)
        Me.Label35.TabIndex = 18888
        Me.Label35.Text = "SELLING AMT/CT"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(389, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(78, 20)
        Me.Label36.TabIndex = 18877
        Me.Label36.Text = "CLARITY"
        '
        'CB_Cut
        '
        Me.CB_Cut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Cut.FormattingEnabled = True
        Me.CB_Cut.Items.AddRange(New Object() {"Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Glam", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rose", "Round", "Round Brilliant", "Sheild", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_Cut.Location = New System.Drawing.Point(191, 42)
        Me.CB_Cut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Cut.Name = "CB_Cut"
        Me.CB_Cut.Size = New System.Drawing.Size(173, 28)
        Me.CB_Cut.TabIndex = 18862
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(36, 146)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(169, 20)
        Me.Label37.TabIndex = 18882
        Me.Label37.Text = "PURCHASE AMT/CT"
        '
        'T_Selling_Price_Carat
        '
        Me.T_Selling_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Carat.Location = New System.Drawing.Point(33, 237)
        Me.T_Selling_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Price_Carat.Name = "T_Selling_Price_Carat"
        Me.T_Selling_Price_Carat.Size = New System.Drawing.Size(226, 26)
        Me.T_Selling_Price_Carat.TabIndex = 18886
        '
        'CB_Color
        '
        Me.CB_Color.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Items.AddRange(New Object() {"D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N-O", "P-R", "S-Z", "Other"})
        Me.CB_Color.Location = New System.Drawing.Point(564, 41)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(124, 28)
        Me.CB_Color.TabIndex = 18864
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(34, 34)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(133, 26)
        Me.T_Carat.TabIndex = 18861
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost.Location = New System.Drawing.Point(299, 169)
        Me.T_Total_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        Me.T_Total_Cost.Size = New System.Drawing.Size(239, 26)
        Me.T_Total_Cost.TabIndex = 18870
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(291, 214)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(139, 20)
        Me.Label39.TabIndex = 18889
        Me.Label39.Text = "TOTAL SELLING"
        '
        'CB_Clarity
        '
        Me.CB_Clarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Clarity.FormattingEnabled = True
        Me.CB_Clarity.Items.AddRange(New Object() {"LC", "VVS1", "VVS2", "VS1", "VS2", "SI1", "SI2", "SI3", "P1", "P2", "P3", "I1", "I2", "I3", "FL", "IF", "VS-GSI", "Other"})
        Me.CB_Clarity.Location = New System.Drawing.Point(393, 42)
        Me.CB_Clarity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Clarity.Name = "CB_Clarity"
        Me.CB_Clarity.Size = New System.Drawing.Size(141, 28)
        Me.CB_Clarity.TabIndex = 18863
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(568, 78)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(168, 20)
        Me.Label40.TabIndex = 18876
        Me.Label40.Text = "CERTIFICATE REF #"
        '
        'BP_Import
        '
        Me.BP_Import.BackColor = System.Drawing.Color.Transparent
        Me.BP_Import.BackgroundImage = CType(resources.GetObject("BP_Import.BackgroundImage"), System.Drawing.Image)
        Me.BP_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Import.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Import.FlatAppearance.BorderSize = 0
        Me.BP_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Import.ForeColor = System.Drawing.Color.White
        Me.BP_Import.Location = New System.Drawing.Point(592, 214)
        Me.BP_Import.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Import.Name = "BP_Import"
        Me.BP_Import.Size = New System.Drawing.Size(42, 50)
        Me.BP_Import.TabIndex = 18874
        Me.BP_Import.UseVisualStyleBackColor = False
        '
        'B_Delete_Row
        '
        Me.B_Delete_Row.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Row.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Row.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete_Row.FlatAppearance.BorderSize = 0
        Me.B_Delete_Row.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Row.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Row.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Row.Location = New System.Drawing.Point(1252, 156)
        Me.B_Delete_Row.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete_Row.Name = "B_Delete_Row"
        Me.B_Delete_Row.Size = New System.Drawing.Size(140, 50)
        Me.B_Delete_Row.TabIndex = 18885
        Me.B_Delete_Row.Text = "DELETE"
        Me.B_Delete_Row.UseVisualStyleBackColor = False
        Me.B_Delete_Row.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(715, 17)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(91, 20)
        Me.Label41.TabIndex = 18879
        Me.Label41.Text = "# STONES"
        '
        'T_Certificate_Number
        '
        Me.T_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Certificate_Number.Location = New System.Drawing.Point(568, 101)
        Me.T_Certificate_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Certificate_Number.Name = "T_Certificate_Number"
        Me.T_Certificate_Number.Size = New System.Drawing.Size(295, 26)
        Me.T_Certificate_Number.TabIndex = 18868
        '
        'B_UPDATE_ROW
        '
        Me.B_UPDATE_ROW.BackColor = System.Drawing.Color.Gray
        Me.B_UPDATE_ROW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_UPDATE_ROW.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_UPDATE_ROW.FlatAppearance.BorderSize = 0
        Me.B_UPDATE_ROW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_UPDATE_ROW.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_UPDATE_ROW.ForeColor = System.Drawing.Color.White
        Me.B_UPDATE_ROW.Location = New System.Drawing.Point(1097, 156)
        Me.B_UPDATE_ROW.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_UPDATE_ROW.Name = "B_UPDATE_ROW"
        Me.B_UPDATE_ROW.Size = New System.Drawing.Size(140, 50)
        Me.B_UPDATE_ROW.TabIndex = 18884
        Me.B_UPDATE_ROW.Text = "UPDATE"
        Me.B_UPDATE_ROW.UseVisualStyleBackColor = False
        Me.B_UPDATE_ROW.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.T_Total_Service_Selling)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.T_Total_Service_Cost)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.BP_Search2)
        Me.TabPage1.Controls.Add(Me.T_Service_Selling)
        Me.TabPage1.Controls.Add(Me.DG_Services)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.CB_O_Add_Cost)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.T_SERVICE_NOTES)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.T_Service_Supplier_Name)
        Me.TabPage1.Controls.Add(Me.L_Setting_Price_Per_Stone)
        Me.TabPage1.Controls.Add(Me.T_Setting_Price_Per_Stone)
        Me.TabPage1.Controls.Add(Me.CB_SERVICE_TYPE)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.T_Service_Cost)
        Me.TabPage1.Controls.Add(Me.T_Settings_Stones_Count)
        Me.TabPage1.Controls.Add(Me.L_Settings_Stones_Count)
        Me.TabPage1.Controls.Add(Me.B_Add_Service)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage1.Size = New System.Drawing.Size(1619, 578)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Services"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'T_Total_Service_Selling
        '
        Me.T_Total_Service_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Service_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Service_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Service_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Service_Selling.Location = New System.Drawing.Point(341, 521)
        Me.T_Total_Service_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Service_Selling.Name = "T_Total_Service_Selling"
        Me.T_Total_Service_Selling.Size = New System.Drawing.Size(263, 26)
        Me.T_Total_Service_Selling.TabIndex = 18941
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(333, 497)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(227, 20)
        Me.Label48.TabIndex = 18942
        Me.Label48.Text = "TOTAL SERVICES SELLING"
        '
        'T_Total_Service_Cost
        '
        Me.T_Total_Service_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Service_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Service_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Service_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Service_Cost.Location = New System.Drawing.Point(49, 521)
        Me.T_Total_Service_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Service_Cost.Name = "T_Total_Service_Cost"
        Me.T_Total_Service_Cost.Size = New System.Drawing.Size(263, 26)
        Me.T_Total_Service_Cost.TabIndex = 18939
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(41, 497)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(202, 20)
        Me.Label49.TabIndex = 18940
        Me.Label49.Text = "TOTAL SERVICES COST"
        '
        'BP_Search2
        '
        Me.BP_Search2.BackColor = System.Drawing.Color.Transparent
        Me.BP_Search2.BackgroundImage = CType(resources.GetObject("BP_Search2.BackgroundImage"), System.Drawing.Image)
        Me.BP_Search2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Search2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Search2.FlatAppearance.BorderSize = 0
        Me.BP_Search2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Search2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Search2.ForeColor = System.Drawing.Color.Black
        Me.BP_Search2.Location = New System.Drawing.Point(755, 47)
        Me.BP_Search2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Search2.Name = "BP_Search2"
        Me.BP_Search2.Size = New System.Drawing.Size(47, 44)
        Me.BP_Search2.TabIndex = 18938
        Me.BP_Search2.UseVisualStyleBackColor = False
        '
        'T_Service_Selling
        '
        Me.T_Service_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Service_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Service_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Service_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Service_Selling.Location = New System.Drawing.Point(25, 247)
        Me.T_Service_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Service_Selling.Name = "T_Service_Selling"
        Me.T_Service_Selling.Size = New System.Drawing.Size(263, 26)
        Me.T_Service_Selling.TabIndex = 18881
        '
        'DG_Services
        '
        Me.DG_Services.BackgroundColor = System.Drawing.Color.White
        Me.DG_Services.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Services.ColumnHeadersHeight = 20
        Me.DG_Services.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn3})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Services.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_Services.Location = New System.Drawing.Point(25, 309)
        Me.DG_Services.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Services.Name = "DG_Services"
        Me.DG_Services.RowHeadersVisible = False
        Me.DG_Services.RowHeadersWidth = 57
        Me.DG_Services.RowTemplate.Height = 35
        Me.DG_Services.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Services.Size = New System.Drawing.Size(1275, 175)
        Me.DG_Services.TabIndex = 18880
        '
        'DataGridViewButtonColumn3
        '
        Me.DataGridViewButtonColumn3.HeaderText = "DELETE"
        Me.DataGridViewButtonColumn3.MinimumWidth = 7
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.Text = "DELETE"
        Me.DataGridViewButtonColumn3.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn3.Width = 22
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(25, 223)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(157, 20)
        Me.Label23.TabIndex = 18879
        Me.Label23.Text = "SERVICE SELLING"
        '
        'CB_O_Add_Cost
        '
        Me.CB_O_Add_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_O_Add_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_O_Add_Cost.Checked = True
        Me.CB_O_Add_Cost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_O_Add_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.52!)
        Me.CB_O_Add_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_O_Add_Cost.Location = New System.Drawing.Point(872, 53)
        Me.CB_O_Add_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_O_Add_Cost.Name = "CB_O_Add_Cost"
        Me.CB_O_Add_Cost.Size = New System.Drawing.Size(267, 30)
        Me.CB_O_Add_Cost.TabIndex = 18878
        Me.CB_O_Add_Cost.Text = "ADD COST TO SUPPLIER"
        Me.CB_O_Add_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_O_Add_Cost.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(337, 162)
        Me.Label42.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(66, 20)
        Me.Label42.TabIndex = 18877
        Me.Label42.Text = "NOTES"
        '
        'T_SERVICE_NOTES
        '
        Me.T_SERVICE_NOTES.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SERVICE_NOTES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SERVICE_NOTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SERVICE_NOTES.ForeColor = System.Drawing.Color.Black
        Me.T_SERVICE_NOTES.Location = New System.Drawing.Point(337, 186)
        Me.T_SERVICE_NOTES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SERVICE_NOTES.Multiline = True
        Me.T_SERVICE_NOTES.Name = "T_SERVICE_NOTES"
        Me.T_SERVICE_NOTES.Size = New System.Drawing.Size(547, 87)
        Me.T_SERVICE_NOTES.TabIndex = 18868
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(25, 162)
        Me.Label43.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(132, 20)
        Me.Label43.TabIndex = 18876
        Me.Label43.Text = "SERVICE COST"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(337, 30)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(335, 20)
        Me.Label46.TabIndex = 18875
        Me.Label46.Text = "CLICK ON LOUPE TO SELECT SUPPLIER"
        '
        'T_Service_Supplier_Name
        '
        Me.T_Service_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Service_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Service_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Service_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Service_Supplier_Name.Location = New System.Drawing.Point(337, 57)
        Me.T_Service_Supplier_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Service_Supplier_Name.Name = "T_Service_Supplier_Name"
        Me.T_Service_Supplier_Name.ReadOnly = True
        Me.T_Service_Supplier_Name.Size = New System.Drawing.Size(403, 26)
        Me.T_Service_Supplier_Name.TabIndex = 18873
        Me.T_Service_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Setting_Price_Per_Stone
        '
        Me.L_Setting_Price_Per_Stone.AutoSize = True
        Me.L_Setting_Price_Per_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Setting_Price_Per_Stone.ForeColor = System.Drawing.Color.Black
        Me.L_Setting_Price_Per_Stone.Location = New System.Drawing.Point(337, 96)
        Me.L_Setting_Price_Per_Stone.Name = "L_Setting_Price_Per_Stone"
        Me.L_Setting_Price_Per_Stone.Size = New System.Drawing.Size(207, 20)
        Me.L_Setting_Price_Per_Stone.TabIndex = 18872
        Me.L_Setting_Price_Per_Stone.Text = "SETTING PRICE / STONE"
        Me.L_Setting_Price_Per_Stone.Visible = False
        '
        'T_Setting_Price_Per_Stone
        '
        Me.T_Setting_Price_Per_Stone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Setting_Price_Per_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_Price_Per_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Setting_Price_Per_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_Setting_Price_Per_Stone.Location = New System.Drawing.Point(337, 121)
        Me.T_Setting_Price_Per_Stone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Setting_Price_Per_Stone.Name = "T_Setting_Price_Per_Stone"
        Me.T_Setting_Price_Per_Stone.Size = New System.Drawing.Size(267, 26)
        Me.T_Setting_Price_Per_Stone.TabIndex = 18866
        Me.T_Setting_Price_Per_Stone.Visible = False
        '
        'CB_SERVICE_TYPE
        '
        Me.CB_SERVICE_TYPE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SERVICE_TYPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SERVICE_TYPE.ForeColor = System.Drawing.Color.Black
        Me.CB_SERVICE_TYPE.FormattingEnabled = True
        Me.CB_SERVICE_TYPE.Location = New System.Drawing.Point(25, 55)
        Me.CB_SERVICE_TYPE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_SERVICE_TYPE.Name = "CB_SERVICE_TYPE"
        Me.CB_SERVICE_TYPE.Size = New System.Drawing.Size(263, 28)
        Me.CB_SERVICE_TYPE.TabIndex = 18864
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(25, 30)
        Me.Label47.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(128, 20)
        Me.Label47.TabIndex = 18871
        Me.Label47.Text = "SERVICE TYPE"
        '
        'T_Service_Cost
        '
        Me.T_Service_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Service_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Service_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Service_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Service_Cost.Location = New System.Drawing.Point(25, 186)
        Me.T_Service_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Service_Cost.Name = "T_Service_Cost"
        Me.T_Service_Cost.Size = New System.Drawing.Size(263, 26)
        Me.T_Service_Cost.TabIndex = 18867
        '
        'T_Settings_Stones_Count
        '
        Me.T_Settings_Stones_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Settings_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Settings_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Settings_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Settings_Stones_Count.Location = New System.Drawing.Point(25, 119)
        Me.T_Settings_Stones_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Settings_Stones_Count.Name = "T_Settings_Stones_Count"
        Me.T_Settings_Stones_Count.Size = New System.Drawing.Size(265, 26)
        Me.T_Settings_Stones_Count.TabIndex = 18865
        Me.T_Settings_Stones_Count.Visible = False
        '
        'L_Settings_Stones_Count
        '
        Me.L_Settings_Stones_Count.AutoSize = True
        Me.L_Settings_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Settings_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.L_Settings_Stones_Count.Location = New System.Drawing.Point(25, 95)
        Me.L_Settings_Stones_Count.Name = "L_Settings_Stones_Count"
        Me.L_Settings_Stones_Count.Size = New System.Drawing.Size(91, 20)
        Me.L_Settings_Stones_Count.TabIndex = 18870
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
        Me.B_Add_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add_Service.ForeColor = System.Drawing.Color.White
        Me.B_Add_Service.Location = New System.Drawing.Point(985, 186)
        Me.B_Add_Service.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add_Service.Name = "B_Add_Service"
        Me.B_Add_Service.Size = New System.Drawing.Size(153, 73)
        Me.B_Add_Service.TabIndex = 18869
        Me.B_Add_Service.Text = "ADD"
        Me.B_Add_Service.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPage3.Size = New System.Drawing.Size(1619, 578)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Production Transactions"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Details.Controls.Add(Me.Label55)
        Me.P_Details.Controls.Add(Me.T_Qty)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label62)
        Me.P_Details.Controls.Add(Me.BP_Load_Client)
        Me.P_Details.Controls.Add(Me.B_Back)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.B_Create_Order)
        Me.P_Details.Controls.Add(Me.T_PO_Number)
        Me.P_Details.Controls.Add(Me.Label1)
        Me.P_Details.Controls.Add(Me.T_Client_Name)
        Me.P_Details.Controls.Add(Me.DTP_Expected_Delivery_Date)
        Me.P_Details.Controls.Add(Me.L_Category)
        Me.P_Details.Controls.Add(Me.Label30)
        Me.P_Details.Controls.Add(Me.Label26)
        Me.P_Details.Controls.Add(Me.L_Ref_Number)
        Me.P_Details.Controls.Add(Me.BP_Capture_Tec_Image)
        Me.P_Details.Controls.Add(Me.CB_Category)
        Me.P_Details.Controls.Add(Me.BP_Upload_Tec_Image)
        Me.P_Details.Controls.Add(Me.L_Warehouse)
        Me.P_Details.Controls.Add(Me.PB_Gallery2)
        Me.P_Details.Controls.Add(Me.T_Barcode)
        Me.P_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Details.Controls.Add(Me.CB_Warehouse)
        Me.P_Details.Controls.Add(Me.Label45)
        Me.P_Details.Controls.Add(Me.BP_Upload_Image)
        Me.P_Details.Controls.Add(Me.CB_Collection)
        Me.P_Details.Controls.Add(Me.Label2)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Location = New System.Drawing.Point(9, 7)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1650, 238)
        Me.P_Details.TabIndex = 77836
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(427, 85)
        Me.Label55.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(35, 20)
        Me.Label55.TabIndex = 77837
        Me.Label55.Text = "Qty"
        Me.Label55.Visible = False
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(431, 110)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.ReadOnly = True
        Me.T_Qty.Size = New System.Drawing.Size(105, 26)
        Me.T_Qty.TabIndex = 77838
        Me.T_Qty.Visible = False
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(8, 110)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(393, 26)
        Me.T_Description.TabIndex = 77836
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(908, 87)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(131, 20)
        Me.Label62.TabIndex = 18771
        Me.Label62.Text = "Technical Image"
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(511, 28)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(49, 37)
        Me.BP_Load_Client.TabIndex = 18694
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Back.FlatAppearance.BorderSize = 0
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1283, 171)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(141, 48)
        Me.B_Back.TabIndex = 77835
        Me.B_Back.Text = "Back"
        Me.B_Back.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Back.UseCompatibleTextRendering = True
        Me.B_Back.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(19, 11)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 20)
        Me.Label3.TabIndex = 1877
        Me.Label3.Text = "PO#"
        '
        'B_Create_Order
        '
        Me.B_Create_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Order.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Create_Order.FlatAppearance.BorderSize = 0
        Me.B_Create_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create_Order.ForeColor = System.Drawing.Color.White
        Me.B_Create_Order.Location = New System.Drawing.Point(1283, 98)
        Me.B_Create_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Create_Order.Name = "B_Create_Order"
        Me.B_Create_Order.Size = New System.Drawing.Size(141, 48)
        Me.B_Create_Order.TabIndex = 77834
        Me.B_Create_Order.Text = "Create Order"
        Me.B_Create_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Create_Order.UseCompatibleTextRendering = True
        Me.B_Create_Order.UseVisualStyleBackColor = True
        '
        'T_PO_Number
        '
        Me.T_PO_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_Number.Enabled = False
        Me.T_PO_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PO_Number.ForeColor = System.Drawing.Color.Black
        Me.T_PO_Number.Location = New System.Drawing.Point(15, 34)
        Me.T_PO_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PO_Number.Name = "T_PO_Number"
        Me.T_PO_Number.ReadOnly = True
        Me.T_PO_Number.Size = New System.Drawing.Size(121, 26)
        Me.T_PO_Number.TabIndex = 1876
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(592, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 20)
        Me.Label1.TabIndex = 77833
        Me.Label1.Text = "Image"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(157, 34)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(343, 26)
        Me.T_Client_Name.TabIndex = 18693
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DTP_Expected_Delivery_Date
        '
        Me.DTP_Expected_Delivery_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Expected_Delivery_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Expected_Delivery_Date.Location = New System.Drawing.Point(8, 178)
        Me.DTP_Expected_Delivery_Date.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_Expected_Delivery_Date.Name = "DTP_Expected_Delivery_Date"
        Me.DTP_Expected_Delivery_Date.Size = New System.Drawing.Size(183, 27)
        Me.DTP_Expected_Delivery_Date.TabIndex = 18653
        '
        'L_Category
        '
        Me.L_Category.AutoSize = True
        Me.L_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Category.ForeColor = System.Drawing.Color.Black
        Me.L_Category.Location = New System.Drawing.Point(589, 15)
        Me.L_Category.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Category.Name = "L_Category"
        Me.L_Category.Size = New System.Drawing.Size(76, 20)
        Me.L_Category.TabIndex = 1915
        Me.L_Category.Text = "Category"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(153, 9)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(153, 20)
        Me.Label30.TabIndex = 18695
        Me.Label30.Text = "Select Client Name"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(5, 158)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(174, 20)
        Me.Label26.TabIndex = 18654
        Me.Label26.Text = "Expected Delivery Date"
        '
        'L_Ref_Number
        '
        Me.L_Ref_Number.AutoSize = True
        Me.L_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.L_Ref_Number.Location = New System.Drawing.Point(936, 16)
        Me.L_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Ref_Number.Name = "L_Ref_Number"
        Me.L_Ref_Number.Size = New System.Drawing.Size(72, 20)
        Me.L_Ref_Number.TabIndex = 1917
        Me.L_Ref_Number.Text = "Barcode"
        Me.L_Ref_Number.Visible = False
        '
        'BP_Capture_Tec_Image
        '
        Me.BP_Capture_Tec_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Tec_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Tec_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Tec_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Tec_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Tec_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Tec_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Tec_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Tec_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Tec_Image.Location = New System.Drawing.Point(1117, 176)
        Me.BP_Capture_Tec_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Capture_Tec_Image.Name = "BP_Capture_Tec_Image"
        Me.BP_Capture_Tec_Image.Size = New System.Drawing.Size(52, 47)
        Me.BP_Capture_Tec_Image.TabIndex = 77832
        Me.BP_Capture_Tec_Image.UseVisualStyleBackColor = True
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(593, 37)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(304, 28)
        Me.CB_Category.TabIndex = 1914
        '
        'BP_Upload_Tec_Image
        '
        Me.BP_Upload_Tec_Image.BackgroundImage = CType(resources.GetObject("BP_Upload_Tec_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Tec_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Tec_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Tec_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Tec_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Tec_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Tec_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Tec_Image.Location = New System.Drawing.Point(1117, 112)
        Me.BP_Upload_Tec_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Upload_Tec_Image.Name = "BP_Upload_Tec_Image"
        Me.BP_Upload_Tec_Image.Size = New System.Drawing.Size(52, 50)
        Me.BP_Upload_Tec_Image.TabIndex = 77831
        Me.BP_Upload_Tec_Image.UseVisualStyleBackColor = True
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(1116, 14)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(94, 20)
        Me.L_Warehouse.TabIndex = 18692
        Me.L_Warehouse.Text = "Warehouse"
        '
        'PB_Gallery2
        '
        Me.PB_Gallery2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery2.Location = New System.Drawing.Point(913, 110)
        Me.PB_Gallery2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery2.Name = "PB_Gallery2"
        Me.PB_Gallery2.Size = New System.Drawing.Size(181, 126)
        Me.PB_Gallery2.TabIndex = 1872
        Me.PB_Gallery2.TabStop = False
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(940, 39)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.ReadOnly = True
        Me.T_Barcode.Size = New System.Drawing.Size(146, 26)
        Me.T_Barcode.TabIndex = 1918
        Me.T_Barcode.Visible = False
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
        Me.BP_Capture_Image.Location = New System.Drawing.Point(817, 178)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(52, 50)
        Me.BP_Capture_Image.TabIndex = 18642
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1109, 37)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(239, 28)
        Me.CB_Warehouse.TabIndex = 18693
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(1377, 14)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(83, 20)
        Me.Label45.TabIndex = 18769
        Me.Label45.Text = "Collection"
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
        Me.BP_Upload_Image.Location = New System.Drawing.Point(817, 114)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(52, 50)
        Me.BP_Upload_Image.TabIndex = 18641
        Me.BP_Upload_Image.UseVisualStyleBackColor = True
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(1380, 37)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(224, 28)
        Me.CB_Collection.TabIndex = 18768
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 82)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 20)
        Me.Label2.TabIndex = 18771
        Me.Label2.Text = "Description"
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(596, 110)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(195, 127)
        Me.PB_Gallery1.TabIndex = 18640
        Me.PB_Gallery1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(853, 11)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(213, 36)
        Me.Label8.TabIndex = 1875
        Me.Label8.Text = "PRODUCTION"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1248, 15)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp.TabIndex = 1876
        Me.DG_Temp.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1619, 578)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Production
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1827, 922)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TC_Production)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_Operations_Production"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Production"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TC_Production.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Details.ResumeLayout(False)
        Me.TP_Details.PerformLayout()
        Me.P_Product.ResumeLayout(False)
        Me.TC_Details.ResumeLayout(False)
        Me.TP_Gold.ResumeLayout(False)
        Me.TP_Gold.PerformLayout()
        CType(Me.DG_Gold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DG_Stones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DG_Services, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
