Partial Class Frm_VELTENIX_Controls_Config
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_VELTENIX_Controls_Config))
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.L_Remarks = New System.Windows.Forms.Label()
        Me.L_Labor_Gram_A_Selling = New System.Windows.Forms.Label()
        Me.L_Loss_Percentage_A = New System.Windows.Forms.Label()
        Me.L_C_LABOR_G_A = New System.Windows.Forms.Label()
        Me.L_Default_Discount = New System.Windows.Forms.Label()
        Me.L_Margin_Increase = New System.Windows.Forms.Label()
        Me.L_Cost_Raw_Material = New System.Windows.Forms.Label()
        Me.L_O7 = New System.Windows.Forms.Label()
        Me.L_O6 = New System.Windows.Forms.Label()
        Me.L_Tagged_Weight_B = New System.Windows.Forms.Label()
        Me.L_O5 = New System.Windows.Forms.Label()
        Me.L_P_Equivalent_Platinum = New System.Windows.Forms.Label()
        Me.L_O4 = New System.Windows.Forms.Label()
        Me.L_Tagged_Weight_A = New System.Windows.Forms.Label()
        Me.L_P_Equivalent_Silver_952 = New System.Windows.Forms.Label()
        Me.L_O3 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.L_P_Equivalent_Gold_18K = New System.Windows.Forms.Label()
        Me.L_STONES = New System.Windows.Forms.Label()
        Me.L_LABOR = New System.Windows.Forms.Label()
        Me.L_O2 = New System.Windows.Forms.Label()
        Me.L_O1 = New System.Windows.Forms.Label()
        Me.L_SETTINGS = New System.Windows.Forms.Label()
        Me.L_POLISH = New System.Windows.Forms.Label()
        Me.L_Total_Services = New System.Windows.Forms.Label()
        Me.L_Total_Stones = New System.Windows.Forms.Label()
        Me.L_Total_Selling = New System.Windows.Forms.Label()
        Me.L_Stones_Selling = New System.Windows.Forms.Label()
        Me.L_OVERALL_SELLING = New System.Windows.Forms.Label()
        Me.L_LABOR_SELLING = New System.Windows.Forms.Label()
        Me.L_Total_Carats = New System.Windows.Forms.Label()
        Me.L_Appraisal_Remarks = New System.Windows.Forms.Label()
        Me.L_Appraisal = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.L_Total_Qty = New System.Windows.Forms.Label()
        Me.L_TOTAL_COST = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Toggle49 = New SyriLix.Toggle()
        Me.Toggle48 = New SyriLix.Toggle()
        Me.Toggle47 = New SyriLix.Toggle()
        Me.Toggle46 = New SyriLix.Toggle()
        Me.Toggle45 = New SyriLix.Toggle()
        Me.Toggle44 = New SyriLix.Toggle()
        Me.Toggle43 = New SyriLix.Toggle()
        Me.Toggle42 = New SyriLix.Toggle()
        Me.Toggle41 = New SyriLix.Toggle()
        Me.Toggle40 = New SyriLix.Toggle()
        Me.Toggle39 = New SyriLix.Toggle()
        Me.Toggle38 = New SyriLix.Toggle()
        Me.Toggle37 = New SyriLix.Toggle()
        Me.Toggle36 = New SyriLix.Toggle()
        Me.Toggle35 = New SyriLix.Toggle()
        Me.Toggle34 = New SyriLix.Toggle()
        Me.Toggle33 = New SyriLix.Toggle()
        Me.Toggle32 = New SyriLix.Toggle()
        Me.Toggle31 = New SyriLix.Toggle()
        Me.Toggle30 = New SyriLix.Toggle()
        Me.Toggle29 = New SyriLix.Toggle()
        Me.Toggle28 = New SyriLix.Toggle()
        Me.Toggle27 = New SyriLix.Toggle()
        Me.Toggle26 = New SyriLix.Toggle()
        Me.Toggle25 = New SyriLix.Toggle()
        Me.Toggle24 = New SyriLix.Toggle()
        Me.Toggle23 = New SyriLix.Toggle()
        Me.Toggle22 = New SyriLix.Toggle()
        Me.Toggle21 = New SyriLix.Toggle()
        Me.Toggle20 = New SyriLix.Toggle()
        Me.Toggle19 = New SyriLix.Toggle()
        Me.Toggle18 = New SyriLix.Toggle()
        Me.Toggle17 = New SyriLix.Toggle()
        Me.Toggle16 = New SyriLix.Toggle()
        Me.Toggle15 = New SyriLix.Toggle()
        Me.Toggle14 = New SyriLix.Toggle()
        Me.Toggle13 = New SyriLix.Toggle()
        Me.Toggle12 = New SyriLix.Toggle()
        Me.Toggle11 = New SyriLix.Toggle()
        Me.Toggle10 = New SyriLix.Toggle()
        Me.Toggle7 = New SyriLix.Toggle()
        Me.Toggle6 = New SyriLix.Toggle()
        Me.Toggle3 = New SyriLix.Toggle()
        Me.Toggle2 = New SyriLix.Toggle()
        Me.Toggle1 = New SyriLix.Toggle()
        Me.TG_Labor_Gram_A_Selling = New SyriLix.Toggle()
        Me.TG_Labor_Gram_A_Cost = New SyriLix.Toggle()
        Me.TG_Loss_Percentage_A = New SyriLix.Toggle()
        Me.TG_Brand = New SyriLix.Toggle()
        Me.TG_Origin = New SyriLix.Toggle()
        Me.TG_Item_Group = New SyriLix.Toggle()
        Me.TG_Location = New SyriLix.Toggle()
        Me.TG_Collection = New SyriLix.Toggle()
        Me.TG_Size = New SyriLix.Toggle()
        Me.TG_Color = New SyriLix.Toggle()
        Me.TG_Ref_Number = New SyriLix.Toggle()
        Me.TG_Description = New SyriLix.Toggle()
        Me.TG_Qty = New SyriLix.Toggle()
        Me.TG_Category = New SyriLix.Toggle()
        Me.TG_Price_Per_Gram_18K = New SyriLix.Toggle()
        Me.TG_Gold_Ounce = New SyriLix.Toggle()
        Me.Toggle4 = New SyriLix.Toggle()
        Me.Toggle5 = New SyriLix.Toggle()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(18, 25)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(77, 17)
        Me.Label54.TabIndex = 19250
        Me.Label54.Text = "Gold Ounce"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 17)
        Me.Label1.TabIndex = 19252
        Me.Label1.Text = "Price Per Gram (18K)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 17)
        Me.Label2.TabIndex = 19254
        Me.Label2.Text = "Category"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 17)
        Me.Label3.TabIndex = 19256
        Me.Label3.Text = "Qty"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 153)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 17)
        Me.Label4.TabIndex = 19258
        Me.Label4.Text = "Description"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 17)
        Me.Label5.TabIndex = 19260
        Me.Label5.Text = "Ref #"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 17)
        Me.Label6.TabIndex = 19262
        Me.Label6.Text = "Color"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 17)
        Me.Label7.TabIndex = 19264
        Me.Label7.Text = "Size"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 17)
        Me.Label8.TabIndex = 19266
        Me.Label8.Text = "Collection"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 258)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 17)
        Me.Label9.TabIndex = 19268
        Me.Label9.Text = "Location"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 287)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 17)
        Me.Label10.TabIndex = 19270
        Me.Label10.Text = "Item Group"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(18, 313)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 17)
        Me.Label11.TabIndex = 19272
        Me.Label11.Text = "Origin"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(18, 339)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 17)
        Me.Label12.TabIndex = 19274
        Me.Label12.Text = "Brand"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(18, 443)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 17)
        Me.Label16.TabIndex = 19282
        Me.Label16.Text = "External Reference"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(18, 469)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 17)
        Me.Label17.TabIndex = 19284
        Me.Label17.Text = "External URL"
        '
        'L_Remarks
        '
        Me.L_Remarks.AutoSize = True
        Me.L_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Remarks.ForeColor = System.Drawing.Color.Black
        Me.L_Remarks.Location = New System.Drawing.Point(18, 495)
        Me.L_Remarks.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Remarks.Name = "L_Remarks"
        Me.L_Remarks.Size = New System.Drawing.Size(64, 17)
        Me.L_Remarks.TabIndex = 19286
        Me.L_Remarks.Text = "Remarks"
        '
        'L_Labor_Gram_A_Selling
        '
        Me.L_Labor_Gram_A_Selling.AutoSize = True
        Me.L_Labor_Gram_A_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Labor_Gram_A_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Labor_Gram_A_Selling.Location = New System.Drawing.Point(19, 421)
        Me.L_Labor_Gram_A_Selling.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Labor_Gram_A_Selling.Name = "L_Labor_Gram_A_Selling"
        Me.L_Labor_Gram_A_Selling.Size = New System.Drawing.Size(76, 13)
        Me.L_Labor_Gram_A_Selling.TabIndex = 19289
        Me.L_Labor_Gram_A_Selling.Text = "S.LABOR/G A"
        '
        'L_Loss_Percentage_A
        '
        Me.L_Loss_Percentage_A.AutoSize = True
        Me.L_Loss_Percentage_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Loss_Percentage_A.ForeColor = System.Drawing.Color.Black
        Me.L_Loss_Percentage_A.Location = New System.Drawing.Point(18, 369)
        Me.L_Loss_Percentage_A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Loss_Percentage_A.Name = "L_Loss_Percentage_A"
        Me.L_Loss_Percentage_A.Size = New System.Drawing.Size(56, 13)
        Me.L_Loss_Percentage_A.TabIndex = 19287
        Me.L_Loss_Percentage_A.Text = "LOSS % A"
        '
        'L_C_LABOR_G_A
        '
        Me.L_C_LABOR_G_A.AutoSize = True
        Me.L_C_LABOR_G_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_C_LABOR_G_A.ForeColor = System.Drawing.Color.Black
        Me.L_C_LABOR_G_A.Location = New System.Drawing.Point(19, 395)
        Me.L_C_LABOR_G_A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_C_LABOR_G_A.Name = "L_C_LABOR_G_A"
        Me.L_C_LABOR_G_A.Size = New System.Drawing.Size(76, 13)
        Me.L_C_LABOR_G_A.TabIndex = 19288
        Me.L_C_LABOR_G_A.Text = "C.LABOR/G A"
        '
        'L_Default_Discount
        '
        Me.L_Default_Discount.AutoSize = True
        Me.L_Default_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Default_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Default_Discount.Location = New System.Drawing.Point(875, 47)
        Me.L_Default_Discount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Default_Discount.Name = "L_Default_Discount"
        Me.L_Default_Discount.Size = New System.Drawing.Size(106, 17)
        Me.L_Default_Discount.TabIndex = 19297
        Me.L_Default_Discount.Text = "DEFAULT DISC"
        '
        'L_Margin_Increase
        '
        Me.L_Margin_Increase.AutoSize = True
        Me.L_Margin_Increase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Margin_Increase.ForeColor = System.Drawing.Color.Black
        Me.L_Margin_Increase.Location = New System.Drawing.Point(874, 22)
        Me.L_Margin_Increase.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Margin_Increase.Name = "L_Margin_Increase"
        Me.L_Margin_Increase.Size = New System.Drawing.Size(104, 17)
        Me.L_Margin_Increase.TabIndex = 19296
        Me.L_Margin_Increase.Text = "MARGIN % INC"
        '
        'L_Cost_Raw_Material
        '
        Me.L_Cost_Raw_Material.AutoSize = True
        Me.L_Cost_Raw_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Cost_Raw_Material.ForeColor = System.Drawing.Color.Black
        Me.L_Cost_Raw_Material.Location = New System.Drawing.Point(284, 153)
        Me.L_Cost_Raw_Material.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Cost_Raw_Material.Name = "L_Cost_Raw_Material"
        Me.L_Cost_Raw_Material.Size = New System.Drawing.Size(138, 17)
        Me.L_Cost_Raw_Material.TabIndex = 19324
        Me.L_Cost_Raw_Material.Text = "COST OF RAW MAT"
        '
        'L_O7
        '
        Me.L_O7.AutoSize = True
        Me.L_O7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O7.ForeColor = System.Drawing.Color.Black
        Me.L_O7.Location = New System.Drawing.Point(284, 482)
        Me.L_O7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O7.Name = "L_O7"
        Me.L_O7.Size = New System.Drawing.Size(65, 17)
        Me.L_O7.TabIndex = 19323
        Me.L_O7.Text = "OTHER7"
        '
        'L_O6
        '
        Me.L_O6.AutoSize = True
        Me.L_O6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O6.ForeColor = System.Drawing.Color.Black
        Me.L_O6.Location = New System.Drawing.Point(284, 455)
        Me.L_O6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O6.Name = "L_O6"
        Me.L_O6.Size = New System.Drawing.Size(65, 17)
        Me.L_O6.TabIndex = 19322
        Me.L_O6.Text = "OTHER6"
        '
        'L_Tagged_Weight_B
        '
        Me.L_Tagged_Weight_B.AutoSize = True
        Me.L_Tagged_Weight_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Tagged_Weight_B.ForeColor = System.Drawing.Color.Black
        Me.L_Tagged_Weight_B.Location = New System.Drawing.Point(282, 49)
        Me.L_Tagged_Weight_B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Tagged_Weight_B.Name = "L_Tagged_Weight_B"
        Me.L_Tagged_Weight_B.Size = New System.Drawing.Size(139, 17)
        Me.L_Tagged_Weight_B.TabIndex = 19321
        Me.L_Tagged_Weight_B.Text = "TAGGED WEIGHT B"
        '
        'L_O5
        '
        Me.L_O5.AutoSize = True
        Me.L_O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O5.ForeColor = System.Drawing.Color.Black
        Me.L_O5.Location = New System.Drawing.Point(284, 424)
        Me.L_O5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O5.Name = "L_O5"
        Me.L_O5.Size = New System.Drawing.Size(65, 17)
        Me.L_O5.TabIndex = 19319
        Me.L_O5.Text = "OTHER5"
        '
        'L_P_Equivalent_Platinum
        '
        Me.L_P_Equivalent_Platinum.AutoSize = True
        Me.L_P_Equivalent_Platinum.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_P_Equivalent_Platinum.ForeColor = System.Drawing.Color.Black
        Me.L_P_Equivalent_Platinum.Location = New System.Drawing.Point(284, 127)
        Me.L_P_Equivalent_Platinum.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_P_Equivalent_Platinum.Name = "L_P_Equivalent_Platinum"
        Me.L_P_Equivalent_Platinum.Size = New System.Drawing.Size(123, 17)
        Me.L_P_Equivalent_Platinum.TabIndex = 19314
        Me.L_P_Equivalent_Platinum.Text = "EQUIV PALTINUM"
        '
        'L_O4
        '
        Me.L_O4.AutoSize = True
        Me.L_O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O4.ForeColor = System.Drawing.Color.Black
        Me.L_O4.Location = New System.Drawing.Point(284, 395)
        Me.L_O4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O4.Name = "L_O4"
        Me.L_O4.Size = New System.Drawing.Size(65, 17)
        Me.L_O4.TabIndex = 19318
        Me.L_O4.Text = "OTHER4"
        '
        'L_Tagged_Weight_A
        '
        Me.L_Tagged_Weight_A.AutoSize = True
        Me.L_Tagged_Weight_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Tagged_Weight_A.ForeColor = System.Drawing.Color.Black
        Me.L_Tagged_Weight_A.Location = New System.Drawing.Point(282, 25)
        Me.L_Tagged_Weight_A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Tagged_Weight_A.Name = "L_Tagged_Weight_A"
        Me.L_Tagged_Weight_A.Size = New System.Drawing.Size(139, 17)
        Me.L_Tagged_Weight_A.TabIndex = 19311
        Me.L_Tagged_Weight_A.Text = "TAGGED WEIGHT A"
        '
        'L_P_Equivalent_Silver_952
        '
        Me.L_P_Equivalent_Silver_952.AutoSize = True
        Me.L_P_Equivalent_Silver_952.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_P_Equivalent_Silver_952.ForeColor = System.Drawing.Color.Black
        Me.L_P_Equivalent_Silver_952.Location = New System.Drawing.Point(284, 101)
        Me.L_P_Equivalent_Silver_952.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_P_Equivalent_Silver_952.Name = "L_P_Equivalent_Silver_952"
        Me.L_P_Equivalent_Silver_952.Size = New System.Drawing.Size(121, 17)
        Me.L_P_Equivalent_Silver_952.TabIndex = 19310
        Me.L_P_Equivalent_Silver_952.Text = "EQUI SILVER 925"
        '
        'L_O3
        '
        Me.L_O3.AutoSize = True
        Me.L_O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O3.ForeColor = System.Drawing.Color.Black
        Me.L_O3.Location = New System.Drawing.Point(282, 369)
        Me.L_O3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O3.Name = "L_O3"
        Me.L_O3.Size = New System.Drawing.Size(65, 17)
        Me.L_O3.TabIndex = 19317
        Me.L_O3.Text = "OTHER3"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(284, 260)
        Me.Label72.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(114, 17)
        Me.Label72.TabIndex = 19309
        Me.Label72.Text = "OVERALL COST"
        '
        'L_P_Equivalent_Gold_18K
        '
        Me.L_P_Equivalent_Gold_18K.AutoSize = True
        Me.L_P_Equivalent_Gold_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_P_Equivalent_Gold_18K.ForeColor = System.Drawing.Color.Black
        Me.L_P_Equivalent_Gold_18K.Location = New System.Drawing.Point(282, 76)
        Me.L_P_Equivalent_Gold_18K.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_P_Equivalent_Gold_18K.Name = "L_P_Equivalent_Gold_18K"
        Me.L_P_Equivalent_Gold_18K.Size = New System.Drawing.Size(123, 17)
        Me.L_P_Equivalent_Gold_18K.TabIndex = 19308
        Me.L_P_Equivalent_Gold_18K.Text = "EQUIV GOLD 18K"
        '
        'L_STONES
        '
        Me.L_STONES.AutoSize = True
        Me.L_STONES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_STONES.ForeColor = System.Drawing.Color.Black
        Me.L_STONES.Location = New System.Drawing.Point(284, 180)
        Me.L_STONES.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_STONES.Name = "L_STONES"
        Me.L_STONES.Size = New System.Drawing.Size(65, 17)
        Me.L_STONES.TabIndex = 19306
        Me.L_STONES.Text = "STONES"
        '
        'L_LABOR
        '
        Me.L_LABOR.AutoSize = True
        Me.L_LABOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_LABOR.ForeColor = System.Drawing.Color.Black
        Me.L_LABOR.Location = New System.Drawing.Point(284, 284)
        Me.L_LABOR.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_LABOR.Name = "L_LABOR"
        Me.L_LABOR.Size = New System.Drawing.Size(55, 17)
        Me.L_LABOR.TabIndex = 19307
        Me.L_LABOR.Text = "LABOR"
        '
        'L_O2
        '
        Me.L_O2.AutoSize = True
        Me.L_O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O2.ForeColor = System.Drawing.Color.Black
        Me.L_O2.Location = New System.Drawing.Point(281, 342)
        Me.L_O2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O2.Name = "L_O2"
        Me.L_O2.Size = New System.Drawing.Size(65, 17)
        Me.L_O2.TabIndex = 19316
        Me.L_O2.Text = "OTHER2"
        '
        'L_O1
        '
        Me.L_O1.AutoSize = True
        Me.L_O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O1.ForeColor = System.Drawing.Color.Black
        Me.L_O1.Location = New System.Drawing.Point(282, 313)
        Me.L_O1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O1.Name = "L_O1"
        Me.L_O1.Size = New System.Drawing.Size(65, 17)
        Me.L_O1.TabIndex = 19315
        Me.L_O1.Text = "OTHER1"
        '
        'L_SETTINGS
        '
        Me.L_SETTINGS.AutoSize = True
        Me.L_SETTINGS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SETTINGS.ForeColor = System.Drawing.Color.Black
        Me.L_SETTINGS.Location = New System.Drawing.Point(284, 235)
        Me.L_SETTINGS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_SETTINGS.Name = "L_SETTINGS"
        Me.L_SETTINGS.Size = New System.Drawing.Size(77, 17)
        Me.L_SETTINGS.TabIndex = 19312
        Me.L_SETTINGS.Text = "SETTINGS"
        '
        'L_POLISH
        '
        Me.L_POLISH.AutoSize = True
        Me.L_POLISH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_POLISH.ForeColor = System.Drawing.Color.Black
        Me.L_POLISH.Location = New System.Drawing.Point(284, 206)
        Me.L_POLISH.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_POLISH.Name = "L_POLISH"
        Me.L_POLISH.Size = New System.Drawing.Size(58, 17)
        Me.L_POLISH.TabIndex = 19313
        Me.L_POLISH.Text = "POLISH"
        '
        'L_Total_Services
        '
        Me.L_Total_Services.AutoSize = True
        Me.L_Total_Services.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Services.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Services.Location = New System.Drawing.Point(525, 257)
        Me.L_Total_Services.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Services.Name = "L_Total_Services"
        Me.L_Total_Services.Size = New System.Drawing.Size(125, 17)
        Me.L_Total_Services.TabIndex = 19334
        Me.L_Total_Services.Text = "TOTAL SERVICES"
        '
        'L_Total_Stones
        '
        Me.L_Total_Stones.AutoSize = True
        Me.L_Total_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Stones.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Stones.Location = New System.Drawing.Point(525, 228)
        Me.L_Total_Stones.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Stones.Name = "L_Total_Stones"
        Me.L_Total_Stones.Size = New System.Drawing.Size(115, 17)
        Me.L_Total_Stones.TabIndex = 19333
        Me.L_Total_Stones.Text = "TOTAL STONES"
        '
        'L_Total_Selling
        '
        Me.L_Total_Selling.AutoSize = True
        Me.L_Total_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Selling.Location = New System.Drawing.Point(525, 291)
        Me.L_Total_Selling.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Selling.Name = "L_Total_Selling"
        Me.L_Total_Selling.Size = New System.Drawing.Size(79, 17)
        Me.L_Total_Selling.TabIndex = 19332
        Me.L_Total_Selling.Text = "T.SELLING"
        '
        'L_Stones_Selling
        '
        Me.L_Stones_Selling.AutoSize = True
        Me.L_Stones_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Stones_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Stones_Selling.Location = New System.Drawing.Point(527, 112)
        Me.L_Stones_Selling.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Stones_Selling.Name = "L_Stones_Selling"
        Me.L_Stones_Selling.Size = New System.Drawing.Size(127, 17)
        Me.L_Stones_Selling.TabIndex = 19331
        Me.L_Stones_Selling.Text = "STONES SELLING"
        '
        'L_OVERALL_SELLING
        '
        Me.L_OVERALL_SELLING.AutoSize = True
        Me.L_OVERALL_SELLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_OVERALL_SELLING.ForeColor = System.Drawing.Color.Black
        Me.L_OVERALL_SELLING.Location = New System.Drawing.Point(525, 166)
        Me.L_OVERALL_SELLING.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_OVERALL_SELLING.Name = "L_OVERALL_SELLING"
        Me.L_OVERALL_SELLING.Size = New System.Drawing.Size(134, 17)
        Me.L_OVERALL_SELLING.TabIndex = 19330
        Me.L_OVERALL_SELLING.Text = "OVERALL SELLING"
        '
        'L_LABOR_SELLING
        '
        Me.L_LABOR_SELLING.AutoSize = True
        Me.L_LABOR_SELLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_LABOR_SELLING.ForeColor = System.Drawing.Color.Black
        Me.L_LABOR_SELLING.Location = New System.Drawing.Point(527, 140)
        Me.L_LABOR_SELLING.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_LABOR_SELLING.Name = "L_LABOR_SELLING"
        Me.L_LABOR_SELLING.Size = New System.Drawing.Size(117, 17)
        Me.L_LABOR_SELLING.TabIndex = 19329
        Me.L_LABOR_SELLING.Text = "LABOR SELLING"
        '
        'L_Total_Carats
        '
        Me.L_Total_Carats.AutoSize = True
        Me.L_Total_Carats.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Carats.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Carats.Location = New System.Drawing.Point(527, 79)
        Me.L_Total_Carats.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Carats.Name = "L_Total_Carats"
        Me.L_Total_Carats.Size = New System.Drawing.Size(113, 17)
        Me.L_Total_Carats.TabIndex = 19328
        Me.L_Total_Carats.Text = "TOTAL CARATS"
        '
        'L_Appraisal_Remarks
        '
        Me.L_Appraisal_Remarks.AutoSize = True
        Me.L_Appraisal_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Appraisal_Remarks.ForeColor = System.Drawing.Color.Black
        Me.L_Appraisal_Remarks.Location = New System.Drawing.Point(525, 51)
        Me.L_Appraisal_Remarks.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Appraisal_Remarks.Name = "L_Appraisal_Remarks"
        Me.L_Appraisal_Remarks.Size = New System.Drawing.Size(273, 17)
        Me.L_Appraisal_Remarks.TabIndex = 19327
        Me.L_Appraisal_Remarks.Text = "PURPOSE FOR VALUATION /  REMARKS"
        '
        'L_Appraisal
        '
        Me.L_Appraisal.AutoSize = True
        Me.L_Appraisal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Appraisal.ForeColor = System.Drawing.Color.Black
        Me.L_Appraisal.Location = New System.Drawing.Point(525, 25)
        Me.L_Appraisal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Appraisal.Name = "L_Appraisal"
        Me.L_Appraisal.Size = New System.Drawing.Size(234, 17)
        Me.L_Appraisal.TabIndex = 19326
        Me.L_Appraisal.Text = "APPRAISAL / VALUATION DETAILS"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(284, 545)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 17)
        Me.Label13.TabIndex = 19339
        Me.Label13.Text = "Image 1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(282, 578)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 17)
        Me.Label14.TabIndex = 19340
        Me.Label14.Text = "Technical Image"
        '
        'L_Total_Qty
        '
        Me.L_Total_Qty.AutoSize = True
        Me.L_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Qty.Location = New System.Drawing.Point(525, 322)
        Me.L_Total_Qty.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Qty.Name = "L_Total_Qty"
        Me.L_Total_Qty.Size = New System.Drawing.Size(87, 17)
        Me.L_Total_Qty.TabIndex = 19342
        Me.L_Total_Qty.Text = "TOTAL QTY"
        '
        'L_TOTAL_COST
        '
        Me.L_TOTAL_COST.AutoSize = True
        Me.L_TOTAL_COST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_TOTAL_COST.ForeColor = System.Drawing.Color.Black
        Me.L_TOTAL_COST.Location = New System.Drawing.Point(525, 199)
        Me.L_TOTAL_COST.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_TOTAL_COST.Name = "L_TOTAL_COST"
        Me.L_TOTAL_COST.Size = New System.Drawing.Size(96, 17)
        Me.L_TOTAL_COST.TabIndex = 19341
        Me.L_TOTAL_COST.Text = "TOTAL COST"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(284, 514)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 17)
        Me.Label15.TabIndex = 19343
        Me.Label15.Text = "Shopify Icon"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(527, 353)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(133, 17)
        Me.Label18.TabIndex = 19344
        Me.Label18.Text = "FIXED COST PRICE"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(525, 389)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 17)
        Me.Label19.TabIndex = 19345
        Me.Label19.Text = "FIXED SELLING PRICE"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(525, 419)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(187, 17)
        Me.Label20.TabIndex = 19346
        Me.Label20.Text = "STONE  && OTHER DETAILS"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(525, 451)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 17)
        Me.Label21.TabIndex = 19347
        Me.Label21.Text = "GOLD"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(525, 487)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(181, 17)
        Me.Label22.TabIndex = 19348
        Me.Label22.Text = "Hide Weight Gold On Label"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(525, 517)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(135, 17)
        Me.Label23.TabIndex = 19349
        Me.Label23.Text = "Hide Price On Label"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(525, 582)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 17)
        Me.Label24.TabIndex = 19350
        Me.Label24.Text = "Print Data Sheet"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(523, 549)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(118, 17)
        Me.Label25.TabIndex = 19351
        Me.Label25.Text = "Label Template 2"
        '
        'Toggle49
        '
        Me.Toggle49.Checked = False
        Me.Toggle49.Location = New System.Drawing.Point(427, 22)
        Me.Toggle49.Name = "Toggle49"
        Me.Toggle49.Size = New System.Drawing.Size(42, 20)
        Me.Toggle49.TabIndex = 19391
        '
        'Toggle48
        '
        Me.Toggle48.Checked = False
        Me.Toggle48.Location = New System.Drawing.Point(427, 49)
        Me.Toggle48.Name = "Toggle48"
        Me.Toggle48.Size = New System.Drawing.Size(42, 20)
        Me.Toggle48.TabIndex = 19390
        '
        'Toggle47
        '
        Me.Toggle47.Checked = False
        Me.Toggle47.Location = New System.Drawing.Point(427, 73)
        Me.Toggle47.Name = "Toggle47"
        Me.Toggle47.Size = New System.Drawing.Size(42, 20)
        Me.Toggle47.TabIndex = 19389
        '
        'Toggle46
        '
        Me.Toggle46.Checked = False
        Me.Toggle46.Location = New System.Drawing.Point(426, 101)
        Me.Toggle46.Name = "Toggle46"
        Me.Toggle46.Size = New System.Drawing.Size(42, 20)
        Me.Toggle46.TabIndex = 19388
        '
        'Toggle45
        '
        Me.Toggle45.Checked = False
        Me.Toggle45.Location = New System.Drawing.Point(426, 124)
        Me.Toggle45.Name = "Toggle45"
        Me.Toggle45.Size = New System.Drawing.Size(42, 20)
        Me.Toggle45.TabIndex = 19387
        '
        'Toggle44
        '
        Me.Toggle44.Checked = False
        Me.Toggle44.Location = New System.Drawing.Point(427, 153)
        Me.Toggle44.Name = "Toggle44"
        Me.Toggle44.Size = New System.Drawing.Size(42, 20)
        Me.Toggle44.TabIndex = 19386
        '
        'Toggle43
        '
        Me.Toggle43.Checked = False
        Me.Toggle43.Location = New System.Drawing.Point(426, 180)
        Me.Toggle43.Name = "Toggle43"
        Me.Toggle43.Size = New System.Drawing.Size(42, 20)
        Me.Toggle43.TabIndex = 19385
        '
        'Toggle42
        '
        Me.Toggle42.Checked = False
        Me.Toggle42.Location = New System.Drawing.Point(426, 206)
        Me.Toggle42.Name = "Toggle42"
        Me.Toggle42.Size = New System.Drawing.Size(42, 20)
        Me.Toggle42.TabIndex = 19384
        '
        'Toggle41
        '
        Me.Toggle41.Checked = False
        Me.Toggle41.Location = New System.Drawing.Point(426, 233)
        Me.Toggle41.Name = "Toggle41"
        Me.Toggle41.Size = New System.Drawing.Size(42, 20)
        Me.Toggle41.TabIndex = 19383
        '
        'Toggle40
        '
        Me.Toggle40.Checked = False
        Me.Toggle40.Location = New System.Drawing.Point(427, 258)
        Me.Toggle40.Name = "Toggle40"
        Me.Toggle40.Size = New System.Drawing.Size(42, 20)
        Me.Toggle40.TabIndex = 19382
        '
        'Toggle39
        '
        Me.Toggle39.Checked = False
        Me.Toggle39.Location = New System.Drawing.Point(427, 284)
        Me.Toggle39.Name = "Toggle39"
        Me.Toggle39.Size = New System.Drawing.Size(42, 20)
        Me.Toggle39.TabIndex = 19381
        '
        'Toggle38
        '
        Me.Toggle38.Checked = False
        Me.Toggle38.Location = New System.Drawing.Point(426, 310)
        Me.Toggle38.Name = "Toggle38"
        Me.Toggle38.Size = New System.Drawing.Size(42, 20)
        Me.Toggle38.TabIndex = 19380
        '
        'Toggle37
        '
        Me.Toggle37.Checked = False
        Me.Toggle37.Location = New System.Drawing.Point(426, 336)
        Me.Toggle37.Name = "Toggle37"
        Me.Toggle37.Size = New System.Drawing.Size(42, 20)
        Me.Toggle37.TabIndex = 19379
        '
        'Toggle36
        '
        Me.Toggle36.Checked = False
        Me.Toggle36.Location = New System.Drawing.Point(426, 366)
        Me.Toggle36.Name = "Toggle36"
        Me.Toggle36.Size = New System.Drawing.Size(42, 20)
        Me.Toggle36.TabIndex = 19378
        '
        'Toggle35
        '
        Me.Toggle35.Checked = False
        Me.Toggle35.Location = New System.Drawing.Point(426, 395)
        Me.Toggle35.Name = "Toggle35"
        Me.Toggle35.Size = New System.Drawing.Size(42, 20)
        Me.Toggle35.TabIndex = 19377
        '
        'Toggle34
        '
        Me.Toggle34.Checked = False
        Me.Toggle34.Location = New System.Drawing.Point(426, 421)
        Me.Toggle34.Name = "Toggle34"
        Me.Toggle34.Size = New System.Drawing.Size(42, 20)
        Me.Toggle34.TabIndex = 19376
        '
        'Toggle33
        '
        Me.Toggle33.Checked = False
        Me.Toggle33.Location = New System.Drawing.Point(426, 452)
        Me.Toggle33.Name = "Toggle33"
        Me.Toggle33.Size = New System.Drawing.Size(42, 20)
        Me.Toggle33.TabIndex = 19375
        '
        'Toggle32
        '
        Me.Toggle32.Checked = False
        Me.Toggle32.Location = New System.Drawing.Point(426, 479)
        Me.Toggle32.Name = "Toggle32"
        Me.Toggle32.Size = New System.Drawing.Size(42, 20)
        Me.Toggle32.TabIndex = 19374
        '
        'Toggle31
        '
        Me.Toggle31.Checked = False
        Me.Toggle31.Location = New System.Drawing.Point(426, 511)
        Me.Toggle31.Name = "Toggle31"
        Me.Toggle31.Size = New System.Drawing.Size(42, 20)
        Me.Toggle31.TabIndex = 19373
        '
        'Toggle30
        '
        Me.Toggle30.Checked = False
        Me.Toggle30.Location = New System.Drawing.Point(426, 542)
        Me.Toggle30.Name = "Toggle30"
        Me.Toggle30.Size = New System.Drawing.Size(42, 20)
        Me.Toggle30.TabIndex = 19372
        '
        'Toggle29
        '
        Me.Toggle29.Checked = False
        Me.Toggle29.Location = New System.Drawing.Point(426, 577)
        Me.Toggle29.Name = "Toggle29"
        Me.Toggle29.Size = New System.Drawing.Size(42, 20)
        Me.Toggle29.TabIndex = 19371
        '
        'Toggle28
        '
        Me.Toggle28.Checked = False
        Me.Toggle28.Location = New System.Drawing.Point(803, 579)
        Me.Toggle28.Name = "Toggle28"
        Me.Toggle28.Size = New System.Drawing.Size(42, 20)
        Me.Toggle28.TabIndex = 19370
        '
        'Toggle27
        '
        Me.Toggle27.Checked = False
        Me.Toggle27.Location = New System.Drawing.Point(803, 546)
        Me.Toggle27.Name = "Toggle27"
        Me.Toggle27.Size = New System.Drawing.Size(42, 20)
        Me.Toggle27.TabIndex = 19369
        '
        'Toggle26
        '
        Me.Toggle26.Checked = False
        Me.Toggle26.Location = New System.Drawing.Point(803, 514)
        Me.Toggle26.Name = "Toggle26"
        Me.Toggle26.Size = New System.Drawing.Size(42, 20)
        Me.Toggle26.TabIndex = 19368
        '
        'Toggle25
        '
        Me.Toggle25.Checked = False
        Me.Toggle25.Location = New System.Drawing.Point(803, 484)
        Me.Toggle25.Name = "Toggle25"
        Me.Toggle25.Size = New System.Drawing.Size(42, 20)
        Me.Toggle25.TabIndex = 19367
        '
        'Toggle24
        '
        Me.Toggle24.Checked = False
        Me.Toggle24.Location = New System.Drawing.Point(803, 448)
        Me.Toggle24.Name = "Toggle24"
        Me.Toggle24.Size = New System.Drawing.Size(42, 20)
        Me.Toggle24.TabIndex = 19366
        '
        'Toggle23
        '
        Me.Toggle23.Checked = False
        Me.Toggle23.Location = New System.Drawing.Point(803, 416)
        Me.Toggle23.Name = "Toggle23"
        Me.Toggle23.Size = New System.Drawing.Size(42, 20)
        Me.Toggle23.TabIndex = 19365
        '
        'Toggle22
        '
        Me.Toggle22.Checked = False
        Me.Toggle22.Location = New System.Drawing.Point(803, 386)
        Me.Toggle22.Name = "Toggle22"
        Me.Toggle22.Size = New System.Drawing.Size(42, 20)
        Me.Toggle22.TabIndex = 19364
        '
        'Toggle21
        '
        Me.Toggle21.Checked = False
        Me.Toggle21.Location = New System.Drawing.Point(803, 350)
        Me.Toggle21.Name = "Toggle21"
        Me.Toggle21.Size = New System.Drawing.Size(42, 20)
        Me.Toggle21.TabIndex = 19363
        '
        'Toggle20
        '
        Me.Toggle20.Checked = False
        Me.Toggle20.Location = New System.Drawing.Point(803, 319)
        Me.Toggle20.Name = "Toggle20"
        Me.Toggle20.Size = New System.Drawing.Size(42, 20)
        Me.Toggle20.TabIndex = 19362
        '
        'Toggle19
        '
        Me.Toggle19.Checked = False
        Me.Toggle19.Location = New System.Drawing.Point(803, 288)
        Me.Toggle19.Name = "Toggle19"
        Me.Toggle19.Size = New System.Drawing.Size(42, 20)
        Me.Toggle19.TabIndex = 19361
        '
        'Toggle18
        '
        Me.Toggle18.Checked = False
        Me.Toggle18.Location = New System.Drawing.Point(803, 255)
        Me.Toggle18.Name = "Toggle18"
        Me.Toggle18.Size = New System.Drawing.Size(42, 20)
        Me.Toggle18.TabIndex = 19360
        '
        'Toggle17
        '
        Me.Toggle17.Checked = False
        Me.Toggle17.Location = New System.Drawing.Point(803, 225)
        Me.Toggle17.Name = "Toggle17"
        Me.Toggle17.Size = New System.Drawing.Size(42, 20)
        Me.Toggle17.TabIndex = 19359
        '
        'Toggle16
        '
        Me.Toggle16.Checked = False
        Me.Toggle16.Location = New System.Drawing.Point(803, 196)
        Me.Toggle16.Name = "Toggle16"
        Me.Toggle16.Size = New System.Drawing.Size(42, 20)
        Me.Toggle16.TabIndex = 19358
        '
        'Toggle15
        '
        Me.Toggle15.Checked = False
        Me.Toggle15.Location = New System.Drawing.Point(803, 163)
        Me.Toggle15.Name = "Toggle15"
        Me.Toggle15.Size = New System.Drawing.Size(42, 20)
        Me.Toggle15.TabIndex = 19357
        '
        'Toggle14
        '
        Me.Toggle14.Checked = False
        Me.Toggle14.Location = New System.Drawing.Point(803, 137)
        Me.Toggle14.Name = "Toggle14"
        Me.Toggle14.Size = New System.Drawing.Size(42, 20)
        Me.Toggle14.TabIndex = 19356
        '
        'Toggle13
        '
        Me.Toggle13.Checked = False
        Me.Toggle13.Location = New System.Drawing.Point(803, 105)
        Me.Toggle13.Name = "Toggle13"
        Me.Toggle13.Size = New System.Drawing.Size(42, 20)
        Me.Toggle13.TabIndex = 19355
        '
        'Toggle12
        '
        Me.Toggle12.Checked = False
        Me.Toggle12.Location = New System.Drawing.Point(803, 75)
        Me.Toggle12.Name = "Toggle12"
        Me.Toggle12.Size = New System.Drawing.Size(42, 20)
        Me.Toggle12.TabIndex = 19354
        '
        'Toggle11
        '
        Me.Toggle11.Checked = False
        Me.Toggle11.Location = New System.Drawing.Point(803, 49)
        Me.Toggle11.Name = "Toggle11"
        Me.Toggle11.Size = New System.Drawing.Size(42, 20)
        Me.Toggle11.TabIndex = 19353
        '
        'Toggle10
        '
        Me.Toggle10.Checked = False
        Me.Toggle10.Location = New System.Drawing.Point(803, 22)
        Me.Toggle10.Name = "Toggle10"
        Me.Toggle10.Size = New System.Drawing.Size(42, 20)
        Me.Toggle10.TabIndex = 19352
        '
        'Toggle7
        '
        Me.Toggle7.Checked = False
        Me.Toggle7.Location = New System.Drawing.Point(983, 45)
        Me.Toggle7.Name = "Toggle7"
        Me.Toggle7.Size = New System.Drawing.Size(42, 20)
        Me.Toggle7.TabIndex = 19301
        '
        'Toggle6
        '
        Me.Toggle6.Checked = False
        Me.Toggle6.Location = New System.Drawing.Point(983, 19)
        Me.Toggle6.Name = "Toggle6"
        Me.Toggle6.Size = New System.Drawing.Size(42, 20)
        Me.Toggle6.TabIndex = 19300
        '
        'Toggle3
        '
        Me.Toggle3.Checked = False
        Me.Toggle3.Location = New System.Drawing.Point(157, 492)
        Me.Toggle3.Name = "Toggle3"
        Me.Toggle3.Size = New System.Drawing.Size(42, 20)
        Me.Toggle3.TabIndex = 19293
        '
        'Toggle2
        '
        Me.Toggle2.Checked = False
        Me.Toggle2.Location = New System.Drawing.Point(157, 466)
        Me.Toggle2.Name = "Toggle2"
        Me.Toggle2.Size = New System.Drawing.Size(42, 20)
        Me.Toggle2.TabIndex = 19285
        '
        'Toggle1
        '
        Me.Toggle1.Checked = False
        Me.Toggle1.Location = New System.Drawing.Point(157, 440)
        Me.Toggle1.Name = "Toggle1"
        Me.Toggle1.Size = New System.Drawing.Size(42, 20)
        Me.Toggle1.TabIndex = 19283
        '
        'TG_Labor_Gram_A_Selling
        '
        Me.TG_Labor_Gram_A_Selling.Checked = False
        Me.TG_Labor_Gram_A_Selling.Location = New System.Drawing.Point(157, 414)
        Me.TG_Labor_Gram_A_Selling.Name = "TG_Labor_Gram_A_Selling"
        Me.TG_Labor_Gram_A_Selling.Size = New System.Drawing.Size(42, 20)
        Me.TG_Labor_Gram_A_Selling.TabIndex = 19281
        '
        'TG_Labor_Gram_A_Cost
        '
        Me.TG_Labor_Gram_A_Cost.Checked = False
        Me.TG_Labor_Gram_A_Cost.Location = New System.Drawing.Point(157, 388)
        Me.TG_Labor_Gram_A_Cost.Name = "TG_Labor_Gram_A_Cost"
        Me.TG_Labor_Gram_A_Cost.Size = New System.Drawing.Size(42, 20)
        Me.TG_Labor_Gram_A_Cost.TabIndex = 19279
        '
        'TG_Loss_Percentage_A
        '
        Me.TG_Loss_Percentage_A.Checked = False
        Me.TG_Loss_Percentage_A.Location = New System.Drawing.Point(157, 362)
        Me.TG_Loss_Percentage_A.Name = "TG_Loss_Percentage_A"
        Me.TG_Loss_Percentage_A.Size = New System.Drawing.Size(42, 20)
        Me.TG_Loss_Percentage_A.TabIndex = 19277
        '
        'TG_Brand
        '
        Me.TG_Brand.Checked = False
        Me.TG_Brand.Location = New System.Drawing.Point(157, 336)
        Me.TG_Brand.Name = "TG_Brand"
        Me.TG_Brand.Size = New System.Drawing.Size(42, 20)
        Me.TG_Brand.TabIndex = 19275
        '
        'TG_Origin
        '
        Me.TG_Origin.Checked = False
        Me.TG_Origin.Location = New System.Drawing.Point(157, 310)
        Me.TG_Origin.Name = "TG_Origin"
        Me.TG_Origin.Size = New System.Drawing.Size(42, 20)
        Me.TG_Origin.TabIndex = 19273
        '
        'TG_Item_Group
        '
        Me.TG_Item_Group.Checked = False
        Me.TG_Item_Group.Location = New System.Drawing.Point(157, 284)
        Me.TG_Item_Group.Name = "TG_Item_Group"
        Me.TG_Item_Group.Size = New System.Drawing.Size(42, 20)
        Me.TG_Item_Group.TabIndex = 19271
        '
        'TG_Location
        '
        Me.TG_Location.Checked = False
        Me.TG_Location.Location = New System.Drawing.Point(157, 255)
        Me.TG_Location.Name = "TG_Location"
        Me.TG_Location.Size = New System.Drawing.Size(42, 20)
        Me.TG_Location.TabIndex = 19269
        '
        'TG_Collection
        '
        Me.TG_Collection.Checked = False
        Me.TG_Collection.Location = New System.Drawing.Point(157, 229)
        Me.TG_Collection.Name = "TG_Collection"
        Me.TG_Collection.Size = New System.Drawing.Size(42, 20)
        Me.TG_Collection.TabIndex = 19267
        '
        'TG_Size
        '
        Me.TG_Size.Checked = False
        Me.TG_Size.Location = New System.Drawing.Point(157, 203)
        Me.TG_Size.Name = "TG_Size"
        Me.TG_Size.Size = New System.Drawing.Size(42, 20)
        Me.TG_Size.TabIndex = 19265
        '
        'TG_Color
        '
        Me.TG_Color.Checked = False
        Me.TG_Color.Location = New System.Drawing.Point(157, 177)
        Me.TG_Color.Name = "TG_Color"
        Me.TG_Color.Size = New System.Drawing.Size(42, 20)
        Me.TG_Color.TabIndex = 19263
        '
        'TG_Ref_Number
        '
        Me.TG_Ref_Number.Checked = False
        Me.TG_Ref_Number.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TG_Ref_Number.Location = New System.Drawing.Point(157, 73)
        Me.TG_Ref_Number.Name = "TG_Ref_Number"
        Me.TG_Ref_Number.Size = New System.Drawing.Size(42, 20)
        Me.TG_Ref_Number.TabIndex = 19261
        '
        'TG_Description
        '
        Me.TG_Description.Checked = False
        Me.TG_Description.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TG_Description.Location = New System.Drawing.Point(157, 150)
        Me.TG_Description.Name = "TG_Description"
        Me.TG_Description.Size = New System.Drawing.Size(42, 20)
        Me.TG_Description.TabIndex = 19259
        '
        'TG_Qty
        '
        Me.TG_Qty.Checked = False
        Me.TG_Qty.Location = New System.Drawing.Point(157, 124)
        Me.TG_Qty.Name = "TG_Qty"
        Me.TG_Qty.Size = New System.Drawing.Size(42, 20)
        Me.TG_Qty.TabIndex = 19257
        '
        'TG_Category
        '
        Me.TG_Category.Checked = False
        Me.TG_Category.Location = New System.Drawing.Point(157, 98)
        Me.TG_Category.Name = "TG_Category"
        Me.TG_Category.Size = New System.Drawing.Size(42, 20)
        Me.TG_Category.TabIndex = 19255
        '
        'TG_Price_Per_Gram_18K
        '
        Me.TG_Price_Per_Gram_18K.Checked = False
        Me.TG_Price_Per_Gram_18K.Location = New System.Drawing.Point(157, 45)
        Me.TG_Price_Per_Gram_18K.Name = "TG_Price_Per_Gram_18K"
        Me.TG_Price_Per_Gram_18K.Size = New System.Drawing.Size(42, 20)
        Me.TG_Price_Per_Gram_18K.TabIndex = 19253
        '
        'TG_Gold_Ounce
        '
        Me.TG_Gold_Ounce.Checked = False
        Me.TG_Gold_Ounce.Location = New System.Drawing.Point(157, 22)
        Me.TG_Gold_Ounce.Name = "TG_Gold_Ounce"
        Me.TG_Gold_Ounce.Size = New System.Drawing.Size(42, 20)
        Me.TG_Gold_Ounce.TabIndex = 19251
        '
        'Toggle4
        '
        Me.Toggle4.Checked = False
        Me.Toggle4.Location = New System.Drawing.Point(983, 105)
        Me.Toggle4.Name = "Toggle4"
        Me.Toggle4.Size = New System.Drawing.Size(42, 20)
        Me.Toggle4.TabIndex = 19395
        '
        'Toggle5
        '
        Me.Toggle5.Checked = False
        Me.Toggle5.Location = New System.Drawing.Point(983, 79)
        Me.Toggle5.Name = "Toggle5"
        Me.Toggle5.Size = New System.Drawing.Size(42, 20)
        Me.Toggle5.TabIndex = 19394
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(875, 107)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 17)
        Me.Label26.TabIndex = 19393
        Me.Label26.Text = "Import Icon"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(874, 82)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(92, 17)
        Me.Label27.TabIndex = 19392
        Me.Label27.Text = "Stock Type A"
        '
        'Frm_VELTENIX_Controls_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1157, 609)
        Me.Controls.Add(Me.Toggle4)
        Me.Controls.Add(Me.Toggle5)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Toggle49)
        Me.Controls.Add(Me.Toggle48)
        Me.Controls.Add(Me.Toggle47)
        Me.Controls.Add(Me.Toggle46)
        Me.Controls.Add(Me.Toggle45)
        Me.Controls.Add(Me.Toggle44)
        Me.Controls.Add(Me.Toggle43)
        Me.Controls.Add(Me.Toggle42)
        Me.Controls.Add(Me.Toggle41)
        Me.Controls.Add(Me.Toggle40)
        Me.Controls.Add(Me.Toggle39)
        Me.Controls.Add(Me.Toggle38)
        Me.Controls.Add(Me.Toggle37)
        Me.Controls.Add(Me.Toggle36)
        Me.Controls.Add(Me.Toggle35)
        Me.Controls.Add(Me.Toggle34)
        Me.Controls.Add(Me.Toggle33)
        Me.Controls.Add(Me.Toggle32)
        Me.Controls.Add(Me.Toggle31)
        Me.Controls.Add(Me.Toggle30)
        Me.Controls.Add(Me.Toggle29)
        Me.Controls.Add(Me.Toggle28)
        Me.Controls.Add(Me.Toggle27)
        Me.Controls.Add(Me.Toggle26)
        Me.Controls.Add(Me.Toggle25)
        Me.Controls.Add(Me.Toggle24)
        Me.Controls.Add(Me.Toggle23)
        Me.Controls.Add(Me.Toggle22)
        Me.Controls.Add(Me.Toggle21)
        Me.Controls.Add(Me.Toggle20)
        Me.Controls.Add(Me.Toggle19)
        Me.Controls.Add(Me.Toggle18)
        Me.Controls.Add(Me.Toggle17)
        Me.Controls.Add(Me.Toggle16)
        Me.Controls.Add(Me.Toggle15)
        Me.Controls.Add(Me.Toggle14)
        Me.Controls.Add(Me.Toggle13)
        Me.Controls.Add(Me.Toggle12)
        Me.Controls.Add(Me.Toggle11)
        Me.Controls.Add(Me.Toggle10)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.L_Total_Qty)
        Me.Controls.Add(Me.L_TOTAL_COST)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.L_Total_Services)
        Me.Controls.Add(Me.L_Total_Stones)
        Me.Controls.Add(Me.L_Total_Selling)
        Me.Controls.Add(Me.L_Stones_Selling)
        Me.Controls.Add(Me.L_OVERALL_SELLING)
        Me.Controls.Add(Me.L_LABOR_SELLING)
        Me.Controls.Add(Me.L_Total_Carats)
        Me.Controls.Add(Me.L_Appraisal_Remarks)
        Me.Controls.Add(Me.L_Appraisal)
        Me.Controls.Add(Me.L_Cost_Raw_Material)
        Me.Controls.Add(Me.L_O7)
        Me.Controls.Add(Me.L_O6)
        Me.Controls.Add(Me.L_Tagged_Weight_B)
        Me.Controls.Add(Me.L_O5)
        Me.Controls.Add(Me.L_P_Equivalent_Platinum)
        Me.Controls.Add(Me.L_O4)
        Me.Controls.Add(Me.L_Tagged_Weight_A)
        Me.Controls.Add(Me.L_P_Equivalent_Silver_952)
        Me.Controls.Add(Me.L_O3)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.L_P_Equivalent_Gold_18K)
        Me.Controls.Add(Me.L_STONES)
        Me.Controls.Add(Me.L_LABOR)
        Me.Controls.Add(Me.L_O2)
        Me.Controls.Add(Me.L_O1)
        Me.Controls.Add(Me.L_SETTINGS)
        Me.Controls.Add(Me.L_POLISH)
        Me.Controls.Add(Me.Toggle7)
        Me.Controls.Add(Me.Toggle6)
        Me.Controls.Add(Me.L_Default_Discount)
        Me.Controls.Add(Me.L_Margin_Increase)
        Me.Controls.Add(Me.Toggle3)
        Me.Controls.Add(Me.L_Labor_Gram_A_Selling)
        Me.Controls.Add(Me.L_Loss_Percentage_A)
        Me.Controls.Add(Me.L_C_LABOR_G_A)
        Me.Controls.Add(Me.L_Remarks)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Toggle2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Toggle1)
        Me.Controls.Add(Me.TG_Labor_Gram_A_Selling)
        Me.Controls.Add(Me.TG_Labor_Gram_A_Cost)
        Me.Controls.Add(Me.TG_Loss_Percentage_A)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TG_Brand)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TG_Origin)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TG_Item_Group)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TG_Location)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TG_Collection)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TG_Size)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TG_Color)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TG_Ref_Number)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TG_Description)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TG_Qty)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TG_Category)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TG_Price_Per_Gram_18K)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.TG_Gold_Ounce)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_VELTENIX_Controls_Config"
        Me.Text = "VELTENIX Controls Config"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
