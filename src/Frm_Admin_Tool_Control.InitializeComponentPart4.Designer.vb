Partial Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Admin_Tool_Control))
        Me.TG_Sales_Gold_Set_Labor_Per_Gram.Checked = False
        Me.TG_Sales_Gold_Set_Labor_Per_Gram.Location = New System.Drawing.Point(373, 559)
        Me.TG_Sales_Gold_Set_Labor_Per_Gram.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Gold_Set_Labor_Per_Gram.Name = "TG_Sales_Gold_Set_Labor_Per_Gram"
        Me.TG_Sales_Gold_Set_Labor_Per_Gram.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Gold_Set_Labor_Per_Gram.TabIndex = 18784
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(15, 561)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(310, 23)
        Me.Label34.TabIndex = 18783
        Me.Label34.Text = "Gold Items - Sales Order - Sell by Gram"
        '
        'TG_Transfer_Branch_Auto_Add
        '
        Me.TG_Transfer_Branch_Auto_Add.Checked = False
        Me.TG_Transfer_Branch_Auto_Add.Location = New System.Drawing.Point(831, 689)
        Me.TG_Transfer_Branch_Auto_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Transfer_Branch_Auto_Add.Name = "TG_Transfer_Branch_Auto_Add"
        Me.TG_Transfer_Branch_Auto_Add.Size = New System.Drawing.Size(56, 25)
        Me.TG_Transfer_Branch_Auto_Add.TabIndex = 18782
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(464, 689)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(359, 36)
        Me.Label32.TabIndex = 18781
        Me.Label32.Text = "Transfer Branch Auto Add"
        '
        'TG_TAX_Control_At_Sales_Order
        '
        Me.TG_TAX_Control_At_Sales_Order.Checked = False
        Me.TG_TAX_Control_At_Sales_Order.Location = New System.Drawing.Point(373, 527)
        Me.TG_TAX_Control_At_Sales_Order.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_TAX_Control_At_Sales_Order.Name = "TG_TAX_Control_At_Sales_Order"
        Me.TG_TAX_Control_At_Sales_Order.Size = New System.Drawing.Size(56, 25)
        Me.TG_TAX_Control_At_Sales_Order.TabIndex = 18780
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(15, 529)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(215, 23)
        Me.Label29.TabIndex = 18779
        Me.Label29.Text = "TAX Control At Sales Order"
        '
        'TG_Group_Stones_Label_Certificate_By_Type_Only
        '
        Me.TG_Group_Stones_Label_Certificate_By_Type_Only.Checked = False
        Me.TG_Group_Stones_Label_Certificate_By_Type_Only.Location = New System.Drawing.Point(829, 591)
        Me.TG_Group_Stones_Label_Certificate_By_Type_Only.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Group_Stones_Label_Certificate_By_Type_Only.Name = "TG_Group_Stones_Label_Certificate_By_Type_Only"
        Me.TG_Group_Stones_Label_Certificate_By_Type_Only.Size = New System.Drawing.Size(56, 25)
        Me.TG_Group_Stones_Label_Certificate_By_Type_Only.TabIndex = 18778
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(461, 590)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(359, 36)
        Me.Label28.TabIndex = 18777
        Me.Label28.Text = "Group Stones By Type/Cut"
        '
        'TG_Dynamic_Print_Layouts
        '
        Me.TG_Dynamic_Print_Layouts.Checked = False
        Me.TG_Dynamic_Print_Layouts.Location = New System.Drawing.Point(373, 495)
        Me.TG_Dynamic_Print_Layouts.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Dynamic_Print_Layouts.Name = "TG_Dynamic_Print_Layouts"
        Me.TG_Dynamic_Print_Layouts.Size = New System.Drawing.Size(56, 25)
        Me.TG_Dynamic_Print_Layouts.TabIndex = 18776
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(15, 497)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(207, 23)
        Me.Label27.TabIndex = 18775
        Me.Label27.Text = "Dynamic Print Out Layout"
        '
        'TG_Gems_Purchase_Price_Per_Carat_Only
        '
        Me.TG_Gems_Purchase_Price_Per_Carat_Only.Checked = False
        Me.TG_Gems_Purchase_Price_Per_Carat_Only.Location = New System.Drawing.Point(373, 463)
        Me.TG_Gems_Purchase_Price_Per_Carat_Only.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gems_Purchase_Price_Per_Carat_Only.Name = "TG_Gems_Purchase_Price_Per_Carat_Only"
        Me.TG_Gems_Purchase_Price_Per_Carat_Only.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gems_Purchase_Price_Per_Carat_Only.TabIndex = 18774
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 465)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(243, 23)
        Me.Label26.TabIndex = 18773
        Me.Label26.Text = "Gems Purchase Price / Ct Only"
        '
        'TG_Group_Stones_Label_Certificate_By_Type
        '
        Me.TG_Group_Stones_Label_Certificate_By_Type.Checked = False
        Me.TG_Group_Stones_Label_Certificate_By_Type.Location = New System.Drawing.Point(829, 555)
        Me.TG_Group_Stones_Label_Certificate_By_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Group_Stones_Label_Certificate_By_Type.Name = "TG_Group_Stones_Label_Certificate_By_Type"
        Me.TG_Group_Stones_Label_Certificate_By_Type.Size = New System.Drawing.Size(56, 25)
        Me.TG_Group_Stones_Label_Certificate_By_Type.TabIndex = 18772
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(461, 556)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(359, 36)
        Me.Label25.TabIndex = 18771
        Me.Label25.Text = "Group Stones By Type/Certificate/Clarity/Cut"
        '
        'TG_Sales_Description_With_Color_Size
        '
        Me.TG_Sales_Description_With_Color_Size.Checked = False
        Me.TG_Sales_Description_With_Color_Size.Location = New System.Drawing.Point(829, 517)
        Me.TG_Sales_Description_With_Color_Size.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Description_With_Color_Size.Name = "TG_Sales_Description_With_Color_Size"
        Me.TG_Sales_Description_With_Color_Size.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Description_With_Color_Size.TabIndex = 18770
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(463, 519)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(331, 23)
        Me.Label24.TabIndex = 18769
        Me.Label24.Text = "Show Color and Size with Sales Desciption"
        '
        'TG_Show_Weight_Gold_Sales_Invoice
        '
        Me.TG_Show_Weight_Gold_Sales_Invoice.Checked = False
        Me.TG_Show_Weight_Gold_Sales_Invoice.Location = New System.Drawing.Point(829, 478)
        Me.TG_Show_Weight_Gold_Sales_Invoice.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Show_Weight_Gold_Sales_Invoice.Name = "TG_Show_Weight_Gold_Sales_Invoice"
        Me.TG_Show_Weight_Gold_Sales_Invoice.Size = New System.Drawing.Size(56, 25)
        Me.TG_Show_Weight_Gold_Sales_Invoice.TabIndex = 18768
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(463, 480)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(275, 23)
        Me.Label23.TabIndex = 18767
        Me.Label23.Text = "Show Gold Weight At Sales Invoice"
        '
        'B_Sales_Price_Per_Gram_at_Sales_Purity
        '
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.FlatAppearance.BorderSize = 0
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.Location = New System.Drawing.Point(339, 421)
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.Name = "B_Sales_Price_Per_Gram_at_Sales_Purity"
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.Size = New System.Drawing.Size(91, 34)
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.TabIndex = 18766
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.Text = "UPDATE"
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.UseCompatibleTextRendering = True
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity.UseVisualStyleBackColor = True
        '
        'T_Sales_Price_Gram_Purity
        '
        Me.T_Sales_Price_Gram_Purity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sales_Price_Gram_Purity.Location = New System.Drawing.Point(253, 426)
        Me.T_Sales_Price_Gram_Purity.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Sales_Price_Gram_Purity.Name = "T_Sales_Price_Gram_Purity"
        Me.T_Sales_Price_Gram_Purity.Size = New System.Drawing.Size(78, 27)
        Me.T_Sales_Price_Gram_Purity.TabIndex = 18765
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 427)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(235, 23)
        Me.Label22.TabIndex = 18764
        Me.Label22.Text = "Price Per Gram at Sales Purity"
        '
        'TG_Override_Selling_Price_Per_Gram
        '
        Me.TG_Override_Selling_Price_Per_Gram.Checked = False
        Me.TG_Override_Selling_Price_Per_Gram.Location = New System.Drawing.Point(373, 380)
        Me.TG_Override_Selling_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Override_Selling_Price_Per_Gram.Name = "TG_Override_Selling_Price_Per_Gram"
        Me.TG_Override_Selling_Price_Per_Gram.Size = New System.Drawing.Size(56, 25)
        Me.TG_Override_Selling_Price_Per_Gram.TabIndex = 18763
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(13, 382)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(353, 23)
        Me.Label21.TabIndex = 18762
        Me.Label21.Text = "Override Selling Price Per Gram at Sales Time"
        '
        'B_Diamond_PO_Virtual_Cost_Percentage
        '
        Me.B_Diamond_PO_Virtual_Cost_Percentage.BackColor = System.Drawing.Color.Gray
        Me.B_Diamond_PO_Virtual_Cost_Percentage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Diamond_PO_Virtual_Cost_Percentage.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Virtual_Cost_Percentage.FlatAppearance.BorderSize = 0
        Me.B_Diamond_PO_Virtual_Cost_Percentage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Diamond_PO_Virtual_Cost_Percentage.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Diamond_PO_Virtual_Cost_Percentage.ForeColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Virtual_Cost_Percentage.Location = New System.Drawing.Point(809, 401)
        Me.B_Diamond_PO_Virtual_Cost_Percentage.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Diamond_PO_Virtual_Cost_Percentage.Name = "B_Diamond_PO_Virtual_Cost_Percentage"
        Me.B_Diamond_PO_Virtual_Cost_Percentage.Size = New System.Drawing.Size(91, 34)
        Me.B_Diamond_PO_Virtual_Cost_Percentage.TabIndex = 18761
        Me.B_Diamond_PO_Virtual_Cost_Percentage.Text = "UPDATE"
        Me.B_Diamond_PO_Virtual_Cost_Percentage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Virtual_Cost_Percentage.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Virtual_Cost_Percentage.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Virtual_Cost_Percentage
        '
        Me.T_Diamond_PO_Virtual_Cost_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Virtual_Cost_Percentage.Location = New System.Drawing.Point(709, 405)
        Me.T_Diamond_PO_Virtual_Cost_Percentage.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Diamond_PO_Virtual_Cost_Percentage.Name = "T_Diamond_PO_Virtual_Cost_Percentage"
        Me.T_Diamond_PO_Virtual_Cost_Percentage.Size = New System.Drawing.Size(78, 27)
        Me.T_Diamond_PO_Virtual_Cost_Percentage.TabIndex = 18761
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(464, 410)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(200, 23)
        Me.Label19.TabIndex = 18706
        Me.Label19.Text = "Virtual Cost % INCREASE"
        '
        'TG_Diamond_PO_Virtual_Cost
        '
        Me.TG_Diamond_PO_Virtual_Cost.Checked = False
        Me.TG_Diamond_PO_Virtual_Cost.Location = New System.Drawing.Point(831, 368)
        Me.TG_Diamond_PO_Virtual_Cost.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamond_PO_Virtual_Cost.Name = "TG_Diamond_PO_Virtual_Cost"
        Me.TG_Diamond_PO_Virtual_Cost.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamond_PO_Virtual_Cost.TabIndex = 18705
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(464, 370)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(202, 23)
        Me.Label18.TabIndex = 18704
        Me.Label18.Text = "Diamond PO Virtual Cost"
        '
        'TG_Gold_Weight_Validation
        '
        Me.TG_Gold_Weight_Validation.Checked = False
        Me.TG_Gold_Weight_Validation.Location = New System.Drawing.Point(831, 326)
        Me.TG_Gold_Weight_Validation.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gold_Weight_Validation.Name = "TG_Gold_Weight_Validation"
        Me.TG_Gold_Weight_Validation.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gold_Weight_Validation.TabIndex = 18703
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(464, 327)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(330, 23)
        Me.Label17.TabIndex = 18702
        Me.Label17.Text = "Gold Sales Weight Validation with Balance"
        '
        'TG_Invoice_Extra_Layout
        '
        Me.TG_Invoice_Extra_Layout.Checked = False
        Me.TG_Invoice_Extra_Layout.Location = New System.Drawing.Point(831, 286)
        Me.TG_Invoice_Extra_Layout.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Invoice_Extra_Layout.Name = "TG_Invoice_Extra_Layout"
        Me.TG_Invoice_Extra_Layout.Size = New System.Drawing.Size(56, 25)
        Me.TG_Invoice_Extra_Layout.TabIndex = 18701
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(464, 288)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(228, 23)
        Me.Label16.TabIndex = 18700
        Me.Label16.Text = "Invoice Extra Printing Layout"
        '
        'TG_Mobile_Mandatory
        '
        Me.TG_Mobile_Mandatory.Checked = False
        Me.TG_Mobile_Mandatory.Location = New System.Drawing.Point(831, 242)
        Me.TG_Mobile_Mandatory.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Mobile_Mandatory.Name = "TG_Mobile_Mandatory"
        Me.TG_Mobile_Mandatory.Size = New System.Drawing.Size(56, 25)
        Me.TG_Mobile_Mandatory.TabIndex = 18699
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(464, 245)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(218, 23)
        Me.Label15.TabIndex = 18698
        Me.Label15.Text = "Mobile Number Mandatory"
        '
        'TG_Compress_Images
        '
        Me.TG_Compress_Images.Checked = False
        Me.TG_Compress_Images.Location = New System.Drawing.Point(831, 206)
        Me.TG_Compress_Images.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Compress_Images.Name = "TG_Compress_Images"
        Me.TG_Compress_Images.Size = New System.Drawing.Size(56, 25)
        Me.TG_Compress_Images.TabIndex = 18697
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(464, 207)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(222, 23)
        Me.Label14.TabIndex = 18696
        Me.Label14.Text = "Compress Inventory Images"
        '
        'TG_Secondary_Currency_Warehouse_Funds
        '
        Me.TG_Secondary_Currency_Warehouse_Funds.Checked = False
        Me.TG_Secondary_Currency_Warehouse_Funds.Location = New System.Drawing.Point(831, 91)
        Me.TG_Secondary_Currency_Warehouse_Funds.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Secondary_Currency_Warehouse_Funds.Name = "TG_Secondary_Currency_Warehouse_Funds"
        Me.TG_Secondary_Currency_Warehouse_Funds.Size = New System.Drawing.Size(56, 25)
        Me.TG_Secondary_Currency_Warehouse_Funds.TabIndex = 18695
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(464, 94)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(358, 23)
        Me.Label13.TabIndex = 18694
        Me.Label13.Text = "Enable Secondary Currency Warehouse Funds"
        '
        'TG_Sell_Stone_By_PC_Auto
        '
        Me.TG_Sell_Stone_By_PC_Auto.Checked = False
        Me.TG_Sell_Stone_By_PC_Auto.Location = New System.Drawing.Point(831, 57)
        Me.TG_Sell_Stone_By_PC_Auto.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sell_Stone_By_PC_Auto.Name = "TG_Sell_Stone_By_PC_Auto"
        Me.TG_Sell_Stone_By_PC_Auto.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sell_Stone_By_PC_Auto.TabIndex = 18693
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(464, 58)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(245, 23)
        Me.Label12.TabIndex = 18692
        Me.Label12.Text = "Auto Check Sell Stone by Piece"
        '
        'TG_Gold_Purchase_To_Stock
        '
        Me.TG_Gold_Purchase_To_Stock.Checked = False
        Me.TG_Gold_Purchase_To_Stock.Location = New System.Drawing.Point(373, 337)
        Me.TG_Gold_Purchase_To_Stock.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gold_Purchase_To_Stock.Name = "TG_Gold_Purchase_To_Stock"
        Me.TG_Gold_Purchase_To_Stock.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gold_Purchase_To_Stock.TabIndex = 18691
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 338)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(336, 23)
        Me.Label11.TabIndex = 18690
        Me.Label11.Text = "Gold Purchase Automatic Transfer To Stock"
        '
        'TG_Sales_Report_With_Images_Checked
        '
        Me.TG_Sales_Report_With_Images_Checked.Checked = False
        Me.TG_Sales_Report_With_Images_Checked.Location = New System.Drawing.Point(373, 295)
        Me.TG_Sales_Report_With_Images_Checked.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Report_With_Images_Checked.Name = "TG_Sales_Report_With_Images_Checked"
        Me.TG_Sales_Report_With_Images_Checked.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Report_With_Images_Checked.TabIndex = 18689
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 297)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(289, 23)
        Me.Label9.TabIndex = 18688
        Me.Label9.Text = "Sales Report With Images Automatic"
        '
        'TG_PO_Skip_Gold_Calculations
        '
        Me.TG_PO_Skip_Gold_Calculations.Checked = False
        Me.TG_PO_Skip_Gold_Calculations.Location = New System.Drawing.Point(373, 251)
        Me.TG_PO_Skip_Gold_Calculations.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_PO_Skip_Gold_Calculations.Name = "TG_PO_Skip_Gold_Calculations"
        Me.TG_PO_Skip_Gold_Calculations.Size = New System.Drawing.Size(56, 25)
        Me.TG_PO_Skip_Gold_Calculations.TabIndex = 18687
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 254)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(275, 23)
        Me.Label8.TabIndex = 18686
        Me.Label8.Text = "Diamond PO Skip Gold Calculation"
        '
        'TG_Gold_Purchase_Auto_Checked_Receipt
        '
        Me.TG_Gold_Purchase_Auto_Checked_Receipt.Checked = False
        Me.TG_Gold_Purchase_Auto_Checked_Receipt.Location = New System.Drawing.Point(373, 176)
        Me.TG_Gold_Purchase_Auto_Checked_Receipt.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gold_Purchase_Auto_Checked_Receipt.Name = "TG_Gold_Purchase_Auto_Checked_Receipt"
        Me.TG_Gold_Purchase_Auto_Checked_Receipt.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gold_Purchase_Auto_Checked_Receipt.TabIndex = 1
        '
        'TG_Main_Screen_Details_Search
        '
        Me.TG_Main_Screen_Details_Search.Checked = False
        Me.TG_Main_Screen_Details_Search.Location = New System.Drawing.Point(373, 213)
        Me.TG_Main_Screen_Details_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Main_Screen_Details_Search.Name = "TG_Main_Screen_Details_Search"
        Me.TG_Main_Screen_Details_Search.Size = New System.Drawing.Size(56, 25)
        Me.TG_Main_Screen_Details_Search.TabIndex = 18685
        '
        'TG_Show_Diamond_PO_Weight_B
        '
        Me.TG_Show_Diamond_PO_Weight_B.Checked = False
        Me.TG_Show_Diamond_PO_Weight_B.Location = New System.Drawing.Point(373, 134)
        Me.TG_Show_Diamond_PO_Weight_B.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Show_Diamond_PO_Weight_B.Name = "TG_Show_Diamond_PO_Weight_B"
        Me.TG_Show_Diamond_PO_Weight_B.Size = New System.Drawing.Size(56, 25)
        Me.TG_Show_Diamond_PO_Weight_B.TabIndex = 1
        '
        'TG_Customer_360
        '
        Me.TG_Customer_360.Checked = False
        Me.TG_Customer_360.Location = New System.Drawing.Point(373, 95)
        Me.TG_Customer_360.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Customer_360.Name = "TG_Customer_360"
        Me.TG_Customer_360.Size = New System.Drawing.Size(56, 25)
        Me.TG_Customer_360.TabIndex = 1
        '
        'TG_Replace_Description_Category
        '
        Me.TG_Replace_Description_Category.Checked = False
        Me.TG_Replace_Description_Category.Location = New System.Drawing.Point(373, 58)
        Me.TG_Replace_Description_Category.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Replace_Description_Category.Name = "TG_Replace_Description_Category"
        Me.TG_Replace_Description_Category.Size = New System.Drawing.Size(56, 25)
        Me.TG_Replace_Description_Category.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 213)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(256, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Detailed Search On Main Screen"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 172)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(271, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Gold Purchase Print Receipt AUTO"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 134)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(228, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Show Diamond PO Weight B"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 95)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(245, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "360 Degrees Customer Feature"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 58)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Replace Sales Description by Category"
        '
        'B_Align_Silver_Cost_Selling
        '
        Me.B_Align_Silver_Cost_Selling.BackColor = System.Drawing.Color.Gray
        Me.B_Align_Silver_Cost_Selling.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Align_Silver_Cost_Selling.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Align_Silver_Cost_Selling.FlatAppearance.BorderSize = 0
        Me.B_Align_Silver_Cost_Selling.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Align_Silver_Cost_Selling.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.B_Align_Silver_Cost_Selling.ForeColor = System.Drawing.Color.White
        Me.B_Align_Silver_Cost_Selling.Location = New System.Drawing.Point(269, 226)
        Me.B_Align_Silver_Cost_Selling.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Align_Silver_Cost_Selling.Name = "B_Align_Silver_Cost_Selling"
        Me.B_Align_Silver_Cost_Selling.Size = New System.Drawing.Size(261, 47)
        Me.B_Align_Silver_Cost_Selling.TabIndex = 18777
        Me.B_Align_Silver_Cost_Selling.Text = "Align Silver Cost And Selling Prices"
        Me.B_Align_Silver_Cost_Selling.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Align_Silver_Cost_Selling.UseCompatibleTextRendering = True
        Me.B_Align_Silver_Cost_Selling.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1731, 934)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.BP_Refresh)
        Me.Controls.Add(Me.BP_SqlBrowser)
        Me.Controls.Add(Me.BP_Firewall)
        Me.Controls.Add(Me.BP_Antivirus)
        Me.Controls.Add(Me.BP_EveryonePermissions)
        Me.Controls.Add(Me.B_Schedule_Sales_Message_Days)
        Me.Controls.Add(Me.T_Schedule_Sales_Message_Days)
        Me.Controls.Add(Me.TG_Schedule_Sales_Message)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.TG_Whatsapp_Invoice_Automatic)
        Me.Controls.Add(Me.TG_Whatsapp_Invoice)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.TG_Invoice_Year_Prefix)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.T_Search)
        Me.Controls.Add(Me.PictureBox)
        Me.Controls.Add(Me.B_Download_Images)
        Me.Controls.Add(Me.ITalk_GroupBox9)
        Me.Controls.Add(Me.ITalk_GroupBox8)
        Me.Controls.Add(Me.ITalk_GroupBox7)
        Me.Controls.Add(Me.ITalk_GroupBox6)
        Me.Controls.Add(Me.ITalk_GroupBox5)
        Me.Controls.Add(Me.ITalk_GroupBox4)
        Me.Controls.Add(Me.ITalk_GroupBox3)
        Me.Controls.Add(Me.ITalk_GroupBox2)
        Me.Controls.Add(Me.ITalk_GroupBox1)
        Me.Controls.Add(Me.G_Secondary_Currency)
        Me.Controls.Add(Me.G_General_Features)
        Me.Controls.Add(Me.B_View)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Admin_Tool_Control"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Admin Control"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITalk_GroupBox9.ResumeLayout(False)
        Me.ITalk_GroupBox9.PerformLayout()
        Me.ITalk_GroupBox8.ResumeLayout(False)
        Me.ITalk_GroupBox8.PerformLayout()
        Me.ITalk_GroupBox7.ResumeLayout(False)
        Me.ITalk_GroupBox7.PerformLayout()
        Me.ITalk_GroupBox6.ResumeLayout(False)
        Me.ITalk_GroupBox6.PerformLayout()
        Me.ITalk_GroupBox5.ResumeLayout(False)
        Me.ITalk_GroupBox5.PerformLayout()
        Me.ITalk_GroupBox4.ResumeLayout(False)
        Me.ITalk_GroupBox4.PerformLayout()
        Me.ITalk_GroupBox3.ResumeLayout(False)
        Me.ITalk_GroupBox3.PerformLayout()
        Me.ITalk_GroupBox2.ResumeLayout(False)
        Me.ITalk_GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ITalk_GroupBox1.ResumeLayout(False)
        Me.ITalk_GroupBox1.PerformLayout()
        Me.G_Secondary_Currency.ResumeLayout(False)
        Me.G_Secondary_Currency.PerformLayout()
        Me.G_General_Features.ResumeLayout(False)
        Me.G_General_Features.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
