<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GIA_Solvito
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CB_Certificate_Type = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.T_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CB_Brand = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CB_LASER = New System.Windows.Forms.CheckBox()
        Me.T_TABLE_PERCENTAGE = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_TD_PERCENTAGE = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CB_Print_Template2 = New System.Windows.Forms.CheckBox()
        Me.CB_Hide_Price_On_Label = New System.Windows.Forms.CheckBox()
        Me.CB_Hide_CARAT = New System.Windows.Forms.CheckBox()
        Me.CB_Parcel = New System.Windows.Forms.CheckBox()
        Me.T_REMARKS = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_Unit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG_CODES = New System.Windows.Forms.DataGridView()
        Me.CB_Sell_By_Piece = New System.Windows.Forms.CheckBox()
        Me.B_USE_EXISTING_BARCODE = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_Stone_Name = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.T_DIMENSIONS_DEPTH = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_DIMENSIONS_WIDTH = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_DIMENSIONS_LENGTH = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CB_Update_Total_SELLING = New System.Windows.Forms.CheckBox()
        Me.B_Selling_Discount = New System.Windows.Forms.Button()
        Me.CB_Update_Total_Cost = New System.Windows.Forms.CheckBox()
        Me.B_Cal_Discount = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_Price_CT = New System.Windows.Forms.TextBox()
        Me.L_Purchase_Amount_Per_Carat = New System.Windows.Forms.Label()
        Me.L_Disc_Selling = New System.Windows.Forms.Label()
        Me.T_Purchase_Price_Carat = New System.Windows.Forms.TextBox()
        Me.T_Selling_Discount = New System.Windows.Forms.TextBox()
        Me.L_Selling_Amount_Per_Carat = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.L_Disc_Cost = New System.Windows.Forms.Label()
        Me.T_Purchase_Discount = New System.Windows.Forms.TextBox()
        Me.T_Total_Selling_Price_CT = New System.Windows.Forms.TextBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Finish_Cut = New System.Windows.Forms.ComboBox()
        Me.CB_Finish_Symmetry = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CB_Finish_Polish = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Shades = New System.Windows.Forms.ComboBox()
        Me.PB_Shape = New System.Windows.Forms.PictureBox()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.CB_Certificate = New System.Windows.Forms.CheckBox()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CB_PRINT = New System.Windows.Forms.CheckBox()
        Me.CB_Add_Cost_To_Supplier = New System.Windows.Forms.CheckBox()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.B_Existing_Barcode = New System.Windows.Forms.Button()
        Me.T_Equivalent_Cost_Secondary_Currency = New System.Windows.Forms.TextBox()
        Me.L_Equivalent_Cost_Secondary = New System.Windows.Forms.Label()
        Me.T_Stone_Size = New System.Windows.Forms.TextBox()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.T_Total_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.T_Total_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CB_FL = New System.Windows.Forms.ComboBox()
        Me.T_Stones_Count = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CB_No_Stones = New System.Windows.Forms.CheckBox()
        Me.L_BARCODE = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Supplier_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.T_PO_ID = New System.Windows.Forms.TextBox()
        Me.B_Get_Net_Cachette_Number = New System.Windows.Forms.Button()
        Me.T_Cachette_Number = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB_Cut = New System.Windows.Forms.ComboBox()
        Me.P_Diamond_Main_Certificate = New System.Windows.Forms.Panel()
        Me.L_Carat = New System.Windows.Forms.Label()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.DG_CODES, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PB_Shape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Diamond_Main_Certificate.SuspendLayout()
        Me.SuspendLayout()
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(5, 6)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(175, 20)
        Me.Label23.TabIndex = 1920
        Me.Label23.Text = "CERTIFICATE TYPE"
        'CB_Certificate_Type
        Me.CB_Certificate_Type.BackColor = System.Drawing.Color.Silver
        Me.CB_Certificate_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Certificate_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Certificate_Type.FormattingEnabled = True
        Me.CB_Certificate_Type.Items.AddRange(New Object() {"GIA", "GRA", "RAP", "AGS", "HRD", "IGI", "RFC", "CGL", "DCLA", "GCAL", "GHI", "IIDGR", "GSI", "NGTC", "PGS", "OTHER"})
        Me.CB_Certificate_Type.Location = New System.Drawing.Point(3, 29)
        Me.CB_Certificate_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Certificate_Type.Name = "CB_Certificate_Type"
        Me.CB_Certificate_Type.Size = New System.Drawing.Size(206, 28)
        Me.CB_Certificate_Type.TabIndex = 20
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(3, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(181, 20)
        Me.Label20.TabIndex = 1912
        Me.Label20.Text = "CERTIFICATE REF #"
        'CB_Group
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(1126, 281)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(199, 28)
        Me.CB_Group.TabIndex = 18965
        'T_Certificate_Number
        Me.T_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Certificate_Number.Location = New System.Drawing.Point(9, 90)
        Me.T_Certificate_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Certificate_Number.Name = "T_Certificate_Number"
        Me.T_Certificate_Number.Size = New System.Drawing.Size(206, 26)
        Me.T_Certificate_Number.TabIndex = 21
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(1125, 257)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(78, 16)
        Me.Label32.TabIndex = 18966
        Me.Label32.Text = "Item Group"
        'CB_Brand
        Me.CB_Brand.BackColor = System.Drawing.Color.White
        Me.CB_Brand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Brand.ForeColor = System.Drawing.Color.Black
        Me.CB_Brand.FormattingEnabled = True
        Me.CB_Brand.Location = New System.Drawing.Point(1126, 203)
        Me.CB_Brand.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Brand.Name = "CB_Brand"
        Me.CB_Brand.Size = New System.Drawing.Size(199, 28)
        Me.CB_Brand.TabIndex = 18963
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(1125, 180)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 20)
        Me.Label31.TabIndex = 18964
        Me.Label31.Text = "Brand"
        'CB_LASER
        Me.CB_LASER.BackColor = System.Drawing.Color.Gray
        Me.CB_LASER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_LASER.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_LASER.ForeColor = System.Drawing.Color.White
        Me.CB_LASER.Location = New System.Drawing.Point(618, 325)
        Me.CB_LASER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_LASER.Name = "CB_LASER"
        Me.CB_LASER.Size = New System.Drawing.Size(183, 32)
        Me.CB_LASER.TabIndex = 18894
        Me.CB_LASER.Text = "LASER ENGRAVED"
        Me.CB_LASER.UseVisualStyleBackColor = False
        'T_TABLE_PERCENTAGE
        Me.T_TABLE_PERCENTAGE.BackColor = System.Drawing.Color.Red
        Me.T_TABLE_PERCENTAGE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TABLE_PERCENTAGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TABLE_PERCENTAGE.ForeColor = System.Drawing.Color.Black
        Me.T_TABLE_PERCENTAGE.Location = New System.Drawing.Point(774, 291)
        Me.T_TABLE_PERCENTAGE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TABLE_PERCENTAGE.Name = "T_TABLE_PERCENTAGE"
        Me.T_TABLE_PERCENTAGE.Size = New System.Drawing.Size(126, 26)
        Me.T_TABLE_PERCENTAGE.TabIndex = 18891
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(771, 267)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 20)
        Me.Label30.TabIndex = 18962
        Me.Label30.Text = "TABLE%"
        'T_TD_PERCENTAGE
        Me.T_TD_PERCENTAGE.BackColor = System.Drawing.Color.Red
        Me.T_TD_PERCENTAGE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TD_PERCENTAGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TD_PERCENTAGE.ForeColor = System.Drawing.Color.Black
        Me.T_TD_PERCENTAGE.Location = New System.Drawing.Point(618, 291)
        Me.T_TD_PERCENTAGE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TD_PERCENTAGE.Name = "T_TD_PERCENTAGE"
        Me.T_TD_PERCENTAGE.Size = New System.Drawing.Size(137, 26)
        Me.T_TD_PERCENTAGE.TabIndex = 18890
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(615, 267)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 20)
        Me.Label21.TabIndex = 18961
        Me.Label21.Text = "TD%"
        'CB_Print_Template2
        Me.CB_Print_Template2.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Template2.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Template2.Location = New System.Drawing.Point(1443, 428)
        Me.CB_Print_Template2.Name = "CB_Print_Template2"
        Me.CB_Print_Template2.Size = New System.Drawing.Size(163, 21)
        Me.CB_Print_Template2.TabIndex = 18960
        Me.CB_Print_Template2.Text = "Print Template 2"
        Me.CB_Print_Template2.UseVisualStyleBackColor = True
        'CB_Hide_Price_On_Label
        Me.CB_Hide_Price_On_Label.BackColor = System.Drawing.Color.Gray
        Me.CB_Hide_Price_On_Label.ForeColor = System.Drawing.Color.White
        Me.CB_Hide_Price_On_Label.Location = New System.Drawing.Point(1443, 404)
        Me.CB_Hide_Price_On_Label.Name = "CB_Hide_Price_On_Label"
        Me.CB_Hide_Price_On_Label.Size = New System.Drawing.Size(163, 21)
        Me.CB_Hide_Price_On_Label.TabIndex = 18959
        Me.CB_Hide_Price_On_Label.Text = "Hide Price On Label"
        Me.CB_Hide_Price_On_Label.UseVisualStyleBackColor = True
        'CB_Hide_CARAT
        Me.CB_Hide_CARAT.BackColor = System.Drawing.Color.Gray
        Me.CB_Hide_CARAT.ForeColor = System.Drawing.Color.White
        Me.CB_Hide_CARAT.Location = New System.Drawing.Point(1443, 381)
        Me.CB_Hide_CARAT.Name = "CB_Hide_CARAT"
        Me.CB_Hide_CARAT.Size = New System.Drawing.Size(163, 21)
        Me.CB_Hide_CARAT.TabIndex = 18958
        Me.CB_Hide_CARAT.Text = "Hide Carat On Label"
        Me.CB_Hide_CARAT.UseVisualStyleBackColor = True
        'CB_Parcel
        Me.CB_Parcel.BackColor = System.Drawing.Color.Gray
        Me.CB_Parcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Parcel.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Parcel.ForeColor = System.Drawing.Color.White
        Me.CB_Parcel.Location = New System.Drawing.Point(1349, 52)
        Me.CB_Parcel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Parcel.Name = "CB_Parcel"
        Me.CB_Parcel.Size = New System.Drawing.Size(232, 28)
        Me.CB_Parcel.TabIndex = 18957
        Me.CB_Parcel.Text = "PARCEL ITEMS"
        Me.CB_Parcel.UseVisualStyleBackColor = False
        'T_REMARKS
        Me.T_REMARKS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_REMARKS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_REMARKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_REMARKS.ForeColor = System.Drawing.Color.Black
        Me.T_REMARKS.Location = New System.Drawing.Point(1129, 400)
        Me.T_REMARKS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_REMARKS.Multiline = True
        Me.T_REMARKS.Name = "T_REMARKS"
        Me.T_REMARKS.Size = New System.Drawing.Size(264, 115)
        Me.T_REMARKS.TabIndex = 18895
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(1128, 376)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 20)
        Me.Label17.TabIndex = 18956
        Me.Label17.Text = "REMARKS"
        'CB_Unit
        Me.CB_Unit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Unit.ForeColor = System.Drawing.Color.Black
        Me.CB_Unit.FormattingEnabled = True
        Me.CB_Unit.Items.AddRange(New Object() {"ct", "g", "pc"})
        Me.CB_Unit.Location = New System.Drawing.Point(745, 117)
        Me.CB_Unit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Unit.Name = "CB_Unit"
        Me.CB_Unit.Size = New System.Drawing.Size(68, 28)
        Me.CB_Unit.TabIndex = 18954
        Me.CB_Unit.Text = "ct"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(745, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 20)
        Me.Label3.TabIndex = 18955
        Me.Label3.Text = "UNIT"
        'Label1
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1974, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 52)
        Me.Label1.TabIndex = 18953
        Me.Label1.Text = "LATEST CODES FROM THIS CATEGORY"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'DG_CODES
        Me.DG_CODES.BackgroundColor = System.Drawing.Color.White
        Me.DG_CODES.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_CODES.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_CODES.DefaultCellStyle = DataGridViewCellStyle13
        Me.DG_CODES.Location = New System.Drawing.Point(1976, 77)
        Me.DG_CODES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_CODES.Name = "DG_CODES"
        Me.DG_CODES.RowHeadersVisible = False
        Me.DG_CODES.RowHeadersWidth = 57
        Me.DG_CODES.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.DG_CODES.RowTemplate.Height = 35
        Me.DG_CODES.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_CODES.Size = New System.Drawing.Size(231, 242)
        Me.DG_CODES.TabIndex = 18952
        'CB_Sell_By_Piece
        Me.CB_Sell_By_Piece.BackColor = System.Drawing.Color.Gray
        Me.CB_Sell_By_Piece.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Sell_By_Piece.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Sell_By_Piece.ForeColor = System.Drawing.Color.White
        Me.CB_Sell_By_Piece.Location = New System.Drawing.Point(1350, 16)
        Me.CB_Sell_By_Piece.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Sell_By_Piece.Name = "CB_Sell_By_Piece"
        Me.CB_Sell_By_Piece.Size = New System.Drawing.Size(232, 28)
        Me.CB_Sell_By_Piece.TabIndex = 18951
        Me.CB_Sell_By_Piece.Text = "SELL STONE BY PIECE"
        Me.CB_Sell_By_Piece.UseVisualStyleBackColor = False
        'B_USE_EXISTING_BARCODE
        Me.B_USE_EXISTING_BARCODE.BackColor = System.Drawing.Color.Gray
        Me.B_USE_EXISTING_BARCODE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_USE_EXISTING_BARCODE.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_USE_EXISTING_BARCODE.FlatAppearance.BorderSize = 0
        Me.B_USE_EXISTING_BARCODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_USE_EXISTING_BARCODE.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_USE_EXISTING_BARCODE.ForeColor = System.Drawing.Color.White
        Me.B_USE_EXISTING_BARCODE.Location = New System.Drawing.Point(1442, 243)
        Me.B_USE_EXISTING_BARCODE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_USE_EXISTING_BARCODE.Name = "B_USE_EXISTING_BARCODE"
        Me.B_USE_EXISTING_BARCODE.Size = New System.Drawing.Size(164, 54)
        Me.B_USE_EXISTING_BARCODE.TabIndex = 18950
        Me.B_USE_EXISTING_BARCODE.Text = "USE EXISTING BARCODE"
        Me.B_USE_EXISTING_BARCODE.UseVisualStyleBackColor = True
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(469, 180)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(123, 20)
        Me.Label29.TabIndex = 18949
        Me.Label29.Text = "AVG WEIGHT"
        'CB_Stone_Name
        Me.CB_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Name.FormattingEnabled = True
        Me.CB_Stone_Name.Location = New System.Drawing.Point(841, 203)
        Me.CB_Stone_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stone_Name.Name = "CB_Stone_Name"
        Me.CB_Stone_Name.Size = New System.Drawing.Size(237, 28)
        Me.CB_Stone_Name.TabIndex = 18888
        'Label105
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(837, 180)
        Me.Label105.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(189, 20)
        Me.Label105.TabIndex = 18948
        Me.Label105.Text = "STONE NAME / TYPE"
        'T_DIMENSIONS_DEPTH
        Me.T_DIMENSIONS_DEPTH.BackColor = System.Drawing.Color.Red
        Me.T_DIMENSIONS_DEPTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DIMENSIONS_DEPTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_DIMENSIONS_DEPTH.ForeColor = System.Drawing.Color.Black
        Me.T_DIMENSIONS_DEPTH.Location = New System.Drawing.Point(1584, 120)
        Me.T_DIMENSIONS_DEPTH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_DIMENSIONS_DEPTH.Name = "T_DIMENSIONS_DEPTH"
        Me.T_DIMENSIONS_DEPTH.Size = New System.Drawing.Size(91, 26)
        Me.T_DIMENSIONS_DEPTH.TabIndex = 18885
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(1583, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 20)
        Me.Label14.TabIndex = 18947
        Me.Label14.Text = "DEPTH"
        'T_DIMENSIONS_WIDTH
        Me.T_DIMENSIONS_WIDTH.BackColor = System.Drawing.Color.Red
        Me.T_DIMENSIONS_WIDTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DIMENSIONS_WIDTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_DIMENSIONS_WIDTH.ForeColor = System.Drawing.Color.Black
        Me.T_DIMENSIONS_WIDTH.Location = New System.Drawing.Point(1462, 120)
        Me.T_DIMENSIONS_WIDTH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_DIMENSIONS_WIDTH.Name = "T_DIMENSIONS_WIDTH"
        Me.T_DIMENSIONS_WIDTH.Size = New System.Drawing.Size(91, 26)
        Me.T_DIMENSIONS_WIDTH.TabIndex = 18884
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1461, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 20)
        Me.Label8.TabIndex = 18946
        Me.Label8.Text = "WIDTH"
        'T_DIMENSIONS_LENGTH
        Me.T_DIMENSIONS_LENGTH.BackColor = System.Drawing.Color.Red
        Me.T_DIMENSIONS_LENGTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DIMENSIONS_LENGTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_DIMENSIONS_LENGTH.ForeColor = System.Drawing.Color.Black
        Me.T_DIMENSIONS_LENGTH.Location = New System.Drawing.Point(1346, 120)
        Me.T_DIMENSIONS_LENGTH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_DIMENSIONS_LENGTH.Name = "T_DIMENSIONS_LENGTH"
        Me.T_DIMENSIONS_LENGTH.Size = New System.Drawing.Size(91, 26)
        Me.T_DIMENSIONS_LENGTH.TabIndex = 18882
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1345, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 20)
        Me.Label4.TabIndex = 18945
        Me.Label4.Text = "LENGTH"
        'CB_Prices_Secondary_Currency
        Me.CB_Prices_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Prices_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Prices_Secondary_Currency.Checked = True
        Me.CB_Prices_Secondary_Currency.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Prices_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Prices_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(1442, 203)
        Me.CB_Prices_Secondary_Currency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(164, 32)
        Me.CB_Prices_Secondary_Currency.TabIndex = 18944
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN $"
        Me.CB_Prices_Secondary_Currency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Prices_Secondary_Currency.UseVisualStyleBackColor = True
        'CB_Collection
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(1126, 118)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(199, 28)
        Me.CB_Collection.TabIndex = 18880
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.CB_Update_Total_SELLING)
        Me.GroupBox2.Controls.Add(Me.B_Selling_Discount)
        Me.GroupBox2.Controls.Add(Me.CB_Update_Total_Cost)
        Me.GroupBox2.Controls.Add(Me.B_Cal_Discount)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.T_Total_Cost_Price_CT)
        Me.GroupBox2.Controls.Add(Me.L_Purchase_Amount_Per_Carat)
        Me.GroupBox2.Controls.Add(Me.L_Disc_Selling)
        Me.GroupBox2.Controls.Add(Me.T_Purchase_Price_Carat)
        Me.GroupBox2.Controls.Add(Me.T_Selling_Discount)
        Me.GroupBox2.Controls.Add(Me.L_Selling_Amount_Per_Carat)
        Me.GroupBox2.Controls.Add(Me.T_Selling_Price_Carat)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.L_Disc_Cost)
        Me.GroupBox2.Controls.Add(Me.T_Purchase_Discount)
        Me.GroupBox2.Controls.Add(Me.T_Total_Selling_Price_CT)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 355)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(832, 162)
        Me.GroupBox2.TabIndex = 18932
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pricing"
        'CB_Update_Total_SELLING
        Me.CB_Update_Total_SELLING.BackColor = System.Drawing.Color.Gray
        Me.CB_Update_Total_SELLING.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Update_Total_SELLING.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Update_Total_SELLING.ForeColor = System.Drawing.Color.White
        Me.CB_Update_Total_SELLING.Location = New System.Drawing.Point(472, 98)
        Me.CB_Update_Total_SELLING.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Update_Total_SELLING.Name = "CB_Update_Total_SELLING"
        Me.CB_Update_Total_SELLING.Size = New System.Drawing.Size(158, 47)
        Me.CB_Update_Total_SELLING.TabIndex = 18656
        Me.CB_Update_Total_SELLING.Text = "OVERRIDE TOTAL SELLING"
        Me.CB_Update_Total_SELLING.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Update_Total_SELLING.UseVisualStyleBackColor = True
        'B_Selling_Discount
        Me.B_Selling_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Selling_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Selling_Discount.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Selling_Discount.FlatAppearance.BorderSize = 0
        Me.B_Selling_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Selling_Discount.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Selling_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Selling_Discount.Location = New System.Drawing.Point(652, 97)
        Me.B_Selling_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Selling_Discount.Name = "B_Selling_Discount"
        Me.B_Selling_Discount.Size = New System.Drawing.Size(162, 47)
        Me.B_Selling_Discount.TabIndex = 18655
        Me.B_Selling_Discount.Text = "CALCULATE DISCOUNT"
        Me.B_Selling_Discount.UseVisualStyleBackColor = False
        Me.B_Selling_Discount.Visible = False
        'CB_Update_Total_Cost
        Me.CB_Update_Total_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_Update_Total_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Update_Total_Cost.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Update_Total_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_Update_Total_Cost.Location = New System.Drawing.Point(472, 31)
        Me.CB_Update_Total_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Update_Total_Cost.Name = "CB_Update_Total_Cost"
        Me.CB_Update_Total_Cost.Size = New System.Drawing.Size(158, 47)
        Me.CB_Update_Total_Cost.TabIndex = 18654
        Me.CB_Update_Total_Cost.Text = "OVERRIDE TOTAL COST"
        Me.CB_Update_Total_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Update_Total_Cost.UseVisualStyleBackColor = True
        'B_Cal_Discount
        Me.B_Cal_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Cal_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cal_Discount.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Cal_Discount.FlatAppearance.BorderSize = 0
        Me.B_Cal_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cal_Discount.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cal_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Cal_Discount.Location = New System.Drawing.Point(652, 29)
        Me.B_Cal_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Cal_Discount.Name = "B_Cal_Discount"
        Me.B_Cal_Discount.Size = New System.Drawing.Size(162, 47)
        Me.B_Cal_Discount.TabIndex = 18653
        Me.B_Cal_Discount.Text = "CALCULATE DISCOUNT"
        Me.B_Cal_Discount.UseVisualStyleBackColor = False
        Me.B_Cal_Discount.Visible = False
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(310, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(146, 20)
        Me.Label5.TabIndex = 1959
        Me.Label5.Text = "TOTAL SELLING"
        'T_Total_Cost_Price_CT
        Me.T_Total_Cost_Price_CT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_Price_CT.Location = New System.Drawing.Point(312, 52)
        Me.T_Total_Cost_Price_CT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost_Price_CT.Name = "T_Total_Cost_Price_CT"
        Me.T_Total_Cost_Price_CT.ReadOnly = True
        Me.T_Total_Cost_Price_CT.Size = New System.Drawing.Size(126, 26)
        Me.T_Total_Cost_Price_CT.TabIndex = 24
        'L_Purchase_Amount_Per_Carat
        Me.L_Purchase_Amount_Per_Carat.AutoSize = True
        Me.L_Purchase_Amount_Per_Carat.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Purchase_Amount_Per_Carat.ForeColor = System.Drawing.Color.Black
        Me.L_Purchase_Amount_Per_Carat.Location = New System.Drawing.Point(-1, 29)
        Me.L_Purchase_Amount_Per_Carat.Name = "L_Purchase_Amount_Per_Carat"
        Me.L_Purchase_Amount_Per_Carat.Size = New System.Drawing.Size(180, 20)
        Me.L_Purchase_Amount_Per_Carat.TabIndex = 1934
        Me.L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/CT"
        'L_Disc_Selling
        Me.L_Disc_Selling.AutoSize = True
        Me.L_Disc_Selling.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Disc_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Disc_Selling.Location = New System.Drawing.Point(197, 95)
        Me.L_Disc_Selling.Name = "L_Disc_Selling"
        Me.L_Disc_Selling.Size = New System.Drawing.Size(67, 20)
        Me.L_Disc_Selling.TabIndex = 1953
        Me.L_Disc_Selling.Text = "DISC%"
        'T_Purchase_Price_Carat
        Me.T_Purchase_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Price_Carat.Location = New System.Drawing.Point(9, 52)
        Me.T_Purchase_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purchase_Price_Carat.Name = "T_Purchase_Price_Carat"
        Me.T_Purchase_Price_Carat.Size = New System.Drawing.Size(139, 26)
        Me.T_Purchase_Price_Carat.TabIndex = 22
        'T_Selling_Discount
        Me.T_Selling_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Discount.Location = New System.Drawing.Point(170, 119)
        Me.T_Selling_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Discount.Name = "T_Selling_Discount"
        Me.T_Selling_Discount.Size = New System.Drawing.Size(124, 26)
        Me.T_Selling_Discount.TabIndex = 26
        'L_Selling_Amount_Per_Carat
        Me.L_Selling_Amount_Per_Carat.AutoSize = True
        Me.L_Selling_Amount_Per_Carat.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Selling_Amount_Per_Carat.ForeColor = System.Drawing.Color.Black
        Me.L_Selling_Amount_Per_Carat.Location = New System.Drawing.Point(3, 93)
        Me.L_Selling_Amount_Per_Carat.Name = "L_Selling_Amount_Per_Carat"
        Me.L_Selling_Amount_Per_Carat.Size = New System.Drawing.Size(159, 20)
        Me.L_Selling_Amount_Per_Carat.TabIndex = 1940
        Me.L_Selling_Amount_Per_Carat.Text = "SELLING AMT/CT"
        'T_Selling_Price_Carat
        Me.T_Selling_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Carat.Location = New System.Drawing.Point(5, 119)
        Me.T_Selling_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Price_Carat.Name = "T_Selling_Price_Carat"
        Me.T_Selling_Price_Carat.Size = New System.Drawing.Size(141, 26)
        Me.T_Selling_Price_Carat.TabIndex = 25
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(310, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 20)
        Me.Label10.TabIndex = 1957
        Me.Label10.Text = "TOTAL COST"
        'L_Disc_Cost
        Me.L_Disc_Cost.AutoSize = True
        Me.L_Disc_Cost.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Disc_Cost.ForeColor = System.Drawing.Color.Black
        Me.L_Disc_Cost.Location = New System.Drawing.Point(197, 29)
        Me.L_Disc_Cost.Name = "L_Disc_Cost"
        Me.L_Disc_Cost.Size = New System.Drawing.Size(67, 20)
        Me.L_Disc_Cost.TabIndex = 1945
        Me.L_Disc_Cost.Text = "DISC%"
        'T_Purchase_Discount
        Me.T_Purchase_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Discount.Location = New System.Drawing.Point(170, 52)
        Me.T_Purchase_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purchase_Discount.Name = "T_Purchase_Discount"
        Me.T_Purchase_Discount.Size = New System.Drawing.Size(124, 26)
        Me.T_Purchase_Discount.TabIndex = 23
        'T_Total_Selling_Price_CT
        Me.T_Total_Selling_Price_CT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price_CT.Location = New System.Drawing.Point(310, 119)
        Me.T_Total_Selling_Price_CT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling_Price_CT.Name = "T_Total_Selling_Price_CT"
        Me.T_Total_Selling_Price_CT.ReadOnly = True
        Me.T_Total_Selling_Price_CT.Size = New System.Drawing.Size(128, 26)
        Me.T_Total_Selling_Price_CT.TabIndex = 27
        'B_Search
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1443, 456)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(163, 54)
        Me.B_Search.TabIndex = 18896
        Me.B_Search.Text = "ADD"
        Me.B_Search.UseVisualStyleBackColor = False
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.CB_Finish_Cut)
        Me.GroupBox1.Controls.Add(Me.CB_Finish_Symmetry)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.CB_Finish_Polish)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 243)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(449, 96)
        Me.GroupBox1.TabIndex = 18931
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Finish"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(13, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 18717
        Me.Label12.Text = "Cut"
        'CB_Finish_Cut
        Me.CB_Finish_Cut.BackColor = System.Drawing.Color.Red
        Me.CB_Finish_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Finish_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Cut.FormattingEnabled = True
        Me.CB_Finish_Cut.Items.AddRange(New Object() {"Any", "Ideal", "Excellent", "Very Good", "Good", "Fair", "Poor"})
        Me.CB_Finish_Cut.Location = New System.Drawing.Point(9, 48)
        Me.CB_Finish_Cut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Finish_Cut.Name = "CB_Finish_Cut"
        Me.CB_Finish_Cut.Size = New System.Drawing.Size(139, 28)
        Me.CB_Finish_Cut.TabIndex = 11
        'CB_Finish_Symmetry
        Me.CB_Finish_Symmetry.BackColor = System.Drawing.Color.Red
        Me.CB_Finish_Symmetry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Finish_Symmetry.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Symmetry.FormattingEnabled = True
        Me.CB_Finish_Symmetry.Items.AddRange(New Object() {"Any", "Ideal", "Excellent", "Very Good", "Good", "Fair", "Poor"})
        Me.CB_Finish_Symmetry.Location = New System.Drawing.Point(310, 48)
        Me.CB_Finish_Symmetry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Finish_Symmetry.Name = "CB_Finish_Symmetry"
        Me.CB_Finish_Symmetry.Size = New System.Drawing.Size(128, 28)
        Me.CB_Finish_Symmetry.TabIndex = 13
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(308, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(107, 20)
        Me.Label27.TabIndex = 18647
        Me.Label27.Text = "SYMMETRY"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(168, 26)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 20)
        Me.Label26.TabIndex = 18646
        Me.Label26.Text = "POLISH"
        'CB_Finish_Polish
        Me.CB_Finish_Polish.BackColor = System.Drawing.Color.Red
        Me.CB_Finish_Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Finish_Polish.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Polish.FormattingEnabled = True
        Me.CB_Finish_Polish.Items.AddRange(New Object() {"Any", "Ideal", "Excellent", "Very Good", "Good", "Fair", "Poor"})
        Me.CB_Finish_Polish.Location = New System.Drawing.Point(170, 48)
        Me.CB_Finish_Polish.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Finish_Polish.Name = "CB_Finish_Polish"
        Me.CB_Finish_Polish.Size = New System.Drawing.Size(124, 28)
        Me.CB_Finish_Polish.TabIndex = 12
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(474, 268)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 20)
        Me.Label2.TabIndex = 18930
        Me.Label2.Text = "SHADES"
        'CB_Shades
        Me.CB_Shades.BackColor = System.Drawing.Color.Red
        Me.CB_Shades.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Shades.ForeColor = System.Drawing.Color.Black
        Me.CB_Shades.FormattingEnabled = True
        Me.CB_Shades.Items.AddRange(New Object() {"None/White", "No BGM", "No Mixed", "No Yellow", "No Brown", "No Green", "No Grey", "No Black", "No Pink", "No Blue"})
        Me.CB_Shades.Location = New System.Drawing.Point(467, 291)
        Me.CB_Shades.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Shades.Name = "CB_Shades"
        Me.CB_Shades.Size = New System.Drawing.Size(125, 28)
        Me.CB_Shades.TabIndex = 18889
        'PB_Shape
        Me.PB_Shape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Shape.Location = New System.Drawing.Point(1692, 281)
        Me.PB_Shape.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Shape.Name = "PB_Shape"
        Me.PB_Shape.Size = New System.Drawing.Size(194, 136)
        Me.PB_Shape.TabIndex = 18929
        Me.PB_Shape.TabStop = False
        'T_Carat
        Me.T_Carat.BackColor = System.Drawing.Color.Red
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(825, 117)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(97, 26)
        Me.T_Carat.TabIndex = 18877
        'BP_Capture_Image
        Me.BP_Capture_Image.BackgroundImage = My.Resources.Resources.camera_6726
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(1698, 206)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(60, 60)
        Me.BP_Capture_Image.TabIndex = 18928
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        'CB_Certificate
        Me.CB_Certificate.BackColor = System.Drawing.Color.Gray
        Me.CB_Certificate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Certificate.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Certificate.ForeColor = System.Drawing.Color.White
        Me.CB_Certificate.Location = New System.Drawing.Point(962, 282)
        Me.CB_Certificate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Certificate.Name = "CB_Certificate"
        Me.CB_Certificate.Size = New System.Drawing.Size(139, 35)
        Me.CB_Certificate.TabIndex = 18893
        Me.CB_Certificate.Text = "CERTIFICATE"
        Me.CB_Certificate.UseVisualStyleBackColor = False
        'BP_Upload_Image
        Me.BP_Upload_Image.BackgroundImage = My.Resources.Resources.upload_900
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(1831, 206)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(64, 60)
        Me.BP_Upload_Image.TabIndex = 18926
        Me.BP_Upload_Image.UseVisualStyleBackColor = True
        'PB_Gallery1
        Me.PB_Gallery1.BackColor = System.Drawing.Color.Red
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1699, 36)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(187, 145)
        Me.PB_Gallery1.TabIndex = 18925
        Me.PB_Gallery1.TabStop = False
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(1125, 95)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(126, 20)
        Me.Label45.TabIndex = 18943
        Me.Label45.Text = "COLLECTION"
        'CB_PRINT
        Me.CB_PRINT.BackColor = System.Drawing.Color.Gray
        Me.CB_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_PRINT.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_PRINT.ForeColor = System.Drawing.Color.White
        Me.CB_PRINT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_PRINT.Location = New System.Drawing.Point(688, 809)
        Me.CB_PRINT.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_PRINT.Name = "CB_PRINT"
        Me.CB_PRINT.Size = New System.Drawing.Size(134, 66)
        Me.CB_PRINT.TabIndex = 18942
        Me.CB_PRINT.Text = "PRINT"
        Me.CB_PRINT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_PRINT.UseVisualStyleBackColor = True
        'CB_Add_Cost_To_Supplier
        Me.CB_Add_Cost_To_Supplier.BackColor = System.Drawing.Color.Gray
        Me.CB_Add_Cost_To_Supplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Add_Cost_To_Supplier.Checked = True
        Me.CB_Add_Cost_To_Supplier.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Add_Cost_To_Supplier.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Add_Cost_To_Supplier.ForeColor = System.Drawing.Color.White
        Me.CB_Add_Cost_To_Supplier.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Add_Cost_To_Supplier.Location = New System.Drawing.Point(841, 809)
        Me.CB_Add_Cost_To_Supplier.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Add_Cost_To_Supplier.Name = "CB_Add_Cost_To_Supplier"
        Me.CB_Add_Cost_To_Supplier.Size = New System.Drawing.Size(169, 66)
        Me.CB_Add_Cost_To_Supplier.TabIndex = 18941
        Me.CB_Add_Cost_To_Supplier.Text = "ADD COST TO SUPPLIER"
        Me.CB_Add_Cost_To_Supplier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Add_Cost_To_Supplier.UseVisualStyleBackColor = True
        'BP_Refresh
        Me.BP_Refresh.BackgroundImage = My.Resources.Resources.Rafiqul_Hassan_Blogger_Refresh_72
        Me.BP_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Refresh.FlatAppearance.BorderSize = 0
        Me.BP_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Refresh.ForeColor = System.Drawing.Color.Black
        Me.BP_Refresh.Location = New System.Drawing.Point(1599, 27)
        Me.BP_Refresh.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Size = New System.Drawing.Size(52, 51)
        Me.BP_Refresh.TabIndex = 18940
        Me.BP_Refresh.UseVisualStyleBackColor = True
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(314, 20)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(353, 20)
        Me.Label6.TabIndex = 18939
        Me.Label6.Text = "CLICK ON LOUPE TO SELECT SUPPLIER"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(10, 24)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 20)
        Me.Label11.TabIndex = 18938
        Me.Label11.Text = "PO#"
        'B_Existing_Barcode
        Me.B_Existing_Barcode.BackColor = System.Drawing.Color.Gray
        Me.B_Existing_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Existing_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Existing_Barcode.FlatAppearance.BorderSize = 0
        Me.B_Existing_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Existing_Barcode.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Existing_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Existing_Barcode.Location = New System.Drawing.Point(1442, 305)
        Me.B_Existing_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Existing_Barcode.Name = "B_Existing_Barcode"
        Me.B_Existing_Barcode.Size = New System.Drawing.Size(164, 54)
        Me.B_Existing_Barcode.TabIndex = 18937
        Me.B_Existing_Barcode.Text = "ADD TO EXISTING BARCODE"
        Me.B_Existing_Barcode.UseVisualStyleBackColor = True
        'T_Equivalent_Cost_Secondary_Currency
        Me.T_Equivalent_Cost_Secondary_Currency.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_Cost_Secondary_Currency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_Cost_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_Cost_Secondary_Currency.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_Cost_Secondary_Currency.Location = New System.Drawing.Point(198, 837)
        Me.T_Equivalent_Cost_Secondary_Currency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Equivalent_Cost_Secondary_Currency.Name = "T_Equivalent_Cost_Secondary_Currency"
        Me.T_Equivalent_Cost_Secondary_Currency.ReadOnly = True
        Me.T_Equivalent_Cost_Secondary_Currency.Size = New System.Drawing.Size(259, 26)
        Me.T_Equivalent_Cost_Secondary_Currency.TabIndex = 18935
        Me.T_Equivalent_Cost_Secondary_Currency.Visible = False
        'L_Equivalent_Cost_Secondary
        Me.L_Equivalent_Cost_Secondary.AutoSize = True
        Me.L_Equivalent_Cost_Secondary.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Equivalent_Cost_Secondary.ForeColor = System.Drawing.Color.Black
        Me.L_Equivalent_Cost_Secondary.Location = New System.Drawing.Point(194, 814)
        Me.L_Equivalent_Cost_Secondary.Name = "L_Equivalent_Cost_Secondary"
        Me.L_Equivalent_Cost_Secondary.Size = New System.Drawing.Size(229, 20)
        Me.L_Equivalent_Cost_Secondary.TabIndex = 18936
        Me.L_Equivalent_Cost_Secondary.Text = "Equiv Cost Price Sec Curr"
        Me.L_Equivalent_Cost_Secondary.Visible = False
        'T_Stone_Size
        Me.T_Stone_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stone_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stone_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stone_Size.ForeColor = System.Drawing.Color.Black
        Me.T_Stone_Size.Location = New System.Drawing.Point(466, 203)
        Me.T_Stone_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stone_Size.Name = "T_Stone_Size"
        Me.T_Stone_Size.Size = New System.Drawing.Size(126, 26)
        Me.T_Stone_Size.TabIndex = 18886
        'B_Save
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1034, 809)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(192, 62)
        Me.B_Save.TabIndex = 18910
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = False
        'T_Total_Selling_Price
        Me.T_Total_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price.Location = New System.Drawing.Point(480, 837)
        Me.T_Total_Selling_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling_Price.Name = "T_Total_Selling_Price"
        Me.T_Total_Selling_Price.ReadOnly = True
        Me.T_Total_Selling_Price.Size = New System.Drawing.Size(201, 26)
        Me.T_Total_Selling_Price.TabIndex = 18900
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(476, 814)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(162, 20)
        Me.Label15.TabIndex = 18901
        Me.Label15.Text = "Total Selling Price"
        'DG
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle14
        Me.DG.Location = New System.Drawing.Point(5, 525)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 80
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1473, 260)
        Me.DG.TabIndex = 18933
        'Column1
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Delete Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 22
        'Column2
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 54
        'T_Total_Cost_Price
        Me.T_Total_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_Price.Location = New System.Drawing.Point(15, 837)
        Me.T_Total_Cost_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost_Price.Name = "T_Total_Cost_Price"
        Me.T_Total_Cost_Price.ReadOnly = True
        Me.T_Total_Cost_Price.Size = New System.Drawing.Size(151, 26)
        Me.T_Total_Cost_Price.TabIndex = 18898
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(12, 814)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(144, 20)
        Me.Label28.TabIndex = 18899
        Me.Label28.Text = "Total Cost Price"
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1262, 810)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(230, 62)
        Me.Button3.TabIndex = 18934
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(177, 180)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 20)
        Me.Label19.TabIndex = 18906
        Me.Label19.Text = "COLOR"
        'CB_FL
        Me.CB_FL.BackColor = System.Drawing.Color.Red
        Me.CB_FL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_FL.ForeColor = System.Drawing.Color.Black
        Me.CB_FL.FormattingEnabled = True
        Me.CB_FL.Items.AddRange(New Object() {"None", "Very Slight", "Faint / Slight", "Medium", "Strong", "Very Strong"})
        Me.CB_FL.Location = New System.Drawing.Point(318, 203)
        Me.CB_FL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_FL.Name = "CB_FL"
        Me.CB_FL.Size = New System.Drawing.Size(128, 28)
        Me.CB_FL.TabIndex = 18883
        'T_Stones_Count
        Me.T_Stones_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Count.Location = New System.Drawing.Point(618, 203)
        Me.T_Stones_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stones_Count.Name = "T_Stones_Count"
        Me.T_Stones_Count.Size = New System.Drawing.Size(179, 26)
        Me.T_Stones_Count.TabIndex = 18887
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(318, 180)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(31, 20)
        Me.Label25.TabIndex = 18909
        Me.Label25.Text = "FL"
        'CB_No_Stones
        Me.CB_No_Stones.BackColor = System.Drawing.Color.Gray
        Me.CB_No_Stones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_No_Stones.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_No_Stones.ForeColor = System.Drawing.Color.White
        Me.CB_No_Stones.Location = New System.Drawing.Point(962, 236)
        Me.CB_No_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_No_Stones.Name = "CB_No_Stones"
        Me.CB_No_Stones.Size = New System.Drawing.Size(139, 38)
        Me.CB_No_Stones.TabIndex = 18892
        Me.CB_No_Stones.Text = "STONES NOT COUNTED"
        Me.CB_No_Stones.UseVisualStyleBackColor = False
        'L_BARCODE
        Me.L_BARCODE.AutoSize = True
        Me.L_BARCODE.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BARCODE.ForeColor = System.Drawing.Color.Black
        Me.L_BARCODE.Location = New System.Drawing.Point(314, 93)
        Me.L_BARCODE.Name = "L_BARCODE"
        Me.L_BARCODE.Size = New System.Drawing.Size(60, 20)
        Me.L_BARCODE.TabIndex = 18924
        Me.L_BARCODE.Text = "REF #"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(11, 93)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 20)
        Me.Label22.TabIndex = 18923
        Me.Label22.Text = "CATEGORY"
        'T_Supplier_Name
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(318, 44)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(349, 26)
        Me.T_Supplier_Name.TabIndex = 18911
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'CB_Category
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(15, 117)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(287, 28)
        Me.CB_Category.TabIndex = 18875
        'T_Ref_Number
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(318, 119)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.ReadOnly = True
        Me.T_Ref_Number.Size = New System.Drawing.Size(128, 26)
        Me.T_Ref_Number.TabIndex = 18921
        'T_Description
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(466, 119)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(266, 26)
        Me.T_Description.TabIndex = 18876
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(470, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.TabIndex = 18922
        Me.Label13.Text = "DESCRIPTION"
        'L_Warehouse
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(1122, 16)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18919
        Me.L_Warehouse.Text = "WAREHOUSE"
        'CB_Warehouse
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1126, 40)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(199, 28)
        Me.CB_Warehouse.TabIndex = 18920
        'BP_Load_Client
        Me.BP_Load_Client.BackgroundImage = My.Resources.Resources.search_2906
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(688, 27)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(44, 43)
        Me.BP_Load_Client.TabIndex = 18918
        Me.BP_Load_Client.UseVisualStyleBackColor = True
        'T_Supplier_Invoice_Number
        Me.T_Supplier_Invoice_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Invoice_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Invoice_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Invoice_Number.Location = New System.Drawing.Point(928, 40)
        Me.T_Supplier_Invoice_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier_Invoice_Number.Name = "T_Supplier_Invoice_Number"
        Me.T_Supplier_Invoice_Number.Size = New System.Drawing.Size(173, 26)
        Me.T_Supplier_Invoice_Number.TabIndex = 18916
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(928, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(187, 20)
        Me.Label24.TabIndex = 18917
        Me.Label24.Text = "SUPPLIER INVOICE#"
        'DG_TEMP
        Me.DG_TEMP.BackgroundColor = System.Drawing.Color.Blue
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(947, 773)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(31, 25)
        Me.DG_TEMP.TabIndex = 18915
        Me.DG_TEMP.Visible = False
        'DTP_Entry_Date
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(768, 40)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(132, 26)
        Me.DTP_Entry_Date.TabIndex = 18912
        Me.DTP_Entry_Date.Visible = False
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(764, 16)
        Me.Label51.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(84, 20)
        Me.Label51.TabIndex = 18913
        Me.Label51.Text = "PO DATE"
        Me.Label51.Visible = False
        'T_PO_ID
        Me.T_PO_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PO_ID.ForeColor = System.Drawing.Color.Black
        Me.T_PO_ID.Location = New System.Drawing.Point(13, 47)
        Me.T_PO_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PO_ID.Name = "T_PO_ID"
        Me.T_PO_ID.ReadOnly = True
        Me.T_PO_ID.Size = New System.Drawing.Size(289, 26)
        Me.T_PO_ID.TabIndex = 18914
        'B_Get_Net_Cachette_Number
        Me.B_Get_Net_Cachette_Number.BackColor = System.Drawing.Color.Gray
        Me.B_Get_Net_Cachette_Number.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Get_Net_Cachette_Number.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.B_Get_Net_Cachette_Number.FlatAppearance.BorderSize = 0
        Me.B_Get_Net_Cachette_Number.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Get_Net_Cachette_Number.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Get_Net_Cachette_Number.ForeColor = System.Drawing.Color.White
        Me.B_Get_Net_Cachette_Number.Location = New System.Drawing.Point(841, 453)
        Me.B_Get_Net_Cachette_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Get_Net_Cachette_Number.Name = "B_Get_Net_Cachette_Number"
        Me.B_Get_Net_Cachette_Number.Size = New System.Drawing.Size(259, 33)
        Me.B_Get_Net_Cachette_Number.TabIndex = 18897
        Me.B_Get_Net_Cachette_Number.Text = "GET CACHETTE#"
        Me.B_Get_Net_Cachette_Number.UseVisualStyleBackColor = True
        Me.B_Get_Net_Cachette_Number.Visible = False
        'T_Cachette_Number
        Me.T_Cachette_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cachette_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cachette_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cachette_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Cachette_Number.Location = New System.Drawing.Point(841, 488)
        Me.T_Cachette_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cachette_Number.Name = "T_Cachette_Number"
        Me.T_Cachette_Number.Size = New System.Drawing.Size(257, 26)
        Me.T_Cachette_Number.TabIndex = 18902
        Me.T_Cachette_Number.Visible = False
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(13, 180)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 20)
        Me.Label18.TabIndex = 18905
        Me.Label18.Text = "CLARITY"
        'CB_Cut
        Me.CB_Cut.BackColor = System.Drawing.Color.Red
        Me.CB_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Cut.FormattingEnabled = True
        Me.CB_Cut.Items.AddRange(New Object() {"Rough", "Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Glam", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Mixed", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rectangular", "Rose", "Round", "Round Brilliant", "Shield", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_Cut.Location = New System.Drawing.Point(928, 117)
        Me.CB_Cut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Cut.Name = "CB_Cut"
        Me.CB_Cut.Size = New System.Drawing.Size(173, 28)
        Me.CB_Cut.TabIndex = 18878
        Me.CB_Cut.Text = "Round"
        'P_Diamond_Main_Certificate
        Me.P_Diamond_Main_Certificate.BackColor = System.Drawing.Color.White
        Me.P_Diamond_Main_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.Label23)
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.T_Certificate_Number)
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.CB_Certificate_Type)
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.Label20)
        Me.P_Diamond_Main_Certificate.Location = New System.Drawing.Point(841, 318)
        Me.P_Diamond_Main_Certificate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Diamond_Main_Certificate.Name = "P_Diamond_Main_Certificate"
        Me.P_Diamond_Main_Certificate.Size = New System.Drawing.Size(228, 132)
        Me.P_Diamond_Main_Certificate.TabIndex = 18927
        Me.P_Diamond_Main_Certificate.Visible = False
        'L_Carat
        Me.L_Carat.AutoSize = True
        Me.L_Carat.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Carat.ForeColor = System.Drawing.Color.Black
        Me.L_Carat.Location = New System.Drawing.Point(824, 91)
        Me.L_Carat.Name = "L_Carat"
        Me.L_Carat.Size = New System.Drawing.Size(69, 20)
        Me.L_Carat.TabIndex = 18903
        Me.L_Carat.Text = "CARAT"
        'CB_Color
        Me.CB_Color.BackColor = System.Drawing.Color.Red
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Items.AddRange(New Object() {"D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N-O", "P-R", "S-Z", "Other"})
        Me.CB_Color.Location = New System.Drawing.Point(178, 203)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(124, 28)
        Me.CB_Color.TabIndex = 18881
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(933, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(124, 20)
        Me.Label16.TabIndex = 18904
        Me.Label16.Text = "CUT / SHAPE"
        'CB_Clarity
        Me.CB_Clarity.BackColor = System.Drawing.Color.Red
        Me.CB_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Clarity.Items.AddRange(New Object() {"LC", "VVS1", "VVS2", "VS", "VS1", "VS2", "SI1", "SI2", "SI3", "P1", "P2", "P3", "I1", "I2", "I3", "FL", "IF", "VS-GSI", "Other"})
        Me.CB_Clarity.Location = New System.Drawing.Point(15, 203)
        Me.CB_Clarity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Clarity.Name = "CB_Clarity"
        Me.CB_Clarity.Size = New System.Drawing.Size(141, 28)
        Me.CB_Clarity.TabIndex = 18879
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(478, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 20)
        Me.Label7.TabIndex = 18907
        Me.Label7.Text = "STONE SIZE"
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(615, 180)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 18908
        Me.Label9.Text = "# STONES"
        'Frm_GIA_Solvito
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1924, 1055)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.CB_Brand)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.CB_LASER)
        Me.Controls.Add(Me.T_TABLE_PERCENTAGE)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.T_TD_PERCENTAGE)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CB_Print_Template2)
        Me.Controls.Add(Me.CB_Hide_Price_On_Label)
        Me.Controls.Add(Me.CB_Hide_CARAT)
        Me.Controls.Add(Me.CB_Parcel)
        Me.Controls.Add(Me.T_REMARKS)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CB_Unit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG_CODES)
        Me.Controls.Add(Me.CB_Sell_By_Piece)
        Me.Controls.Add(Me.B_USE_EXISTING_BARCODE)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_Stone_Name)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.T_DIMENSIONS_DEPTH)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T_DIMENSIONS_WIDTH)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_DIMENSIONS_LENGTH)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_Shades)
        Me.Controls.Add(Me.PB_Shape)
        Me.Controls.Add(Me.T_Carat)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.CB_Certificate)
        Me.Controls.Add(Me.BP_Upload_Image)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.CB_PRINT)
        Me.Controls.Add(Me.CB_Add_Cost_To_Supplier)
        Me.Controls.Add(Me.BP_Refresh)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.B_Existing_Barcode)
        Me.Controls.Add(Me.T_Equivalent_Cost_Secondary_Currency)
        Me.Controls.Add(Me.L_Equivalent_Cost_Secondary)
        Me.Controls.Add(Me.T_Stone_Size)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.T_Total_Selling_Price)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_Total_Cost_Price)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.CB_FL)
        Me.Controls.Add(Me.T_Stones_Count)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.CB_No_Stones)
        Me.Controls.Add(Me.L_BARCODE)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.T_Supplier_Name)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Supplier_Invoice_Number)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.T_PO_ID)
        Me.Controls.Add(Me.B_Get_Net_Cachette_Number)
        Me.Controls.Add(Me.T_Cachette_Number)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CB_Cut)
        Me.Controls.Add(Me.P_Diamond_Main_Certificate)
        Me.Controls.Add(Me.L_Carat)
        Me.Controls.Add(Me.CB_Color)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CB_Clarity)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Name = "Frm_GIA_Solvito"
        Me.Text = "Frm_GIA_Solvito"
        CType(Me.DG_CODES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PB_Shape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Diamond_Main_Certificate.ResumeLayout(False)
        Me.P_Diamond_Main_Certificate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label23 As Label
    Friend WithEvents CB_Certificate_Type As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents CB_Group As ComboBox
    Friend WithEvents T_Certificate_Number As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CB_Brand As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CB_LASER As CheckBox
    Friend WithEvents T_TABLE_PERCENTAGE As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents T_TD_PERCENTAGE As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents CB_Print_Template2 As CheckBox
    Friend WithEvents CB_Hide_Price_On_Label As CheckBox
    Friend WithEvents CB_Hide_CARAT As CheckBox
    Friend WithEvents CB_Parcel As CheckBox
    Friend WithEvents T_REMARKS As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents CB_Unit As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents DG_CODES As DataGridView
    Friend WithEvents CB_Sell_By_Piece As CheckBox
    Friend WithEvents B_USE_EXISTING_BARCODE As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_Stone_Name As ComboBox
    Friend WithEvents Label105 As Label
    Friend WithEvents T_DIMENSIONS_DEPTH As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_DIMENSIONS_WIDTH As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_DIMENSIONS_LENGTH As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Prices_Secondary_Currency As CheckBox
    Friend WithEvents CB_Collection As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents CB_Update_Total_SELLING As CheckBox
    Friend WithEvents B_Selling_Discount As Button
    Friend WithEvents CB_Update_Total_Cost As CheckBox
    Friend WithEvents B_Cal_Discount As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Total_Cost_Price_CT As TextBox
    Friend WithEvents L_Purchase_Amount_Per_Carat As Label
    Friend WithEvents L_Disc_Selling As Label
    Friend WithEvents T_Purchase_Price_Carat As TextBox
    Friend WithEvents T_Selling_Discount As TextBox
    Friend WithEvents L_Selling_Amount_Per_Carat As Label
    Friend WithEvents T_Selling_Price_Carat As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents L_Disc_Cost As Label
    Friend WithEvents T_Purchase_Discount As TextBox
    Friend WithEvents T_Total_Selling_Price_CT As TextBox
    Friend WithEvents B_Search As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Finish_Cut As ComboBox
    Friend WithEvents CB_Finish_Symmetry As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents CB_Finish_Polish As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CB_Shades As ComboBox
    Friend WithEvents PB_Shape As PictureBox
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents BP_Capture_Image As Button
    Friend WithEvents CB_Certificate As CheckBox
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents Label45 As Label
    Friend WithEvents CB_PRINT As CheckBox
    Friend WithEvents CB_Add_Cost_To_Supplier As CheckBox
    Friend WithEvents BP_Refresh As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents B_Existing_Barcode As Button
    Friend WithEvents T_Equivalent_Cost_Secondary_Currency As TextBox
    Friend WithEvents L_Equivalent_Cost_Secondary As Label
    Friend WithEvents T_Stone_Size As TextBox
    Friend WithEvents B_Save As Button
    Friend WithEvents T_Total_Selling_Price As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Column2 As DataGridViewImageColumn
    Friend WithEvents T_Total_Cost_Price As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents CB_FL As ComboBox
    Friend WithEvents T_Stones_Count As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents CB_No_Stones As CheckBox
    Friend WithEvents L_BARCODE As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents T_Supplier_Name As TextBox
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Supplier_Invoice_Number As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents DTP_Entry_Date As DateTimePicker
    Friend WithEvents Label51 As Label
    Friend WithEvents T_PO_ID As TextBox
    Friend WithEvents B_Get_Net_Cachette_Number As Button
    Friend WithEvents T_Cachette_Number As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents CB_Cut As ComboBox
    Friend WithEvents P_Diamond_Main_Certificate As Panel
    Friend WithEvents L_Carat As Label
    Friend WithEvents CB_Color As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents CB_Clarity As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
End Class
