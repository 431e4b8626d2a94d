Partial Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        ITalk_GroupBox4.Size = New Size(459, 159)
        ITalk_GroupBox4.TabIndex = 18691
        ITalk_GroupBox4.Text = "Gold Purchase Purity Cost Control"
        '
        'Label49
        '
        Label49.AutoSize = True
        Label49.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label49.Location = New Point(253, 34)
        Label49.Margin = New Padding(4, 0, 4, 0)
        Label49.Name = "Label49"
        Label49.Size = New Size(38, 23)
        Label49.TabIndex = 18683
        Label49.Text = "22K"
        '
        'T_Gold_Purchase_Purity_22K
        '
        T_Gold_Purchase_Purity_22K.BorderStyle = BorderStyle.FixedSingle
        T_Gold_Purchase_Purity_22K.Location = New Point(299, 30)
        T_Gold_Purchase_Purity_22K.Margin = New Padding(4)
        T_Gold_Purchase_Purity_22K.Name = "T_Gold_Purchase_Purity_22K"
        T_Gold_Purchase_Purity_22K.Size = New Size(138, 27)
        T_Gold_Purchase_Purity_22K.TabIndex = 18682
        '
        'Label47
        '
        Label47.AutoSize = True
        Label47.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label47.Location = New Point(253, 74)
        Label47.Margin = New Padding(4, 0, 4, 0)
        Label47.Name = "Label47"
        Label47.Size = New Size(38, 23)
        Label47.TabIndex = 18681
        Label47.Text = "24K"
        '
        'T_Gold_Purchase_Purity_24K
        '
        T_Gold_Purchase_Purity_24K.BorderStyle = BorderStyle.FixedSingle
        T_Gold_Purchase_Purity_24K.Location = New Point(299, 69)
        T_Gold_Purchase_Purity_24K.Margin = New Padding(4)
        T_Gold_Purchase_Purity_24K.Name = "T_Gold_Purchase_Purity_24K"
        T_Gold_Purchase_Purity_24K.Size = New Size(138, 27)
        T_Gold_Purchase_Purity_24K.TabIndex = 18680
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New Point(13, 119)
        Label48.Margin = New Padding(4, 0, 4, 0)
        Label48.Name = "Label48"
        Label48.Size = New Size(38, 23)
        Label48.TabIndex = 18678
        Label48.Text = "21K"
        '
        'T_Gold_Purchase_Purity_21K
        '
        T_Gold_Purchase_Purity_21K.BorderStyle = BorderStyle.FixedSingle
        T_Gold_Purchase_Purity_21K.Location = New Point(59, 116)
        T_Gold_Purchase_Purity_21K.Margin = New Padding(4)
        T_Gold_Purchase_Purity_21K.Name = "T_Gold_Purchase_Purity_21K"
        T_Gold_Purchase_Purity_21K.Size = New Size(138, 27)
        T_Gold_Purchase_Purity_21K.TabIndex = 18679
        '
        'Label46
        '
        Label46.AutoSize = True
        Label46.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label46.Location = New Point(13, 76)
        Label46.Margin = New Padding(4, 0, 4, 0)
        Label46.Name = "Label46"
        Label46.Size = New Size(38, 23)
        Label46.TabIndex = 18677
        Label46.Text = "18K"
        '
        'T_Gold_Purchase_Purity_14K
        '
        T_Gold_Purchase_Purity_14K.BorderStyle = BorderStyle.FixedSingle
        T_Gold_Purchase_Purity_14K.Location = New Point(59, 32)
        T_Gold_Purchase_Purity_14K.Margin = New Padding(4)
        T_Gold_Purchase_Purity_14K.Name = "T_Gold_Purchase_Purity_14K"
        T_Gold_Purchase_Purity_14K.Size = New Size(138, 27)
        T_Gold_Purchase_Purity_14K.TabIndex = 18676
        '
        'Button6
        '
        Button6.BackColor = Color.Gray
        Button6.BackgroundImageLayout = ImageLayout.Stretch
        Button6.FlatAppearance.BorderColor = Color.White
        Button6.FlatAppearance.BorderSize = 0
        Button6.FlatStyle = FlatStyle.Flat
        Button6.Font = New Font("Segoe UI", 9.75!)
        Button6.ForeColor = Color.White
        Button6.Location = New Point(296, 111)
        Button6.Margin = New Padding(4)
        Button6.Name = "Button6"
        Button6.Size = New Size(139, 38)
        Button6.TabIndex = 18675
        Button6.Text = "UPDATE"
        Button6.TextImageRelation = TextImageRelation.ImageAboveText
        Button6.UseCompatibleTextRendering = True
        Button6.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Label45.AutoSize = True
        Label45.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label45.Location = New Point(13, 33)
        Label45.Margin = New Padding(4, 0, 4, 0)
        Label45.Name = "Label45"
        Label45.Size = New Size(38, 23)
        Label45.TabIndex = 0
        Label45.Text = "14K"
        '
        'T_Gold_Purchase_Purity_18K
        '
        T_Gold_Purchase_Purity_18K.BorderStyle = BorderStyle.FixedSingle
        T_Gold_Purchase_Purity_18K.Location = New Point(59, 71)
        T_Gold_Purchase_Purity_18K.Margin = New Padding(4)
        T_Gold_Purchase_Purity_18K.Name = "T_Gold_Purchase_Purity_18K"
        T_Gold_Purchase_Purity_18K.Size = New Size(138, 27)
        T_Gold_Purchase_Purity_18K.TabIndex = 18672
        '
        'ITalk_GroupBox3
        '
        ITalk_GroupBox3.BackColor = Color.Transparent
        ITalk_GroupBox3.Controls.Add(B_RV_995_Purity_Downlift_Value)
        ITalk_GroupBox3.Controls.Add(T_Client_RV_995_Purity_Downlift_Value)
        ITalk_GroupBox3.Controls.Add(TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers)
        ITalk_GroupBox3.Controls.Add(Label33)
        ITalk_GroupBox3.Controls.Add(TG_Production_IN_OUT_Auto_Print_Slip)
        ITalk_GroupBox3.Controls.Add(Label31)
        ITalk_GroupBox3.Controls.Add(CB_DEFAULT_PRODUCTION_DESCRIPTION)
        ITalk_GroupBox3.Controls.Add(Button5)
        ITalk_GroupBox3.Controls.Add(Label20)
        ITalk_GroupBox3.Controls.Add(CB_SLA_TYPE)
        ITalk_GroupBox3.Controls.Add(Button7)
        ITalk_GroupBox3.Controls.Add(T_SLA_Production)
        ITalk_GroupBox3.Controls.Add(B_REPAIRS_SLA)
        ITalk_GroupBox3.Controls.Add(T_SLA_Repairs)
        ITalk_GroupBox3.Controls.Add(B_SLA_TYPE)
        ITalk_GroupBox3.Controls.Add(Label30)
        ITalk_GroupBox3.Font = New Font("Microsoft Sans Serif", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ITalk_GroupBox3.Location = New Point(987, 892)
        ITalk_GroupBox3.Margin = New Padding(4)
        ITalk_GroupBox3.MinimumSize = New Size(157, 62)
        ITalk_GroupBox3.Name = "ITalk_GroupBox3"
        ITalk_GroupBox3.Padding = New Padding(5, 34, 5, 6)
        ITalk_GroupBox3.Size = New Size(541, 436)
        ITalk_GroupBox3.TabIndex = 18691
        ITalk_GroupBox3.Text = "Production / Repairs SLA"
        '
        'B_RV_995_Purity_Downlift_Value
        '
        B_RV_995_Purity_Downlift_Value.BackColor = Color.Gray
        B_RV_995_Purity_Downlift_Value.BackgroundImageLayout = ImageLayout.Stretch
        B_RV_995_Purity_Downlift_Value.FlatAppearance.BorderColor = Color.White
        B_RV_995_Purity_Downlift_Value.FlatAppearance.BorderSize = 0
        B_RV_995_Purity_Downlift_Value.FlatStyle = FlatStyle.Flat
        B_RV_995_Purity_Downlift_Value.Font = New Font("Segoe UI", 9.75!)
        B_RV_995_Purity_Downlift_Value.ForeColor = Color.White
        B_RV_995_Purity_Downlift_Value.Location = New Point(299, 379)
        B_RV_995_Purity_Downlift_Value.Margin = New Padding(4)
        B_RV_995_Purity_Downlift_Value.Name = "B_RV_995_Purity_Downlift_Value"
        B_RV_995_Purity_Downlift_Value.Size = New Size(232, 46)
        B_RV_995_Purity_Downlift_Value.TabIndex = 18785
        B_RV_995_Purity_Downlift_Value.Text = "UPDATE CLIENT RV GOLD PURITY DOWNLIFT"
        B_RV_995_Purity_Downlift_Value.TextImageRelation = TextImageRelation.ImageAboveText
        B_RV_995_Purity_Downlift_Value.UseCompatibleTextRendering = True
        B_RV_995_Purity_Downlift_Value.UseVisualStyleBackColor = True
        '
        'T_Client_RV_995_Purity_Downlift_Value
        '
        T_Client_RV_995_Purity_Downlift_Value.BorderStyle = BorderStyle.FixedSingle
        T_Client_RV_995_Purity_Downlift_Value.Location = New Point(11, 391)
        T_Client_RV_995_Purity_Downlift_Value.Margin = New Padding(4)
        T_Client_RV_995_Purity_Downlift_Value.Name = "T_Client_RV_995_Purity_Downlift_Value"
        T_Client_RV_995_Purity_Downlift_Value.Size = New Size(223, 27)
        T_Client_RV_995_Purity_Downlift_Value.TabIndex = 18786
        '
        'TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers
        '
        TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Checked = False
        TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Location = New Point(456, 338)
        TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Margin = New Padding(4)
        TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Name = "TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers"
        TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Size = New Size(56, 25)
        TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.TabIndex = 18784
        '
        'Label33
        '
        Label33.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label33.Location = New Point(21, 338)
        Label33.Margin = New Padding(4, 0, 4, 0)
        Label33.Name = "Label33"
        Label33.Size = New Size(359, 36)
        Label33.TabIndex = 18783
        Label33.Text = "Production IN/OUT Enable Transfer Between Suppliers"
        '
        'TG_Production_IN_OUT_Auto_Print_Slip
        '
        TG_Production_IN_OUT_Auto_Print_Slip.Checked = False
        TG_Production_IN_OUT_Auto_Print_Slip.Location = New Point(456, 306)
        TG_Production_IN_OUT_Auto_Print_Slip.Margin = New Padding(4)
        TG_Production_IN_OUT_Auto_Print_Slip.Name = "TG_Production_IN_OUT_Auto_Print_Slip"
        TG_Production_IN_OUT_Auto_Print_Slip.Size = New Size(56, 25)
        TG_Production_IN_OUT_Auto_Print_Slip.TabIndex = 18782
        '
        'Label31
        '
        Label31.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label31.Location = New Point(21, 306)
        Label31.Margin = New Padding(4, 0, 4, 0)
        Label31.Name = "Label31"
        Label31.Size = New Size(359, 36)
        Label31.TabIndex = 18781
        Label31.Text = "Production IN/OUT Auto Print Slip"
        '
        'CB_DEFAULT_PRODUCTION_DESCRIPTION
        '
        CB_DEFAULT_PRODUCTION_DESCRIPTION.BackColor = Color.White
        CB_DEFAULT_PRODUCTION_DESCRIPTION.Font = New Font("Microsoft Sans Serif", 9.75!)
        CB_DEFAULT_PRODUCTION_DESCRIPTION.ForeColor = Color.Black
        CB_DEFAULT_PRODUCTION_DESCRIPTION.FormattingEnabled = True
        CB_DEFAULT_PRODUCTION_DESCRIPTION.Items.AddRange(New Object() {"Days Before Expiry Date", "Days After Entry Date"})
        CB_DEFAULT_PRODUCTION_DESCRIPTION.Location = New Point(11, 260)
        CB_DEFAULT_PRODUCTION_DESCRIPTION.Margin = New Padding(5, 4, 5, 4)
        CB_DEFAULT_PRODUCTION_DESCRIPTION.Name = "CB_DEFAULT_PRODUCTION_DESCRIPTION"
        CB_DEFAULT_PRODUCTION_DESCRIPTION.Size = New Size(223, 28)
        CB_DEFAULT_PRODUCTION_DESCRIPTION.TabIndex = 18764
        '
        'Button5
        '
        Button5.BackColor = Color.Gray
        Button5.BackgroundImageLayout = ImageLayout.Stretch
        Button5.FlatAppearance.BorderColor = Color.White
        Button5.FlatAppearance.BorderSize = 0
        Button5.FlatStyle = FlatStyle.Flat
        Button5.Font = New Font("Segoe UI", 9.75!)
        Button5.ForeColor = Color.White
        Button5.Location = New Point(325, 249)
        Button5.Margin = New Padding(4)
        Button5.Name = "Button5"
        Button5.Size = New Size(187, 48)
        Button5.TabIndex = 18763
        Button5.Text = "DEFAULT PRODUCTION DESCRIPTION"
        Button5.TextImageRelation = TextImageRelation.ImageAboveText
        Button5.UseCompatibleTextRendering = True
        Button5.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label20.Location = New Point(40, 203)
        Label20.Margin = New Padding(4, 0, 4, 0)
        Label20.Name = "Label20"
        Label20.Size = New Size(193, 23)
        Label20.TabIndex = 18762
        Label20.Text = "* SLA Values are in Days"
        '
        'CB_SLA_TYPE
        '
        CB_SLA_TYPE.BackColor = Color.White
        CB_SLA_TYPE.Font = New Font("Microsoft Sans Serif", 9.75!)
        CB_SLA_TYPE.ForeColor = Color.Black
        CB_SLA_TYPE.FormattingEnabled = True
        CB_SLA_TYPE.Items.AddRange(New Object() {"Days Before Expiry Date", "Days After Entry Date"})
        CB_SLA_TYPE.Location = New Point(11, 46)
        CB_SLA_TYPE.Margin = New Padding(5, 4, 5, 4)
        CB_SLA_TYPE.Name = "CB_SLA_TYPE"
        CB_SLA_TYPE.Size = New Size(223, 28)
        CB_SLA_TYPE.TabIndex = 18677
        '
        'Button7
        '
        Button7.BackColor = Color.Gray
        Button7.BackgroundImageLayout = ImageLayout.Stretch
        Button7.FlatAppearance.BorderColor = Color.White
        Button7.FlatAppearance.BorderSize = 0
        Button7.FlatStyle = FlatStyle.Flat
        Button7.Font = New Font("Segoe UI", 9.75!)
        Button7.ForeColor = Color.White
        Button7.Location = New Point(325, 146)
        Button7.Margin = New Padding(4)
        Button7.Name = "Button7"
        Button7.Size = New Size(187, 48)
        Button7.TabIndex = 18675
        Button7.Text = "UPDATE PRODUCTION SLA"
        Button7.TextImageRelation = TextImageRelation.ImageAboveText
        Button7.UseCompatibleTextRendering = True
        Button7.UseVisualStyleBackColor = True
        '
        'T_SLA_Production
        '
        T_SLA_Production.BorderStyle = BorderStyle.FixedSingle
        T_SLA_Production.Location = New Point(11, 159)
        T_SLA_Production.Margin = New Padding(4)
        T_SLA_Production.Name = "T_SLA_Production"
        T_SLA_Production.Size = New Size(223, 27)
        T_SLA_Production.TabIndex = 18676
        '
        'B_REPAIRS_SLA
        '
        B_REPAIRS_SLA.BackColor = Color.Gray
        B_REPAIRS_SLA.BackgroundImageLayout = ImageLayout.Stretch
        B_REPAIRS_SLA.FlatAppearance.BorderColor = Color.White
        B_REPAIRS_SLA.FlatAppearance.BorderSize = 0
        B_REPAIRS_SLA.FlatStyle = FlatStyle.Flat
        B_REPAIRS_SLA.Font = New Font("Segoe UI", 9.75!)
        B_REPAIRS_SLA.ForeColor = Color.White
        B_REPAIRS_SLA.Location = New Point(325, 90)
        B_REPAIRS_SLA.Margin = New Padding(4)
        B_REPAIRS_SLA.Name = "B_REPAIRS_SLA"
        B_REPAIRS_SLA.Size = New Size(187, 48)
        B_REPAIRS_SLA.TabIndex = 18673
        B_REPAIRS_SLA.Text = "UPDATE REPAIRS SLA"
        B_REPAIRS_SLA.TextImageRelation = TextImageRelation.ImageAboveText
        B_REPAIRS_SLA.UseCompatibleTextRendering = True
        B_REPAIRS_SLA.UseVisualStyleBackColor = True
        '
        'T_SLA_Repairs
        '
        T_SLA_Repairs.BorderStyle = BorderStyle.FixedSingle
        T_SLA_Repairs.Location = New Point(11, 103)
        T_SLA_Repairs.Margin = New Padding(4)
        T_SLA_Repairs.Name = "T_SLA_Repairs"
        T_SLA_Repairs.Size = New Size(223, 27)
        T_SLA_Repairs.TabIndex = 18674
        '
        'B_SLA_TYPE
        '
        B_SLA_TYPE.BackColor = Color.Gray
        B_SLA_TYPE.BackgroundImageLayout = ImageLayout.Stretch
        B_SLA_TYPE.FlatAppearance.BorderColor = Color.White
        B_SLA_TYPE.FlatAppearance.BorderSize = 0
        B_SLA_TYPE.FlatStyle = FlatStyle.Flat
        B_SLA_TYPE.Font = New Font("Segoe UI", 9.75!)
        B_SLA_TYPE.ForeColor = Color.White
        B_SLA_TYPE.Location = New Point(325, 34)
        B_SLA_TYPE.Margin = New Padding(4)
        B_SLA_TYPE.Name = "B_SLA_TYPE"
        B_SLA_TYPE.Size = New Size(187, 48)
        B_SLA_TYPE.TabIndex = 18671
        B_SLA_TYPE.Text = "UPDATE SLA TYPE"
        B_SLA_TYPE.TextImageRelation = TextImageRelation.ImageAboveText
        B_SLA_TYPE.UseCompatibleTextRendering = True
        B_SLA_TYPE.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New Point(125, 217)
        Label30.Margin = New Padding(4, 0, 4, 0)
        Label30.Name = "Label30"
        Label30.Size = New Size(227, 23)
        Label30.TabIndex = 18765
        Label30.Text = "_______________________________"
        '
        'ITalk_GroupBox2
        '
        ITalk_GroupBox2.BackColor = Color.Transparent
        ITalk_GroupBox2.Controls.Add(B_Align_Silver_Cost_Selling)
        ITalk_GroupBox2.Controls.Add(Label107)
        ITalk_GroupBox2.Controls.Add(T_Silver_Ounce)
        ITalk_GroupBox2.Controls.Add(B_Allign_Production_Costs_Sellings)
        ITalk_GroupBox2.Controls.Add(B_Allign_Production_Costs)
        ITalk_GroupBox2.Controls.Add(B_Align_Sellings)
        ITalk_GroupBox2.Controls.Add(CB_Include_Non_Fixed_Cost_Items)
        ITalk_GroupBox2.Controls.Add(Button9)
        ITalk_GroupBox2.Controls.Add(Label86)
        ITalk_GroupBox2.Controls.Add(CB_Ceil)
        ITalk_GroupBox2.Controls.Add(B_Align_Costs)
        ITalk_GroupBox2.Controls.Add(Label74)
        ITalk_GroupBox2.Controls.Add(CB_Warehouse)
        ITalk_GroupBox2.Controls.Add(CB_Apply_Margin_Profit)
        ITalk_GroupBox2.Controls.Add(Label73)
        ITalk_GroupBox2.Controls.Add(T_Gold_Ounce)
        ITalk_GroupBox2.Controls.Add(B_Allign_Cost_Selling)
        ITalk_GroupBox2.Controls.Add(GroupBox1)
        ITalk_GroupBox2.Controls.Add(Button1)
        ITalk_GroupBox2.Controls.Add(Label7)
        ITalk_GroupBox2.Controls.Add(Button4)
        ITalk_GroupBox2.Controls.Add(T_Diamond_Selling_Price)
        ITalk_GroupBox2.Controls.Add(Button3)
        ITalk_GroupBox2.Controls.Add(Label1)
        ITalk_GroupBox2.Controls.Add(Button2)
        ITalk_GroupBox2.Controls.Add(T_Diamond_Cost_Price)
        ITalk_GroupBox2.Font = New Font("Microsoft Sans Serif", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ITalk_GroupBox2.Location = New Point(987, 379)
        ITalk_GroupBox2.Margin = New Padding(4)
        ITalk_GroupBox2.MinimumSize = New Size(157, 62)
        ITalk_GroupBox2.Name = "ITalk_GroupBox2"
        ITalk_GroupBox2.Padding = New Padding(5, 34, 5, 6)
        ITalk_GroupBox2.Size = New Size(541, 496)
        ITalk_GroupBox2.TabIndex = 18691
        ITalk_GroupBox2.Text = "Diamond Inventory Price Control"
        '
        'Label107
        '
        Label107.AutoSize = True
        Label107.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label107.Location = New Point(16, 238)
        Label107.Margin = New Padding(4, 0, 4, 0)
        Label107.Name = "Label107"
        Label107.Size = New Size(105, 23)
        Label107.TabIndex = 18775
        Label107.Text = "Silver Ounce"
        '
        'T_Silver_Ounce
        '
        T_Silver_Ounce.BorderStyle = BorderStyle.FixedSingle
        T_Silver_Ounce.Location = New Point(146, 238)
        T_Silver_Ounce.Margin = New Padding(4)
        T_Silver_Ounce.Name = "T_Silver_Ounce"
        T_Silver_Ounce.Size = New Size(113, 27)
        T_Silver_Ounce.TabIndex = 18776
        '
        'B_Allign_Production_Costs_Sellings
        '
        B_Allign_Production_Costs_Sellings.BackColor = Color.Gray
        B_Allign_Production_Costs_Sellings.BackgroundImageLayout = ImageLayout.Stretch
        B_Allign_Production_Costs_Sellings.FlatAppearance.BorderColor = Color.White
        B_Allign_Production_Costs_Sellings.FlatAppearance.BorderSize = 0
        B_Allign_Production_Costs_Sellings.FlatStyle = FlatStyle.Flat
        B_Allign_Production_Costs_Sellings.Font = New Font("Segoe UI", 7.4F)
        B_Allign_Production_Costs_Sellings.ForeColor = Color.White
        B_Allign_Production_Costs_Sellings.Location = New Point(143, 438)
        B_Allign_Production_Costs_Sellings.Margin = New Padding(4)
        B_Allign_Production_Costs_Sellings.Name = "B_Allign_Production_Costs_Sellings"
        B_Allign_Production_Costs_Sellings.Size = New Size(119, 48)
        B_Allign_Production_Costs_Sellings.TabIndex = 18774
        B_Allign_Production_Costs_Sellings.Text = "Align Production Costs && Sellings"
        B_Allign_Production_Costs_Sellings.TextImageRelation = TextImageRelation.ImageAboveText
        B_Allign_Production_Costs_Sellings.UseCompatibleTextRendering = True
        B_Allign_Production_Costs_Sellings.UseVisualStyleBackColor = True
        '
        'B_Allign_Production_Costs
        '
        B_Allign_Production_Costs.BackColor = Color.Gray
        B_Allign_Production_Costs.BackgroundImageLayout = ImageLayout.Stretch
        B_Allign_Production_Costs.FlatAppearance.BorderColor = Color.White
        B_Allign_Production_Costs.FlatAppearance.BorderSize = 0
        B_Allign_Production_Costs.FlatStyle = FlatStyle.Flat
        B_Allign_Production_Costs.Font = New Font("Segoe UI", 7.4F)
        B_Allign_Production_Costs.ForeColor = Color.White
        B_Allign_Production_Costs.Location = New Point(13, 438)
        B_Allign_Production_Costs.Margin = New Padding(4)
        B_Allign_Production_Costs.Name = "B_Allign_Production_Costs"
        B_Allign_Production_Costs.Size = New Size(121, 48)
        B_Allign_Production_Costs.TabIndex = 18773
        B_Allign_Production_Costs.Text = "Align Production Costs"
        B_Allign_Production_Costs.TextImageRelation = TextImageRelation.ImageAboveText
        B_Allign_Production_Costs.UseCompatibleTextRendering = True
        B_Allign_Production_Costs.UseVisualStyleBackColor = True
        '
        'B_Align_Sellings
        '
        B_Align_Sellings.BackColor = Color.Gray
        B_Align_Sellings.BackgroundImageLayout = ImageLayout.Stretch
        B_Align_Sellings.FlatAppearance.BorderColor = Color.White
        B_Align_Sellings.FlatAppearance.BorderSize = 0
        B_Align_Sellings.FlatStyle = FlatStyle.Flat
        B_Align_Sellings.Font = New Font("Segoe UI", 8.75!)
        B_Align_Sellings.ForeColor = Color.White
        B_Align_Sellings.Location = New Point(269, 388)
        B_Align_Sellings.Margin = New Padding(4)
        B_Align_Sellings.Name = "B_Align_Sellings"
        B_Align_Sellings.Size = New Size(261, 46)
        B_Align_Sellings.TabIndex = 18772
        B_Align_Sellings.Text = "Align Selling Price Only To Ounce"
        B_Align_Sellings.TextImageRelation = TextImageRelation.ImageAboveText
        B_Align_Sellings.UseCompatibleTextRendering = True
        B_Align_Sellings.UseVisualStyleBackColor = True
        '
        'CB_Include_Non_Fixed_Cost_Items
        '
        CB_Include_Non_Fixed_Cost_Items.BackColor = Color.Gray
        CB_Include_Non_Fixed_Cost_Items.Font = New Font("Segoe UI", 9.75!)
        CB_Include_Non_Fixed_Cost_Items.ForeColor = Color.White
        CB_Include_Non_Fixed_Cost_Items.Location = New Point(15, 388)
        CB_Include_Non_Fixed_Cost_Items.Margin = New Padding(5, 4, 5, 4)
        CB_Include_Non_Fixed_Cost_Items.Name = "CB_Include_Non_Fixed_Cost_Items"
        CB_Include_Non_Fixed_Cost_Items.Size = New Size(245, 46)
        CB_Include_Non_Fixed_Cost_Items.TabIndex = 18771
        CB_Include_Non_Fixed_Cost_Items.Text = "Include Non Fixed Cost Selling Items"
        CB_Include_Non_Fixed_Cost_Items.TextAlign = ContentAlignment.MiddleCenter
        CB_Include_Non_Fixed_Cost_Items.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Button9.BackColor = Color.Gray
        Button9.BackgroundImageLayout = ImageLayout.Stretch
        Button9.FlatAppearance.BorderColor = Color.White
        Button9.FlatAppearance.BorderSize = 0
        Button9.FlatStyle = FlatStyle.Flat
        Button9.Font = New Font("Segoe UI", 8.75!)
        Button9.ForeColor = Color.White
        Button9.Location = New Point(269, 438)
        Button9.Margin = New Padding(4)
        Button9.Name = "Button9"
        Button9.Size = New Size(261, 48)
        Button9.TabIndex = 18770
        Button9.Text = "Align Pending Consignment Cost and Selling Prices"
        Button9.TextImageRelation = TextImageRelation.ImageAboveText
        Button9.UseCompatibleTextRendering = True
        Button9.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Label86.AutoSize = True
        Label86.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label86.Location = New Point(5, 325)
        Label86.Margin = New Padding(4, 0, 4, 0)
        Label86.Name = "Label86"
        Label86.Size = New Size(150, 23)
        Label86.TabIndex = 18769
        Label86.Text = "Ceil to the nearest"
        '
        'CB_Ceil
        '
        CB_Ceil.AutoCompleteMode = AutoCompleteMode.Suggest
        CB_Ceil.BackColor = Color.WhiteSmoke
        CB_Ceil.Font = New Font("Microsoft Sans Serif", 9.75!)
        CB_Ceil.ForeColor = Color.Black
        CB_Ceil.FormattingEnabled = True
        CB_Ceil.Items.AddRange(New Object() {"1", "5", "10", "20", "50", "100"})
        CB_Ceil.Location = New Point(12, 350)
        CB_Ceil.Margin = New Padding(3, 4, 3, 4)
        CB_Ceil.Name = "CB_Ceil"
        CB_Ceil.Size = New Size(140, 28)
        CB_Ceil.TabIndex = 18768
        '
        'B_Align_Costs
        '
        B_Align_Costs.BackColor = Color.Gray
        B_Align_Costs.BackgroundImageLayout = ImageLayout.Stretch
        B_Align_Costs.FlatAppearance.BorderColor = Color.White
        B_Align_Costs.FlatAppearance.BorderSize = 0
        B_Align_Costs.FlatStyle = FlatStyle.Flat
        B_Align_Costs.Font = New Font("Segoe UI", 8.75!)
        B_Align_Costs.ForeColor = Color.White
        B_Align_Costs.Location = New Point(269, 331)
        B_Align_Costs.Margin = New Padding(4)
        B_Align_Costs.Name = "B_Align_Costs"
        B_Align_Costs.Size = New Size(261, 48)
        B_Align_Costs.TabIndex = 18767
        B_Align_Costs.Text = "ALIGN COST PRICE ONLY TO OUNCE"
        B_Align_Costs.TextImageRelation = TextImageRelation.ImageAboveText
        B_Align_Costs.UseCompatibleTextRendering = True
        B_Align_Costs.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Label74.AutoSize = True
        Label74.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label74.Location = New Point(373, 47)
        Label74.Margin = New Padding(4, 0, 4, 0)
        Label74.Name = "Label74"
        Label74.Size = New Size(95, 23)
        Label74.TabIndex = 18766
        Label74.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        CB_Warehouse.AutoCompleteMode = AutoCompleteMode.Suggest
        CB_Warehouse.BackColor = Color.WhiteSmoke
        CB_Warehouse.Font = New Font("Microsoft Sans Serif", 9.75!)
        CB_Warehouse.ForeColor = Color.Black
        CB_Warehouse.FormattingEnabled = True
        CB_Warehouse.Location = New Point(373, 74)
        CB_Warehouse.Margin = New Padding(3, 4, 3, 4)
        CB_Warehouse.Name = "CB_Warehouse"
        CB_Warehouse.Size = New Size(159, 28)
        CB_Warehouse.TabIndex = 18765
        '
        'CB_Apply_Margin_Profit
        '
        CB_Apply_Margin_Profit.BackColor = Color.Gray
        CB_Apply_Margin_Profit.Font = New Font("Segoe UI", 9.75!)
        CB_Apply_Margin_Profit.ForeColor = Color.White
        CB_Apply_Margin_Profit.Location = New Point(160, 331)
        CB_Apply_Margin_Profit.Margin = New Padding(5, 4, 5, 4)
        CB_Apply_Margin_Profit.Name = "CB_Apply_Margin_Profit"
        CB_Apply_Margin_Profit.Size = New Size(101, 48)
        CB_Apply_Margin_Profit.TabIndex = 255
        CB_Apply_Margin_Profit.Text = "Margin Profit"
        CB_Apply_Margin_Profit.TextAlign = ContentAlignment.BottomCenter
        CB_Apply_Margin_Profit.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Label73.AutoSize = True
        Label73.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label73.Location = New Point(16, 288)
        Label73.Margin = New Padding(4, 0, 4, 0)
        Label73.Name = "Label73"
        Label73.Size = New Size(101, 23)
        Label73.TabIndex = 18762
        Label73.Text = "Gold Ounce"
        '
        'T_Gold_Ounce
        '
        T_Gold_Ounce.BorderStyle = BorderStyle.FixedSingle
        T_Gold_Ounce.Location = New Point(146, 287)
        T_Gold_Ounce.Margin = New Padding(4)
        T_Gold_Ounce.Name = "T_Gold_Ounce"
        T_Gold_Ounce.Size = New Size(113, 27)
        T_Gold_Ounce.TabIndex = 18763
        '
        'B_Allign_Cost_Selling
        '
        B_Allign_Cost_Selling.BackColor = Color.Gray
        B_Allign_Cost_Selling.BackgroundImageLayout = ImageLayout.Stretch
        B_Allign_Cost_Selling.FlatAppearance.BorderColor = Color.White
        B_Allign_Cost_Selling.FlatAppearance.BorderSize = 0
        B_Allign_Cost_Selling.FlatStyle = FlatStyle.Flat
        B_Allign_Cost_Selling.Font = New Font("Segoe UI", 8.75!)
        B_Allign_Cost_Selling.ForeColor = Color.White
        B_Allign_Cost_Selling.Location = New Point(269, 281)
        B_Allign_Cost_Selling.Margin = New Padding(4)
        B_Allign_Cost_Selling.Name = "B_Allign_Cost_Selling"
        B_Allign_Cost_Selling.Size = New Size(261, 40)
        B_Allign_Cost_Selling.TabIndex = 18761
        B_Allign_Cost_Selling.Text = "ALIGN COST && SELLING PRICES TO OUNCE"
        B_Allign_Cost_Selling.TextImageRelation = TextImageRelation.ImageAboveText
        B_Allign_Cost_Selling.UseCompatibleTextRendering = True
        B_Allign_Cost_Selling.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        GroupBox1.Controls.Add(Label36)
        GroupBox1.Controls.Add(CB_ALL_DATES)
        GroupBox1.Controls.Add(DTP_From)
        GroupBox1.Controls.Add(Label40)
        GroupBox1.Controls.Add(DTP_TO)
        GroupBox1.Font = New Font("Segoe UI", 9.75!)
        GroupBox1.ForeColor = Color.Black
        GroupBox1.Location = New Point(9, 26)
        GroupBox1.Margin = New Padding(5, 4, 5, 4)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Padding = New Padding(5, 4, 5, 4)
        GroupBox1.Size = New Size(356, 107)
        GroupBox1.TabIndex = 18760
        GroupBox1.TabStop = False
        GroupBox1.Text = "ITEM CREATION DATE"
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Font = New Font("Segoe UI", 9.75!)
        Label36.ForeColor = Color.Black
        Label36.Location = New Point(140, 30)
        Label36.Margin = New Padding(5, 0, 5, 0)
        Label36.Name = "Label36"
        Label36.Size = New Size(56, 23)
        Label36.TabIndex = 251
        Label36.Text = "FROM"
        Label36.TextAlign = ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        CB_ALL_DATES.AutoSize = True
        CB_ALL_DATES.BackColor = Color.Gray
        CB_ALL_DATES.Checked = True
        CB_ALL_DATES.CheckState = CheckState.Checked
        CB_ALL_DATES.Font = New Font("Segoe UI", 9.75!)
        CB_ALL_DATES.ForeColor = Color.White
        CB_ALL_DATES.Location = New Point(11, 30)
        CB_ALL_DATES.Margin = New Padding(5, 4, 5, 4)
        CB_ALL_DATES.Name = "CB_ALL_DATES"
        CB_ALL_DATES.Size = New Size(113, 27)
        CB_ALL_DATES.TabIndex = 254
        CB_ALL_DATES.Text = "ALL DATES"
        CB_ALL_DATES.TextAlign = ContentAlignment.BottomCenter
        CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        DTP_From.CalendarForeColor = Color.Navy
        DTP_From.CalendarTitleForeColor = Color.Navy
        DTP_From.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DTP_From.Format = DateTimePickerFormat.[Short]
        DTP_From.Location = New Point(200, 27)
        DTP_From.Margin = New Padding(5)
        DTP_From.Name = "DTP_From"
        DTP_From.Size = New Size(143, 26)
        DTP_From.TabIndex = 250
        '
        'Label40
        '
        Label40.AutoSize = True
        Label40.Font = New Font("Segoe UI", 9.75!)
        Label40.ForeColor = Color.Black
        Label40.Location = New Point(140, 65)
        Label40.Margin = New Padding(5, 0, 5, 0)
        Label40.Name = "Label40"
        Label40.Size = New Size(31, 23)
        Label40.TabIndex = 253
        Label40.Text = "TO"
        '
        'DTP_TO
        '
        DTP_TO.CalendarForeColor = Color.Navy
        DTP_TO.CalendarTitleForeColor = Color.Navy
        DTP_TO.Font = New Font("Microsoft Sans Serif", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DTP_TO.Format = DateTimePickerFormat.[Short]
        DTP_TO.Location = New Point(200, 63)
        DTP_TO.Margin = New Padding(5)
        DTP_TO.Name = "DTP_TO"
        DTP_TO.Size = New Size(143, 26)
        DTP_TO.TabIndex = 252
        '
        'Button1
        '
        Button1.BackColor = Color.Gray
        Button1.BackgroundImageLayout = ImageLayout.Stretch
        Button1.FlatAppearance.BorderColor = Color.White
        Button1.FlatAppearance.BorderSize = 0
        Button1.FlatStyle = FlatStyle.Flat
        Button1.Font = New Font("Segoe UI", 9.75!)
        Button1.ForeColor = Color.White
        Button1.Location = New Point(409, 183)
        Button1.Margin = New Padding(4)
        Button1.Name = "Button1"
        Button1.Size = New Size(121, 37)
        Button1.TabIndex = 18681
        Button1.Text = "DECREASE"
        Button1.TextImageRelation = TextImageRelation.ImageAboveText
        Button1.UseCompatibleTextRendering = True
        Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New Point(11, 189)
        Label7.Margin = New Padding(4, 0, 4, 0)
        Label7.Name = "Label7"
        Label7.Size = New Size(121, 23)
        Label7.TabIndex = 18678
        Label7.Text = "Selling Price %"
        '
        'Button4
        '
        Button4.BackColor = Color.Gray
        Button4.BackgroundImageLayout = ImageLayout.Stretch
        Button4.FlatAppearance.BorderColor = Color.White
        Button4.FlatAppearance.BorderSize = 0
        Button4.FlatStyle = FlatStyle.Flat
        Button4.Font = New Font("Segoe UI", 9.75!)
        Button4.ForeColor = Color.White
        Button4.Location = New Point(269, 183)
        Button4.Margin = New Padding(4)
        Button4.Name = "Button4"
        Button4.Size = New Size(121, 37)
        Button4.TabIndex = 18679
        Button4.Text = "INCREASE"
        Button4.TextImageRelation = TextImageRelation.ImageAboveText
        Button4.UseCompatibleTextRendering = True
        Button4.UseVisualStyleBackColor = True
        '
        'T_Diamond_Selling_Price
        '
        T_Diamond_Selling_Price.BorderStyle = BorderStyle.FixedSingle
        T_Diamond_Selling_Price.Location = New Point(145, 188)
        T_Diamond_Selling_Price.Margin = New Padding(4)
        T_Diamond_Selling_Price.Name = "T_Diamond_Selling_Price"
        T_Diamond_Selling_Price.Size = New Size(113, 27)
        T_Diamond_Selling_Price.TabIndex = 18680
        '
        'Button3
        '
        Button3.BackColor = Color.Gray
        Button3.BackgroundImageLayout = ImageLayout.Stretch
        Button3.FlatAppearance.BorderColor = Color.White
        Button3.FlatAppearance.BorderSize = 0
        Button3.FlatStyle = FlatStyle.Flat
        Button3.Font = New Font("Segoe UI", 9.75!)
        Button3.ForeColor = Color.White
        Button3.Location = New Point(409, 139)
        Button3.Margin = New Padding(4)
        Button3.Name = "Button3"
        Button3.Size = New Size(121, 37)
        Button3.TabIndex = 18677
        Button3.Text = "DECREASE"
        Button3.TextImageRelation = TextImageRelation.ImageAboveText
        Button3.UseCompatibleTextRendering = True
        Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New Point(11, 147)
        Label1.Margin = New Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New Size(105, 23)
        Label1.TabIndex = 0
        Label1.Text = "Cost Price %"
        '
        'Button2
        '
        Button2.BackColor = Color.Gray
        Button2.BackgroundImageLayout = ImageLayout.Stretch
        Button2.FlatAppearance.BorderColor = Color.White
        Button2.FlatAppearance.BorderSize = 0
        Button2.FlatStyle = FlatStyle.Flat
        Button2.Font = New Font("Segoe UI", 9.75!)
        Button2.ForeColor = Color.White
        Button2.Location = New Point(269, 139)
        Button2.Margin = New Padding(4)
        Button2.Name = "Button2"
        Button2.Size = New Size(121, 37)
        Button2.TabIndex = 18671
        Button2.Text = "INCREASE"
        Button2.TextImageRelation = TextImageRelation.ImageAboveText
        Button2.UseCompatibleTextRendering = True
        Button2.UseVisualStyleBackColor = True
        '
        'T_Diamond_Cost_Price
        '
        T_Diamond_Cost_Price.BorderStyle = BorderStyle.FixedSingle
        T_Diamond_Cost_Price.Location = New Point(145, 145)
        T_Diamond_Cost_Price.Margin = New Padding(4)
        T_Diamond_Cost_Price.Name = "T_Diamond_Cost_Price"
        T_Diamond_Cost_Price.Size = New Size(113, 27)
        T_Diamond_Cost_Price.TabIndex = 18672
        '
        'ITalk_GroupBox1
        '
        ITalk_GroupBox1.BackColor = Color.Transparent
        ITalk_GroupBox1.Controls.Add(T_SALES_SMS_TEMPLATE)
        ITalk_GroupBox1.Controls.Add(B_UPDATE_SALES_SMS_TEMPLATE)
        ITalk_GroupBox1.Font = New Font("Microsoft Sans Serif", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ITalk_GroupBox1.Location = New Point(13, 1511)
        ITalk_GroupBox1.Margin = New Padding(4)
        ITalk_GroupBox1.MinimumSize = New Size(157, 62)
        ITalk_GroupBox1.Name = "ITalk_GroupBox1"
        ITalk_GroupBox1.Padding = New Padding(5, 34, 5, 6)
        ITalk_GroupBox1.Size = New Size(949, 146)
        ITalk_GroupBox1.TabIndex = 18691
        ITalk_GroupBox1.Text = "SMS & EMAIL"
        '
        'T_SALES_SMS_TEMPLATE
        '
        T_SALES_SMS_TEMPLATE.BorderStyle = BorderStyle.FixedSingle
        T_SALES_SMS_TEMPLATE.Location = New Point(19, 28)
        T_SALES_SMS_TEMPLATE.Margin = New Padding(4)
        T_SALES_SMS_TEMPLATE.Multiline = True
        T_SALES_SMS_TEMPLATE.Name = "T_SALES_SMS_TEMPLATE"
        T_SALES_SMS_TEMPLATE.Size = New Size(767, 115)
        T_SALES_SMS_TEMPLATE.TabIndex = 18664
        '
        'B_UPDATE_SALES_SMS_TEMPLATE
        '
        B_UPDATE_SALES_SMS_TEMPLATE.BackColor = Color.Gray
        B_UPDATE_SALES_SMS_TEMPLATE.BackgroundImageLayout = ImageLayout.Stretch
        B_UPDATE_SALES_SMS_TEMPLATE.FlatAppearance.BorderColor = Color.White
        B_UPDATE_SALES_SMS_TEMPLATE.FlatAppearance.BorderSize = 0
        B_UPDATE_SALES_SMS_TEMPLATE.FlatStyle = FlatStyle.Flat
        B_UPDATE_SALES_SMS_TEMPLATE.Font = New Font("Segoe UI", 9.75!)
        B_UPDATE_SALES_SMS_TEMPLATE.ForeColor = Color.White
        B_UPDATE_SALES_SMS_TEMPLATE.Location = New Point(795, 38)
        B_UPDATE_SALES_SMS_TEMPLATE.Margin = New Padding(4)
        B_UPDATE_SALES_SMS_TEMPLATE.Name = "B_UPDATE_SALES_SMS_TEMPLATE"
        B_UPDATE_SALES_SMS_TEMPLATE.Size = New Size(145, 96)
        B_UPDATE_SALES_SMS_TEMPLATE.TabIndex = 18663
        B_UPDATE_SALES_SMS_TEMPLATE.Text = "UPDATE INFROMATIVE SALES SMS TEMPLATE"
        B_UPDATE_SALES_SMS_TEMPLATE.TextImageRelation = TextImageRelation.ImageAboveText
        B_UPDATE_SALES_SMS_TEMPLATE.UseCompatibleTextRendering = True
        B_UPDATE_SALES_SMS_TEMPLATE.UseVisualStyleBackColor = True
        '
        'G_Secondary_Currency
        '
        G_Secondary_Currency.BackColor = Color.Transparent
        G_Secondary_Currency.Controls.Add(T_Allowed_Flat_Discount_Sales_Order_Gold)
        G_Secondary_Currency.Controls.Add(TG_Secondary_Currency_PO_Auto_Check)
        G_Secondary_Currency.Controls.Add(Button45)
        G_Secondary_Currency.Controls.Add(Label10)
        G_Secondary_Currency.Controls.Add(Button42)
        G_Secondary_Currency.Controls.Add(T_Secondary_Currency_PO_Labor_Increase)
        G_Secondary_Currency.Font = New Font("Microsoft Sans Serif", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        G_Secondary_Currency.Location = New Point(987, 156)
        G_Secondary_Currency.Margin = New Padding(4)
        G_Secondary_Currency.MinimumSize = New Size(157, 62)
        G_Secondary_Currency.Name = "G_Secondary_Currency"
        G_Secondary_Currency.Padding = New Padding(5, 34, 5, 6)
        G_Secondary_Currency.Size = New Size(541, 215)
        G_Secondary_Currency.TabIndex = 18690
        G_Secondary_Currency.Text = "Secondary Currency Features"
        '
        'T_Allowed_Flat_Discount_Sales_Order_Gold
        '
        T_Allowed_Flat_Discount_Sales_Order_Gold.BorderStyle = BorderStyle.FixedSingle
        T_Allowed_Flat_Discount_Sales_Order_Gold.Location = New Point(17, 167)
        T_Allowed_Flat_Discount_Sales_Order_Gold.Margin = New Padding(4)
        T_Allowed_Flat_Discount_Sales_Order_Gold.Name = "T_Allowed_Flat_Discount_Sales_Order_Gold"
        T_Allowed_Flat_Discount_Sales_Order_Gold.Size = New Size(207, 27)
        T_Allowed_Flat_Discount_Sales_Order_Gold.TabIndex = 18676
        '
        'TG_Secondary_Currency_PO_Auto_Check
        '
        TG_Secondary_Currency_PO_Auto_Check.Checked = False
        TG_Secondary_Currency_PO_Auto_Check.Location = New Point(348, 57)
        TG_Secondary_Currency_PO_Auto_Check.Margin = New Padding(4)
        TG_Secondary_Currency_PO_Auto_Check.Name = "TG_Secondary_Currency_PO_Auto_Check"
        TG_Secondary_Currency_PO_Auto_Check.Size = New Size(56, 25)
        TG_Secondary_Currency_PO_Auto_Check.TabIndex = 1
        '
        'Button45
        '
        Button45.BackColor = Color.Gray
        Button45.BackgroundImageLayout = ImageLayout.Stretch
        Button45.FlatAppearance.BorderColor = Color.White
        Button45.FlatAppearance.BorderSize = 0
        Button45.FlatStyle = FlatStyle.Flat
        Button45.Font = New Font("Segoe UI", 9.75!)
        Button45.ForeColor = Color.White
        Button45.Location = New Point(243, 153)
        Button45.Margin = New Padding(4)
        Button45.Name = "Button45"
        Button45.Size = New Size(256, 48)
        Button45.TabIndex = 18675
        Button45.Text = "UPDATE Allowed Flat Discount Sales Order Gold"
        Button45.TextImageRelation = TextImageRelation.ImageAboveText
        Button45.UseCompatibleTextRendering = True
        Button45.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New Font("Segoe UI", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New Point(13, 58)
        Label10.Margin = New Padding(4, 0, 4, 0)
        Label10.Name = "Label10"
        Label10.Size = New Size(283, 23)
        Label10.TabIndex = 0
        Label10.Text = "Secondary Currency PO Auto Check"
        '
        'Button42
        '
        Button42.BackColor = Color.Gray
        Button42.BackgroundImageLayout = ImageLayout.Stretch
        Button42.FlatAppearance.BorderColor = Color.White
        Button42.FlatAppearance.BorderSize = 0
        Button42.FlatStyle = FlatStyle.Flat
        Button42.Font = New Font("Segoe UI", 9.75!)
        Button42.ForeColor = Color.White
        Button42.Location = New Point(243, 97)
        Button42.Margin = New Padding(4)
        Button42.Name = "Button42"
        Button42.Size = New Size(256, 48)
        Button42.TabIndex = 18671
        Button42.Text = "UPDATE SEC CURR PO INCREASE"
        Button42.TextImageRelation = TextImageRelation.ImageAboveText
        Button42.UseCompatibleTextRendering = True
        Button42.UseVisualStyleBackColor = True
        '
        'T_Secondary_Currency_PO_Labor_Increase
        '
        T_Secondary_Currency_PO_Labor_Increase.BorderStyle = BorderStyle.FixedSingle
        T_Secondary_Currency_PO_Labor_Increase.Location = New Point(17, 110)
        T_Secondary_Currency_PO_Labor_Increase.Margin = New Padding(4)
        T_Secondary_Currency_PO_Labor_Increase.Name = "T_Secondary_Currency_PO_Labor_Increase"
        T_Secondary_Currency_PO_Labor_Increase.Size = New Size(207, 27)
        T_Secondary_Currency_PO_Labor_Increase.TabIndex = 18672
        '
        'G_General_Features
        '
        G_General_Features.BackColor = Color.Transparent
        G_General_Features.Controls.Add(TG_Client_Anniversary_List)
        G_General_Features.Controls.Add(Label106)
        G_General_Features.Controls.Add(TG_Client_Secondary_List)
        G_General_Features.Controls.Add(Label104)
        G_General_Features.Controls.Add(Label105)
        G_General_Features.Controls.Add(TG_Color_Size_Quotation)
        G_General_Features.Controls.Add(TG_Website_Sell_To_Source_Warehouse)
        G_General_Features.Controls.Add(TG_Add_Warehouse_On_Common_Forms)
        G_General_Features.Controls.Add(Label103)
        G_General_Features.Controls.Add(Label102)
        G_General_Features.Controls.Add(Label98)
        G_General_Features.Controls.Add(TG_Gems_Sales_Grid_View)
        G_General_Features.Controls.Add(TG_Dashboard_Default_Warehouse_Auto)
        G_General_Features.Controls.Add(Label97)
        G_General_Features.Controls.Add(Label92)
        G_General_Features.Controls.Add(B_Gold_Ounce_Buying_Downlift)
        G_General_Features.Controls.Add(TG_Print_RV_A4)
        G_General_Features.Controls.Add(T_Gold_Ounce_Buying_Downlift)
        G_General_Features.Controls.Add(Label90)
        G_General_Features.Controls.Add(B_Gold_Ounce_Selling_Uplift)
        G_General_Features.Controls.Add(T_Gold_Ounce_Selling_Uplift)
        G_General_Features.Controls.Add(Label91)
        G_General_Features.Controls.Add(B_Gold_Ounce_Downlift)
        G_General_Features.Controls.Add(T_Gold_Ounce_Downlift)
        G_General_Features.Controls.Add(Label178)
        G_General_Features.Controls.Add(B_Gold_Ounce_Uplift)
        G_General_Features.Controls.Add(T_Gold_Ounce_Uplift)
        G_General_Features.Controls.Add(Label177)
        G_General_Features.Controls.Add(Label89)
        G_General_Features.Controls.Add(TG_Inventory_Validation_Skip_Scanned_Item)
        G_General_Features.Controls.Add(TG_Show_Warehouse_Accounts)
        G_General_Features.Controls.Add(Label88)
        G_General_Features.Controls.Add(Label87)
        G_General_Features.Controls.Add(TG_Loyalty_Points)
        G_General_Features.Controls.Add(Label85)
        G_General_Features.Controls.Add(TG_Item_Group_Mandatory)
        G_General_Features.Controls.Add(Label84)
        G_General_Features.Controls.Add(Label83)
        G_General_Features.Controls.Add(TG_ProdMod2Convert995)
        G_General_Features.Controls.Add(TG_Show_Gold_Details_Data_Sheet)
        G_General_Features.Controls.Add(Label82)
        G_General_Features.Controls.Add(TG_Unique_External)
        G_General_Features.Controls.Add(Label81)
        G_General_Features.Controls.Add(TG_Sales_Popups)
        G_General_Features.Controls.Add(Label80)
        G_General_Features.Controls.Add(TG_Inventory_Add_Keep_Stock_Type)
        G_General_Features.Controls.Add(Label79)
        G_General_Features.Controls.Add(TG_Gems_PO_Disable_Discount)
        G_General_Features.Controls.Add(Label78)
        G_General_Features.Controls.Add(TG_Sales_Source_Mandatory)
        G_General_Features.Controls.Add(B_Barcode_Print_Stone_Details_Order_By)
        G_General_Features.Controls.Add(T_Barcode_Print_Stone_Details_Order_By)
        G_General_Features.Controls.Add(TG_Barcode_Print_Cut_Prefix)
        G_General_Features.Controls.Add(Label77)
        G_General_Features.Controls.Add(Label76)
        G_General_Features.Controls.Add(TG_Gems_Maintenance_Automatic_Rapnet)
        G_General_Features.Controls.Add(Label75)
        G_General_Features.Controls.Add(TG_WholeSale_Rv)
        G_General_Features.Controls.Add(TG_Link_Supplier_Client)
        G_General_Features.Controls.Add(Label72)
        G_General_Features.Controls.Add(B_Diamond_PO_Margin_Profit_Default)
        G_General_Features.Controls.Add(T_Diamond_PO_Margin_Profit_Default)
        G_General_Features.Controls.Add(Label62)
    End Sub
End Class
