Partial Class Frm_Operations_Buy_Gold
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Buy_Gold))
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Buying_Price_Per_Gram = New System.Windows.Forms.TextBox()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.L_Buying_Price_Main = New System.Windows.Forms.Label()
        Me.T_Buying_Price_Main = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_Buying_Price = New System.Windows.Forms.TextBox()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.B_Saveandgotosalesorder = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Saveandclose = New System.Windows.Forms.Button()
        Me.RB_Receipt_Voucher = New System.Windows.Forms.RadioButton()
        Me.RB_PV = New System.Windows.Forms.RadioButton()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.BP_utton2 = New System.Windows.Forms.Button()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.CB_Print = New System.Windows.Forms.CheckBox()
        Me.CB_Display_Items = New System.Windows.Forms.CheckBox()
        Me.CB_Display = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Other_Buying_Price = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.T_Piece_Weight = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.L_Buying_Price_Secondary = New System.Windows.Forms.Label()
        Me.T_Buying_Price_Secondary = New System.Windows.Forms.TextBox()
        Me.B_Save_And_Cash = New System.Windows.Forms.Button()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'DG_Temp
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(773, 40)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(28, 26)
        Me.DG_Temp.TabIndex = 1887
        Me.DG_Temp.Visible = False
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(174, 83)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 17)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "WEIGHT (g)"
        'T_Weight
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(175, 104)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(106, 23)
        Me.T_Weight.TabIndex = 2
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(606, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 17)
        Me.Label2.TabIndex = 1882
        Me.Label2.Text = "ENTRY DATE"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(440, 174)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 1881
        Me.Label3.Text = "REMARKS"
        'DTP_Entry_Date
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(600, 46)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(126, 23)
        Me.DTP_Entry_Date.TabIndex = 1877
        'T_Remarks
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(440, 197)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(293, 121)
        Me.T_Remarks.TabIndex = 5
        'CB_Stock_Type
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"9K", "18K", "14K", "21K", "22K", "24K", "995", "Silver", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(13, 104)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(141, 24)
        Me.CB_Stock_Type.TabIndex = 1
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(13, 83)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 17)
        Me.Label12.TabIndex = 1909
        Me.Label12.Text = "STOCK TYPE"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 153)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 17)
        Me.Label1.TabIndex = 1911
        Me.Label1.Text = "BUYING PRICE / G"
        'T_Buying_Price_Per_Gram
        Me.T_Buying_Price_Per_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_Price_Per_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_Price_Per_Gram.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_Price_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_Price_Per_Gram.Location = New System.Drawing.Point(16, 173)
        Me.T_Buying_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Buying_Price_Per_Gram.Name = "T_Buying_Price_Per_Gram"
        Me.T_Buying_Price_Per_Gram.Size = New System.Drawing.Size(141, 23)
        Me.T_Buying_Price_Per_Gram.TabIndex = 1910
        'T_Name
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(13, 43)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.ReadOnly = True
        Me.T_Name.Size = New System.Drawing.Size(268, 22)
        Me.T_Name.TabIndex = 1912
        Me.T_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(440, 125)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 17)
        Me.Label4.TabIndex = 1915
        Me.Label4.Text = "DESCRIPTION"
        'T_Description
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(440, 146)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(293, 23)
        Me.T_Description.TabIndex = 4
        'L_Buying_Price_Main
        Me.L_Buying_Price_Main.AutoSize = True
        Me.L_Buying_Price_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Buying_Price_Main.ForeColor = System.Drawing.Color.Black
        Me.L_Buying_Price_Main.Location = New System.Drawing.Point(172, 154)
        Me.L_Buying_Price_Main.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Buying_Price_Main.Name = "L_Buying_Price_Main"
        Me.L_Buying_Price_Main.Size = New System.Drawing.Size(104, 17)
        Me.L_Buying_Price_Main.TabIndex = 1918
        Me.L_Buying_Price_Main.Text = "BUYING PRICE"
        'T_Buying_Price_Main
        Me.T_Buying_Price_Main.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_Price_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_Price_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_Price_Main.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_Price_Main.Location = New System.Drawing.Point(175, 174)
        Me.T_Buying_Price_Main.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Buying_Price_Main.Name = "T_Buying_Price_Main"
        Me.T_Buying_Price_Main.Size = New System.Drawing.Size(106, 23)
        Me.T_Buying_Price_Main.TabIndex = 3
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(13, 583)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(154, 17)
        Me.Label11.TabIndex = 1925
        Me.Label11.Text = "TOTAL BUYING PRICE"
        'T_Total_Buying_Price
        Me.T_Total_Buying_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Buying_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Buying_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Buying_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Total_Buying_Price.Location = New System.Drawing.Point(16, 602)
        Me.T_Total_Buying_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total_Buying_Price.Name = "T_Total_Buying_Price"
        Me.T_Total_Buying_Price.Size = New System.Drawing.Size(178, 26)
        Me.T_Total_Buying_Price.TabIndex = 1924
        'BP_Upload_Image
        Me.BP_Upload_Image.BackgroundImage = My.Resources.Resources.upload_900
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(974, 114)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(56, 51)
        Me.BP_Upload_Image.TabIndex = 1943
        Me.BP_Upload_Image.UseVisualStyleBackColor = True
        'PB_Gallery1
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(773, 104)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(178, 154)
        Me.PB_Gallery1.TabIndex = 1942
        Me.PB_Gallery1.TabStop = False
        'DG_Details
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Details.Location = New System.Drawing.Point(17, 324)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 57
        Me.DG_Details.RowTemplate.Height = 90
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1051, 224)
        Me.DG_Details.TabIndex = 1969
        'Column1
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "DELETE ITEM"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 22
        'Column2
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 7
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 54
        'BP_Capture_Image
        Me.BP_Capture_Image.BackgroundImage = My.Resources.Resources.camera_6726
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(977, 190)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(45, 51)
        Me.BP_Capture_Image.TabIndex = 18637
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        'B_Saveandgotosalesorder
        Me.B_Saveandgotosalesorder.BackColor = System.Drawing.Color.Gray
        Me.B_Saveandgotosalesorder.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Saveandgotosalesorder.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Saveandgotosalesorder.FlatAppearance.BorderSize = 0
        Me.B_Saveandgotosalesorder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Saveandgotosalesorder.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Saveandgotosalesorder.ForeColor = System.Drawing.Color.White
        Me.B_Saveandgotosalesorder.Location = New System.Drawing.Point(494, 606)
        Me.B_Saveandgotosalesorder.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Saveandgotosalesorder.Name = "B_Saveandgotosalesorder"
        Me.B_Saveandgotosalesorder.Size = New System.Drawing.Size(160, 52)
        Me.B_Saveandgotosalesorder.TabIndex = 18640
        Me.B_Saveandgotosalesorder.Text = "SAVE && GO TO SALES ORDER"
        Me.B_Saveandgotosalesorder.UseVisualStyleBackColor = False
        'B_Close1
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1045, 609)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(209, 49)
        Me.B_Close1.TabIndex = 18639
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        'B_Saveandclose
        Me.B_Saveandclose.BackColor = System.Drawing.Color.Gray
        Me.B_Saveandclose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Saveandclose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Saveandclose.FlatAppearance.BorderSize = 0
        Me.B_Saveandclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Saveandclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Saveandclose.ForeColor = System.Drawing.Color.White
        Me.B_Saveandclose.Location = New System.Drawing.Point(697, 608)
        Me.B_Saveandclose.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Saveandclose.Name = "B_Saveandclose"
        Me.B_Saveandclose.Size = New System.Drawing.Size(160, 52)
        Me.B_Saveandclose.TabIndex = 18638
        Me.B_Saveandclose.Text = "SAVE && CLOSE"
        Me.B_Saveandclose.UseVisualStyleBackColor = False
        'RB_Receipt_Voucher
        Me.RB_Receipt_Voucher.BackColor = System.Drawing.Color.Gray
        Me.RB_Receipt_Voucher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Receipt_Voucher.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Receipt_Voucher.ForeColor = System.Drawing.Color.White
        Me.RB_Receipt_Voucher.Location = New System.Drawing.Point(240, 635)
        Me.RB_Receipt_Voucher.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Receipt_Voucher.Name = "RB_Receipt_Voucher"
        Me.RB_Receipt_Voucher.Size = New System.Drawing.Size(188, 24)
        Me.RB_Receipt_Voucher.TabIndex = 18642
        Me.RB_Receipt_Voucher.Text = "RECEIPT VOUCHER"
        Me.RB_Receipt_Voucher.UseVisualStyleBackColor = False
        'RB_PV
        Me.RB_PV.BackColor = System.Drawing.Color.Gray
        Me.RB_PV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_PV.Checked = True
        Me.RB_PV.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_PV.ForeColor = System.Drawing.Color.White
        Me.RB_PV.Location = New System.Drawing.Point(240, 596)
        Me.RB_PV.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_PV.Name = "RB_PV"
        Me.RB_PV.Size = New System.Drawing.Size(188, 24)
        Me.RB_PV.TabIndex = 18641
        Me.RB_PV.TabStop = True
        Me.RB_PV.Text = "PAYMENT VOUCHER"
        Me.RB_PV.UseVisualStyleBackColor = False
        'L_Warehouse
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(440, 28)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse.TabIndex = 18688
        Me.L_Warehouse.Text = "WAREHOUSE"
        'CB_Warehouse
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(440, 46)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(152, 24)
        Me.CB_Warehouse.TabIndex = 18689
        'BP_utton2
        Me.BP_utton2.BackgroundImage = My.Resources.Resources.search_2906
        Me.BP_utton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_utton2.FlatAppearance.BorderSize = 0
        Me.BP_utton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton2.ForeColor = System.Drawing.Color.Black
        Me.BP_utton2.Location = New System.Drawing.Point(290, 40)
        Me.BP_utton2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_utton2.Name = "BP_utton2"
        Me.BP_utton2.Size = New System.Drawing.Size(28, 28)
        Me.BP_utton2.TabIndex = 18690
        Me.BP_utton2.UseVisualStyleBackColor = True
        'DG_Drop
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(923, 38)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 57
        Me.DG_Drop.Size = New System.Drawing.Size(28, 26)
        Me.DG_Drop.TabIndex = 18691
        Me.DG_Drop.Visible = False
        'B_Add
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1045, 159)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(209, 49)
        Me.B_Add.TabIndex = 18692
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        'CB_Print
        Me.CB_Print.BackColor = System.Drawing.Color.Gray
        Me.CB_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print.Checked = True
        Me.CB_Print.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Print.Location = New System.Drawing.Point(16, 634)
        Me.CB_Print.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.CB_Print.Name = "CB_Print"
        Me.CB_Print.Size = New System.Drawing.Size(178, 24)
        Me.CB_Print.TabIndex = 18695
        Me.CB_Print.Text = "PRINT RECEIPT"
        Me.CB_Print.UseVisualStyleBackColor = True
        'CB_Display_Items
        Me.CB_Display_Items.BackColor = System.Drawing.Color.Gray
        Me.CB_Display_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Display_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Display_Items.ForeColor = System.Drawing.Color.White
        Me.CB_Display_Items.Location = New System.Drawing.Point(1045, 41)
        Me.CB_Display_Items.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Display_Items.Name = "CB_Display_Items"
        Me.CB_Display_Items.Size = New System.Drawing.Size(209, 27)
        Me.CB_Display_Items.TabIndex = 18697
        Me.CB_Display_Items.Text = "SHOW ITEM DETAILS"
        Me.CB_Display_Items.UseVisualStyleBackColor = True
        Me.CB_Display_Items.Visible = False
        'CB_Display
        Me.CB_Display.BackColor = System.Drawing.Color.Gray
        Me.CB_Display.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Display.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Display.ForeColor = System.Drawing.Color.White
        Me.CB_Display.Location = New System.Drawing.Point(1045, 9)
        Me.CB_Display.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Display.Name = "CB_Display"
        Me.CB_Display.Size = New System.Drawing.Size(209, 27)
        Me.CB_Display.TabIndex = 18696
        Me.CB_Display.Text = "DISPLAY CUSTOMER SCREEN"
        Me.CB_Display.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(16, 207)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(186, 17)
        Me.Label6.TabIndex = 18699
        Me.Label6.Text = "DIAMONDS / OTHER PRICE"
        'T_Other_Buying_Price
        Me.T_Other_Buying_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other_Buying_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other_Buying_Price.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Other_Buying_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Other_Buying_Price.Location = New System.Drawing.Point(16, 227)
        Me.T_Other_Buying_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Other_Buying_Price.Name = "T_Other_Buying_Price"
        Me.T_Other_Buying_Price.Size = New System.Drawing.Size(268, 23)
        Me.T_Other_Buying_Price.TabIndex = 18698
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(13, 24)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(157, 17)
        Me.Label7.TabIndex = 18700
        Me.Label7.Text = "SELECT YOUR CLIENT"
        'T_Piece_Weight
        Me.T_Piece_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Piece_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Piece_Weight.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Piece_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Piece_Weight.Location = New System.Drawing.Point(16, 287)
        Me.T_Piece_Weight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Piece_Weight.Name = "T_Piece_Weight"
        Me.T_Piece_Weight.Size = New System.Drawing.Size(265, 23)
        Me.T_Piece_Weight.TabIndex = 18701
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(16, 266)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(243, 17)
        Me.Label8.TabIndex = 18702
        Me.Label8.Text = "TOTAL WEIGHT (g) Including Stones"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(505, 552)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 17)
        Me.Label9.TabIndex = 18704
        Me.Label9.Text = "SOURCE"
        'CB_Source
        Me.CB_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Location = New System.Drawing.Point(508, 571)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(350, 23)
        Me.CB_Source.TabIndex = 18703
        'T_Barcode
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(440, 101)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(106, 23)
        Me.T_Barcode.TabIndex = 18705
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(438, 80)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 17)
        Me.Label10.TabIndex = 18706
        Me.Label10.Text = "Barcode"
        'L_Buying_Price_Secondary
        Me.L_Buying_Price_Secondary.AutoSize = True
        Me.L_Buying_Price_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Buying_Price_Secondary.ForeColor = System.Drawing.Color.Black
        Me.L_Buying_Price_Secondary.Location = New System.Drawing.Point(298, 154)
        Me.L_Buying_Price_Secondary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Buying_Price_Secondary.Name = "L_Buying_Price_Secondary"
        Me.L_Buying_Price_Secondary.Size = New System.Drawing.Size(104, 17)
        Me.L_Buying_Price_Secondary.TabIndex = 18708
        Me.L_Buying_Price_Secondary.Text = "BUYING PRICE"
        'T_Buying_Price_Secondary
        Me.T_Buying_Price_Secondary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_Price_Secondary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_Price_Secondary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_Price_Secondary.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_Price_Secondary.Location = New System.Drawing.Point(302, 174)
        Me.T_Buying_Price_Secondary.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Buying_Price_Secondary.Name = "T_Buying_Price_Secondary"
        Me.T_Buying_Price_Secondary.Size = New System.Drawing.Size(106, 23)
        Me.T_Buying_Price_Secondary.TabIndex = 18707
        'B_Save_And_Cash
        Me.B_Save_And_Cash.BackColor = System.Drawing.Color.Gray
        Me.B_Save_And_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_And_Cash.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_And_Cash.FlatAppearance.BorderSize = 0
        Me.B_Save_And_Cash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_And_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_And_Cash.ForeColor = System.Drawing.Color.White
        Me.B_Save_And_Cash.Location = New System.Drawing.Point(592, 666)
        Me.B_Save_And_Cash.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Save_And_Cash.Name = "B_Save_And_Cash"
        Me.B_Save_And_Cash.Size = New System.Drawing.Size(160, 52)
        Me.B_Save_And_Cash.TabIndex = 18709
        Me.B_Save_And_Cash.Text = "SAVE && Pay In Cash"
        Me.B_Save_And_Cash.UseVisualStyleBackColor = False
        'Frm_Operations_Buy_Gold
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 609)
        Me.Controls.Add(Me.B_Save_And_Cash)
        Me.Controls.Add(Me.L_Buying_Price_Secondary)
        Me.Controls.Add(Me.T_Buying_Price_Secondary)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB_Source)
        Me.Controls.Add(Me.T_Piece_Weight)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Other_Buying_Price)
        Me.Controls.Add(Me.CB_Display_Items)
        Me.Controls.Add(Me.CB_Display)
        Me.Controls.Add(Me.CB_Print)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.BP_utton2)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.RB_Receipt_Voucher)
        Me.Controls.Add(Me.RB_PV)
        Me.Controls.Add(Me.B_Saveandgotosalesorder)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Saveandclose)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.BP_Upload_Image)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T_Total_Buying_Price)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.L_Buying_Price_Main)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Buying_Price_Main)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_Buying_Price_Per_Gram)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Frm_Operations_Buy_Gold"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buy Gold"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
