Partial Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart2()
		Me.Button54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button54.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.Button54.FlatAppearance.BorderSize = 0
		Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button54.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.Button54.ForeColor = System.Drawing.Color.White
		Me.Button54.Location = New System.Drawing.Point(268, 410)
		Me.Button54.Name = "Button54"
		Me.Button54.Size = New System.Drawing.Size(68, 28)
		Me.Button54.TabIndex = 18956
		Me.Button54.Text = "UPDATE"
		Me.Button54.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Button54.UseCompatibleTextRendering = True
		Me.Button54.UseVisualStyleBackColor = True
		'
		'Button53
		'
		Me.Button53.BackColor = System.Drawing.Color.Gray
		Me.Button53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button53.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.Button53.FlatAppearance.BorderSize = 0
		Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button53.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.Button53.ForeColor = System.Drawing.Color.White
		Me.Button53.Location = New System.Drawing.Point(268, 361)
		Me.Button53.Name = "Button53"
		Me.Button53.Size = New System.Drawing.Size(68, 28)
		Me.Button53.TabIndex = 18953
		Me.Button53.Text = "UPDATE"
		Me.Button53.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Button53.UseCompatibleTextRendering = True
		Me.Button53.UseVisualStyleBackColor = True
		'
		'Button52
		'
		Me.Button52.BackColor = System.Drawing.Color.Gray
		Me.Button52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button52.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.Button52.FlatAppearance.BorderSize = 0
		Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button52.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.Button52.ForeColor = System.Drawing.Color.White
		Me.Button52.Location = New System.Drawing.Point(268, 317)
		Me.Button52.Name = "Button52"
		Me.Button52.Size = New System.Drawing.Size(68, 28)
		Me.Button52.TabIndex = 18950
		Me.Button52.Text = "UPDATE"
		Me.Button52.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Button52.UseCompatibleTextRendering = True
		Me.Button52.UseVisualStyleBackColor = True
		'
		'B_Main_Image
		'
		Me.B_Main_Image.BackColor = System.Drawing.Color.Gray
		Me.B_Main_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Main_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Main_Image.FlatAppearance.BorderSize = 0
		Me.B_Main_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Main_Image.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Main_Image.ForeColor = System.Drawing.Color.White
		Me.B_Main_Image.Location = New System.Drawing.Point(268, 274)
		Me.B_Main_Image.Name = "B_Main_Image"
		Me.B_Main_Image.Size = New System.Drawing.Size(68, 28)
		Me.B_Main_Image.TabIndex = 18947
		Me.B_Main_Image.Text = "UPDATE"
		Me.B_Main_Image.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Main_Image.UseCompatibleTextRendering = True
		Me.B_Main_Image.UseVisualStyleBackColor = True
		'
		'B_Password
		'
		Me.B_Password.BackColor = System.Drawing.Color.Gray
		Me.B_Password.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Password.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Password.FlatAppearance.BorderSize = 0
		Me.B_Password.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Password.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Password.ForeColor = System.Drawing.Color.White
		Me.B_Password.Location = New System.Drawing.Point(268, 228)
		Me.B_Password.Name = "B_Password"
		Me.B_Password.Size = New System.Drawing.Size(68, 28)
		Me.B_Password.TabIndex = 18944
		Me.B_Password.Text = "UPDATE"
		Me.B_Password.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Password.UseCompatibleTextRendering = True
		Me.B_Password.UseVisualStyleBackColor = True
		'
		'B_User_Name
		'
		Me.B_User_Name.BackColor = System.Drawing.Color.Gray
		Me.B_User_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_User_Name.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_User_Name.FlatAppearance.BorderSize = 0
		Me.B_User_Name.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_User_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_User_Name.ForeColor = System.Drawing.Color.White
		Me.B_User_Name.Location = New System.Drawing.Point(268, 184)
		Me.B_User_Name.Name = "B_User_Name"
		Me.B_User_Name.Size = New System.Drawing.Size(68, 28)
		Me.B_User_Name.TabIndex = 18941
		Me.B_User_Name.Text = "UPDATE"
		Me.B_User_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_User_Name.UseCompatibleTextRendering = True
		Me.B_User_Name.UseVisualStyleBackColor = True
		'
		'B_Sender_ID
		'
		Me.B_Sender_ID.BackColor = System.Drawing.Color.Gray
		Me.B_Sender_ID.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Sender_ID.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Sender_ID.FlatAppearance.BorderSize = 0
		Me.B_Sender_ID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Sender_ID.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Sender_ID.ForeColor = System.Drawing.Color.White
		Me.B_Sender_ID.Location = New System.Drawing.Point(268, 141)
		Me.B_Sender_ID.Name = "B_Sender_ID"
		Me.B_Sender_ID.Size = New System.Drawing.Size(68, 28)
		Me.B_Sender_ID.TabIndex = 18938
		Me.B_Sender_ID.Text = "UPDATE"
		Me.B_Sender_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Sender_ID.UseCompatibleTextRendering = True
		Me.B_Sender_ID.UseVisualStyleBackColor = True
		'
		'B_Polish_Label
		'
		Me.B_Polish_Label.BackColor = System.Drawing.Color.Gray
		Me.B_Polish_Label.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Polish_Label.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Polish_Label.FlatAppearance.BorderSize = 0
		Me.B_Polish_Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Polish_Label.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Polish_Label.ForeColor = System.Drawing.Color.White
		Me.B_Polish_Label.Location = New System.Drawing.Point(366, 188)
		Me.B_Polish_Label.Name = "B_Polish_Label"
		Me.B_Polish_Label.Size = New System.Drawing.Size(68, 28)
		Me.B_Polish_Label.TabIndex = 19335
		Me.B_Polish_Label.Text = "UPDATE"
		Me.B_Polish_Label.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Polish_Label.UseCompatibleTextRendering = True
		Me.B_Polish_Label.UseVisualStyleBackColor = True
		'
		'T_Polish_Label
		'
		Me.T_Polish_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Polish_Label.Location = New System.Drawing.Point(173, 197)
		Me.T_Polish_Label.Name = "T_Polish_Label"
		Me.T_Polish_Label.Size = New System.Drawing.Size(187, 20)
		Me.T_Polish_Label.TabIndex = 19334
		'
		'Label97
		'
		Me.Label97.AutoSize = True
		Me.Label97.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label97.Location = New System.Drawing.Point(10, 202)
		Me.Label97.Name = "Label97"
		Me.Label97.Size = New System.Drawing.Size(77, 17)
		Me.Label97.TabIndex = 19333
		Me.Label97.Text = "Polish Label"
		'
		'Label45
		'
		Me.Label45.AutoSize = True
		Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label45.Location = New System.Drawing.Point(8, 111)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(125, 17)
		Me.Label45.TabIndex = 19331
		Me.Label45.Text = "Fixed Selling Default"
		'
		'Label46
		'
		Me.Label46.AutoSize = True
		Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label46.Location = New System.Drawing.Point(8, 75)
		Me.Label46.Name = "Label46"
		Me.Label46.Size = New System.Drawing.Size(113, 17)
		Me.Label46.TabIndex = 19329
		Me.Label46.Text = "Fixed Cost Default"
		'
		'B_Add
		'
		Me.B_Add.BackColor = System.Drawing.Color.Gray
		Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Add.FlatAppearance.BorderSize = 0
		Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Add.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Add.ForeColor = System.Drawing.Color.White
		Me.B_Add.Location = New System.Drawing.Point(280, 37)
		Me.B_Add.Name = "B_Add"
		Me.B_Add.Size = New System.Drawing.Size(68, 28)
		Me.B_Add.TabIndex = 19328
		Me.B_Add.Text = "UPDATE"
		Me.B_Add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Add.UseCompatibleTextRendering = True
		Me.B_Add.UseVisualStyleBackColor = True
		'
		'T_Add
		'
		Me.T_Add.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Add.Location = New System.Drawing.Point(220, 36)
		Me.T_Add.Name = "T_Add"
		Me.T_Add.Size = New System.Drawing.Size(52, 20)
		Me.T_Add.TabIndex = 19327
		'
		'Label39
		'
		Me.Label39.AutoSize = True
		Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.Location = New System.Drawing.Point(8, 40)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(193, 17)
		Me.Label39.TabIndex = 19326
		Me.Label39.Text = "Gold Purchase Labor Additional"
		'
		'B_Mult
		'
		Me.B_Mult.BackColor = System.Drawing.Color.Gray
		Me.B_Mult.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Mult.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Mult.FlatAppearance.BorderSize = 0
		Me.B_Mult.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Mult.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Mult.ForeColor = System.Drawing.Color.White
		Me.B_Mult.Location = New System.Drawing.Point(280, 4)
		Me.B_Mult.Name = "B_Mult"
		Me.B_Mult.Size = New System.Drawing.Size(68, 28)
		Me.B_Mult.TabIndex = 19325
		Me.B_Mult.Text = "UPDATE"
		Me.B_Mult.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Mult.UseCompatibleTextRendering = True
		Me.B_Mult.UseVisualStyleBackColor = True
		'
		'T_Mult
		'
		Me.T_Mult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Mult.Location = New System.Drawing.Point(220, 6)
		Me.T_Mult.Name = "T_Mult"
		Me.T_Mult.Size = New System.Drawing.Size(52, 20)
		Me.T_Mult.TabIndex = 19324
		'
		'Label40
		'
		Me.Label40.AutoSize = True
		Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label40.Location = New System.Drawing.Point(8, 6)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(189, 17)
		Me.Label40.TabIndex = 19323
		Me.Label40.Text = "Gold Purchase Labor Multiplier"
		'
		'B_Polish_Image_Directory
		'
		Me.B_Polish_Image_Directory.BackColor = System.Drawing.Color.Gray
		Me.B_Polish_Image_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Polish_Image_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Polish_Image_Directory.FlatAppearance.BorderSize = 0
		Me.B_Polish_Image_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Polish_Image_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Polish_Image_Directory.ForeColor = System.Drawing.Color.White
		Me.B_Polish_Image_Directory.Location = New System.Drawing.Point(379, 104)
		Me.B_Polish_Image_Directory.Name = "B_Polish_Image_Directory"
		Me.B_Polish_Image_Directory.Size = New System.Drawing.Size(68, 28)
		Me.B_Polish_Image_Directory.TabIndex = 19322
		Me.B_Polish_Image_Directory.Text = "UPDATE"
		Me.B_Polish_Image_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Polish_Image_Directory.UseCompatibleTextRendering = True
		Me.B_Polish_Image_Directory.UseVisualStyleBackColor = True
		'
		'T_Polish_Image
		'
		Me.T_Polish_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Polish_Image.Location = New System.Drawing.Point(169, 108)
		Me.T_Polish_Image.Name = "T_Polish_Image"
		Me.T_Polish_Image.Size = New System.Drawing.Size(197, 20)
		Me.T_Polish_Image.TabIndex = 19321
		'
		'Label32
		'
		Me.Label32.AutoSize = True
		Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.Location = New System.Drawing.Point(14, 109)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(139, 17)
		Me.Label32.TabIndex = 19320
		Me.Label32.Text = "Polish Image Directory"
		'
		'B_Update_Return
		'
		Me.B_Update_Return.BackColor = System.Drawing.Color.Gray
		Me.B_Update_Return.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Update_Return.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Update_Return.FlatAppearance.BorderSize = 0
		Me.B_Update_Return.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Update_Return.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Update_Return.ForeColor = System.Drawing.Color.White
		Me.B_Update_Return.Location = New System.Drawing.Point(366, 162)
		Me.B_Update_Return.Name = "B_Update_Return"
		Me.B_Update_Return.Size = New System.Drawing.Size(68, 28)
		Me.B_Update_Return.TabIndex = 19319
		Me.B_Update_Return.Text = "UPDATE"
		Me.B_Update_Return.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Update_Return.UseCompatibleTextRendering = True
		Me.B_Update_Return.UseVisualStyleBackColor = True
		'
		'T_Return
		'
		Me.T_Return.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Return.Location = New System.Drawing.Point(173, 165)
		Me.T_Return.Name = "T_Return"
		Me.T_Return.Size = New System.Drawing.Size(186, 20)
		Me.T_Return.TabIndex = 19318
		'
		'Label31
		'
		Me.Label31.AutoSize = True
		Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label31.Location = New System.Drawing.Point(10, 176)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(133, 17)
		Me.Label31.TabIndex = 19317
		Me.Label31.Text = "Barcode Label Return"
		'
		'Button51
		'
		Me.Button51.BackColor = System.Drawing.Color.Gray
		Me.Button51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button51.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.Button51.FlatAppearance.BorderSize = 0
		Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button51.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.Button51.ForeColor = System.Drawing.Color.White
		Me.Button51.Location = New System.Drawing.Point(379, 16)
		Me.Button51.Name = "Button51"
		Me.Button51.Size = New System.Drawing.Size(68, 28)
		Me.Button51.TabIndex = 19316
		Me.Button51.Text = "UPDATE"
		Me.Button51.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Button51.UseCompatibleTextRendering = True
		Me.Button51.UseVisualStyleBackColor = True
		'
		'T_Crystal_Reports
		'
		Me.T_Crystal_Reports.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Crystal_Reports.Location = New System.Drawing.Point(169, 16)
		Me.T_Crystal_Reports.Name = "T_Crystal_Reports"
		Me.T_Crystal_Reports.Size = New System.Drawing.Size(197, 20)
		Me.T_Crystal_Reports.TabIndex = 19315
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.Location = New System.Drawing.Point(14, 17)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(148, 17)
		Me.Label27.TabIndex = 19314
		Me.Label27.Text = "Crystal Report Directory"
		'
		'B_Other_Stock_Cost_Price
		'
		Me.B_Other_Stock_Cost_Price.BackColor = System.Drawing.Color.Gray
		Me.B_Other_Stock_Cost_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Other_Stock_Cost_Price.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Other_Stock_Cost_Price.FlatAppearance.BorderSize = 0
		Me.B_Other_Stock_Cost_Price.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Other_Stock_Cost_Price.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Other_Stock_Cost_Price.ForeColor = System.Drawing.Color.White
		Me.B_Other_Stock_Cost_Price.Location = New System.Drawing.Point(1196, 424)
		Me.B_Other_Stock_Cost_Price.Name = "B_Other_Stock_Cost_Price"
		Me.B_Other_Stock_Cost_Price.Size = New System.Drawing.Size(68, 28)
		Me.B_Other_Stock_Cost_Price.TabIndex = 19375
		Me.B_Other_Stock_Cost_Price.Text = "UPDATE"
		Me.B_Other_Stock_Cost_Price.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Other_Stock_Cost_Price.UseCompatibleTextRendering = True
		Me.B_Other_Stock_Cost_Price.UseVisualStyleBackColor = True
		'
		'T_Other_Stock_Cost_Label
		'
		Me.T_Other_Stock_Cost_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Other_Stock_Cost_Label.Location = New System.Drawing.Point(1128, 428)
		Me.T_Other_Stock_Cost_Label.Name = "T_Other_Stock_Cost_Label"
		Me.T_Other_Stock_Cost_Label.Size = New System.Drawing.Size(51, 20)
		Me.T_Other_Stock_Cost_Label.TabIndex = 19374
		'
		'Label94
		'
		Me.Label94.AutoSize = True
		Me.Label94.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label94.Location = New System.Drawing.Point(915, 431)
		Me.Label94.Name = "Label94"
		Me.Label94.Size = New System.Drawing.Size(141, 17)
		Me.Label94.TabIndex = 19373
		Me.Label94.Text = "Other Stock Cost Label"
		'
		'B_Exchange_Days
		'
		Me.B_Exchange_Days.BackColor = System.Drawing.Color.Gray
		Me.B_Exchange_Days.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Exchange_Days.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Exchange_Days.FlatAppearance.BorderSize = 0
		Me.B_Exchange_Days.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Exchange_Days.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Exchange_Days.ForeColor = System.Drawing.Color.White
		Me.B_Exchange_Days.Location = New System.Drawing.Point(1192, 146)
		Me.B_Exchange_Days.Name = "B_Exchange_Days"
		Me.B_Exchange_Days.Size = New System.Drawing.Size(68, 28)
		Me.B_Exchange_Days.TabIndex = 19372
		Me.B_Exchange_Days.Text = "UPDATE"
		Me.B_Exchange_Days.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Exchange_Days.UseCompatibleTextRendering = True
		Me.B_Exchange_Days.UseVisualStyleBackColor = True
		'
		'T_Exchange_Days
		'
		Me.T_Exchange_Days.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Exchange_Days.Location = New System.Drawing.Point(1124, 150)
		Me.T_Exchange_Days.Name = "T_Exchange_Days"
		Me.T_Exchange_Days.Size = New System.Drawing.Size(51, 20)
		Me.T_Exchange_Days.TabIndex = 19371
		'
		'Label91
		'
		Me.Label91.AutoSize = True
		Me.Label91.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label91.Location = New System.Drawing.Point(911, 150)
		Me.Label91.Name = "Label91"
		Me.Label91.Size = New System.Drawing.Size(95, 17)
		Me.Label91.TabIndex = 19370
		Me.Label91.Text = "Exchange Days"
		'
		'B_Stock_Type
		'
		Me.B_Stock_Type.BackColor = System.Drawing.Color.Gray
		Me.B_Stock_Type.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Stock_Type.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Stock_Type.FlatAppearance.BorderSize = 0
		Me.B_Stock_Type.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Stock_Type.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Stock_Type.ForeColor = System.Drawing.Color.White
		Me.B_Stock_Type.Location = New System.Drawing.Point(1192, 180)
		Me.B_Stock_Type.Name = "B_Stock_Type"
		Me.B_Stock_Type.Size = New System.Drawing.Size(68, 28)
		Me.B_Stock_Type.TabIndex = 19369
		Me.B_Stock_Type.Text = "UPDATE"
		Me.B_Stock_Type.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Stock_Type.UseCompatibleTextRendering = True
		Me.B_Stock_Type.UseVisualStyleBackColor = True
		'
		'T_Default_Stock_Type_PO_Gold
		'
		Me.T_Default_Stock_Type_PO_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Default_Stock_Type_PO_Gold.Location = New System.Drawing.Point(1124, 184)
		Me.T_Default_Stock_Type_PO_Gold.Name = "T_Default_Stock_Type_PO_Gold"
		Me.T_Default_Stock_Type_PO_Gold.Size = New System.Drawing.Size(52, 20)
		Me.T_Default_Stock_Type_PO_Gold.TabIndex = 19368
		'
		'Label90
		'
		Me.Label90.AutoSize = True
		Me.Label90.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label90.Location = New System.Drawing.Point(910, 184)
		Me.Label90.Name = "Label90"
		Me.Label90.Size = New System.Drawing.Size(168, 17)
		Me.Label90.TabIndex = 19367
		Me.Label90.Text = "Default Stock Type PO Gold"
		'
		'B_Cost_Stones
		'
		Me.B_Cost_Stones.BackColor = System.Drawing.Color.Gray
		Me.B_Cost_Stones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Cost_Stones.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Cost_Stones.FlatAppearance.BorderSize = 0
		Me.B_Cost_Stones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Cost_Stones.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Cost_Stones.ForeColor = System.Drawing.Color.White
		Me.B_Cost_Stones.Location = New System.Drawing.Point(1196, 340)
		Me.B_Cost_Stones.Name = "B_Cost_Stones"
		Me.B_Cost_Stones.Size = New System.Drawing.Size(68, 28)
		Me.B_Cost_Stones.TabIndex = 19366
		Me.B_Cost_Stones.Text = "UPDATE"
		Me.B_Cost_Stones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Cost_Stones.UseCompatibleTextRendering = True
		Me.B_Cost_Stones.UseVisualStyleBackColor = True
		'
		'T_Cost_Stones
		'
		Me.T_Cost_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Cost_Stones.Location = New System.Drawing.Point(1127, 344)
		Me.T_Cost_Stones.Name = "T_Cost_Stones"
		Me.T_Cost_Stones.Size = New System.Drawing.Size(52, 20)
		Me.T_Cost_Stones.TabIndex = 19365
		'
		'Label89
		'
		Me.Label89.AutoSize = True
		Me.Label89.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label89.Location = New System.Drawing.Point(915, 344)
		Me.Label89.Name = "Label89"
		Me.Label89.Size = New System.Drawing.Size(148, 17)
		Me.Label89.TabIndex = 19364
		Me.Label89.Text = "Default Cost Price Stone"
		'
		'B_Settings_S_ID
		'
		Me.B_Settings_S_ID.BackColor = System.Drawing.Color.Gray
		Me.B_Settings_S_ID.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Settings_S_ID.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Settings_S_ID.FlatAppearance.BorderSize = 0
		Me.B_Settings_S_ID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Settings_S_ID.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Settings_S_ID.ForeColor = System.Drawing.Color.White
		Me.B_Settings_S_ID.Location = New System.Drawing.Point(1196, 303)
		Me.B_Settings_S_ID.Name = "B_Settings_S_ID"
		Me.B_Settings_S_ID.Size = New System.Drawing.Size(68, 28)
		Me.B_Settings_S_ID.TabIndex = 19363
		Me.B_Settings_S_ID.Text = "UPDATE"
		Me.B_Settings_S_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Settings_S_ID.UseCompatibleTextRendering = True
		Me.B_Settings_S_ID.UseVisualStyleBackColor = True
		'
		'T_Settings_S_ID
		'
		Me.T_Settings_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Settings_S_ID.Location = New System.Drawing.Point(1128, 307)
		Me.T_Settings_S_ID.Name = "T_Settings_S_ID"
		Me.T_Settings_S_ID.Size = New System.Drawing.Size(51, 20)
		Me.T_Settings_S_ID.TabIndex = 19362
		'
		'Label86
		'
		Me.Label86.AutoSize = True
		Me.Label86.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label86.Location = New System.Drawing.Point(915, 309)
		Me.Label86.Name = "Label86"
		Me.Label86.Size = New System.Drawing.Size(166, 17)
		Me.Label86.TabIndex = 19361
		Me.Label86.Text = "Settings Order Default S_ID"
		'
		'B_Tenant
		'
		Me.B_Tenant.BackColor = System.Drawing.Color.Gray
		Me.B_Tenant.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Tenant.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Tenant.FlatAppearance.BorderSize = 0
		Me.B_Tenant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Tenant.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Tenant.ForeColor = System.Drawing.Color.White
		Me.B_Tenant.Location = New System.Drawing.Point(826, 1758)
		Me.B_Tenant.Name = "B_Tenant"
		Me.B_Tenant.Size = New System.Drawing.Size(68, 28)
		Me.B_Tenant.TabIndex = 19360
		Me.B_Tenant.Text = "UPDATE"
		Me.B_Tenant.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Tenant.UseCompatibleTextRendering = True
		Me.B_Tenant.UseVisualStyleBackColor = True
		'
		'T_Tenant
		'
		Me.T_Tenant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Tenant.Location = New System.Drawing.Point(635, 1765)
		Me.T_Tenant.Name = "T_Tenant"
		Me.T_Tenant.Size = New System.Drawing.Size(178, 20)
		Me.T_Tenant.TabIndex = 19359
		'
		'Label75
		'
		Me.Label75.AutoSize = True
		Me.Label75.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label75.Location = New System.Drawing.Point(422, 1762)
		Me.Label75.Name = "Label75"
		Me.Label75.Size = New System.Drawing.Size(46, 17)
		Me.Label75.TabIndex = 19358
		Me.Label75.Text = "Tenant"
		'
		'B_Highlight
		'
		Me.B_Highlight.BackColor = System.Drawing.Color.Gray
		Me.B_Highlight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Highlight.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Highlight.FlatAppearance.BorderSize = 0
		Me.B_Highlight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Highlight.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Highlight.ForeColor = System.Drawing.Color.White
		Me.B_Highlight.Location = New System.Drawing.Point(1196, 379)
		Me.B_Highlight.Name = "B_Highlight"
		Me.B_Highlight.Size = New System.Drawing.Size(68, 28)
		Me.B_Highlight.TabIndex = 19357
		Me.B_Highlight.Text = "UPDATE"
		Me.B_Highlight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Highlight.UseCompatibleTextRendering = True
		Me.B_Highlight.UseVisualStyleBackColor = True
		'
		'T_Highlight
		'
		Me.T_Highlight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Highlight.Location = New System.Drawing.Point(1127, 383)
		Me.T_Highlight.Name = "T_Highlight"
		Me.T_Highlight.Size = New System.Drawing.Size(52, 20)
		Me.T_Highlight.TabIndex = 19356
		'
		'Label63
		'
		Me.Label63.AutoSize = True
		Me.Label63.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label63.Location = New System.Drawing.Point(915, 385)
		Me.Label63.Name = "Label63"
		Me.Label63.Size = New System.Drawing.Size(173, 17)
		Me.Label63.TabIndex = 19355
		Me.Label63.Text = "Repair Order Highlight Days"
		'
		'B_Repair_S_ID
		'
		Me.B_Repair_S_ID.BackColor = System.Drawing.Color.Gray
		Me.B_Repair_S_ID.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Repair_S_ID.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Repair_S_ID.FlatAppearance.BorderSize = 0
		Me.B_Repair_S_ID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Repair_S_ID.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Repair_S_ID.ForeColor = System.Drawing.Color.White
		Me.B_Repair_S_ID.Location = New System.Drawing.Point(1196, 269)
		Me.B_Repair_S_ID.Name = "B_Repair_S_ID"
		Me.B_Repair_S_ID.Size = New System.Drawing.Size(68, 28)
		Me.B_Repair_S_ID.TabIndex = 19354
		Me.B_Repair_S_ID.Text = "UPDATE"
		Me.B_Repair_S_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Repair_S_ID.UseCompatibleTextRendering = True
		Me.B_Repair_S_ID.UseVisualStyleBackColor = True
		'
		'T_Repair_S_ID
		'
		Me.T_Repair_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Repair_S_ID.Location = New System.Drawing.Point(1127, 273)
		Me.T_Repair_S_ID.Name = "T_Repair_S_ID"
		Me.T_Repair_S_ID.Size = New System.Drawing.Size(52, 20)
		Me.T_Repair_S_ID.TabIndex = 19353
		'
		'Label61
		'
		Me.Label61.AutoSize = True
		Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label61.Location = New System.Drawing.Point(915, 275)
		Me.Label61.Name = "Label61"
		Me.Label61.Size = New System.Drawing.Size(158, 17)
		Me.Label61.TabIndex = 19352
		Me.Label61.Text = "Repair Order Default S_ID"
		'
		'B_Prod_S_ID
		'
		Me.B_Prod_S_ID.BackColor = System.Drawing.Color.Gray
		Me.B_Prod_S_ID.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Prod_S_ID.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Prod_S_ID.FlatAppearance.BorderSize = 0
		Me.B_Prod_S_ID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Prod_S_ID.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Prod_S_ID.ForeColor = System.Drawing.Color.White
		Me.B_Prod_S_ID.Location = New System.Drawing.Point(1196, 232)
		Me.B_Prod_S_ID.Name = "B_Prod_S_ID"
		Me.B_Prod_S_ID.Size = New System.Drawing.Size(68, 28)
		Me.B_Prod_S_ID.TabIndex = 19351
		Me.B_Prod_S_ID.Text = "UPDATE"
		Me.B_Prod_S_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Prod_S_ID.UseCompatibleTextRendering = True
		Me.B_Prod_S_ID.UseVisualStyleBackColor = True
		'
		'T_Prod_S_ID
		'
		Me.T_Prod_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Prod_S_ID.Location = New System.Drawing.Point(1127, 236)
		Me.T_Prod_S_ID.Name = "T_Prod_S_ID"
		Me.T_Prod_S_ID.Size = New System.Drawing.Size(52, 20)
		Me.T_Prod_S_ID.TabIndex = 19350
		'
		'Label60
		'
		Me.Label60.AutoSize = True
		Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label60.Location = New System.Drawing.Point(915, 239)
		Me.Label60.Name = "Label60"
		Me.Label60.Size = New System.Drawing.Size(183, 17)
		Me.Label60.TabIndex = 19349
		Me.Label60.Text = "Production Order Default S_ID"
		'
		'B_Margin_Profit
		'
		Me.B_Margin_Profit.BackColor = System.Drawing.Color.Gray
		Me.B_Margin_Profit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Margin_Profit.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Margin_Profit.FlatAppearance.BorderSize = 0
		Me.B_Margin_Profit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Margin_Profit.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Margin_Profit.ForeColor = System.Drawing.Color.White
		Me.B_Margin_Profit.Location = New System.Drawing.Point(280, 136)
		Me.B_Margin_Profit.Name = "B_Margin_Profit"
		Me.B_Margin_Profit.Size = New System.Drawing.Size(68, 28)
		Me.B_Margin_Profit.TabIndex = 19348
		Me.B_Margin_Profit.Text = "UPDATE"
		Me.B_Margin_Profit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Margin_Profit.UseCompatibleTextRendering = True
		Me.B_Margin_Profit.UseVisualStyleBackColor = True
		'
		'T_Margin_Profit
		'
		Me.T_Margin_Profit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Margin_Profit.Location = New System.Drawing.Point(118, 140)
		Me.T_Margin_Profit.Name = "T_Margin_Profit"
		Me.T_Margin_Profit.Size = New System.Drawing.Size(149, 20)
		Me.T_Margin_Profit.TabIndex = 19347
		'
		'Label47
		'
		Me.Label47.AutoSize = True
		Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label47.Location = New System.Drawing.Point(8, 140)
		Me.Label47.Name = "Label47"
		Me.Label47.Size = New System.Drawing.Size(85, 17)
		Me.Label47.TabIndex = 19346
		Me.Label47.Text = "Margin Profit"
		'
		'Label102
		'
		Me.Label102.AutoSize = True
		Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label102.Location = New System.Drawing.Point(14, 1763)
		Me.Label102.Name = "Label102"
		Me.Label102.Size = New System.Drawing.Size(151, 17)
		Me.Label102.TabIndex = 19384
		Me.Label102.Text = "Print All Data In The Grid"
		'
		'Label79
		'
		Me.Label79.AutoSize = True
		Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label79.Location = New System.Drawing.Point(14, 1727)
		Me.Label79.Name = "Label79"
		Me.Label79.Size = New System.Drawing.Size(138, 17)
		Me.Label79.TabIndex = 19382
		Me.Label79.Text = "Print Payment Voucher"
		'
		'Label52
		'
		Me.Label52.AutoSize = True
		Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label52.Location = New System.Drawing.Point(14, 1792)
		Me.Label52.Name = "Label52"
		Me.Label52.Size = New System.Drawing.Size(132, 17)
		Me.Label52.TabIndex = 19380
		Me.Label52.Text = "Print Receipt Voucher"
		'
		'Label42
		'
		Me.Label42.AutoSize = True
		Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label42.Location = New System.Drawing.Point(14, 1554)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(96, 17)
		Me.Label42.TabIndex = 19378
		Me.Label42.Text = "Print Certificate"
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.Location = New System.Drawing.Point(14, 1585)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(115, 17)
		Me.Label30.TabIndex = 19376
		Me.Label30.Text = "Barcode Exchange"
		'
		'Label174
		'
		Me.Label174.AutoSize = True
		Me.Label174.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label174.Location = New System.Drawing.Point(14, 1692)
		Me.Label174.Name = "Label174"
		Me.Label174.Size = New System.Drawing.Size(128, 17)
		Me.Label174.TabIndex = 19392
		Me.Label174.Text = "PO_Cost_To_Supplier"
		'
		'Label173
		'
		Me.Label173.AutoSize = True
		Me.Label173.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label173.Location = New System.Drawing.Point(14, 1666)
		Me.Label173.Name = "Label173"
		Me.Label173.Size = New System.Drawing.Size(53, 17)
		Me.Label173.TabIndex = 19390
		Me.Label173.Text = "Print A4"
		'
		'Label172
		'
		Me.Label172.AutoSize = True
		Me.Label172.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label172.Location = New System.Drawing.Point(14, 1642)
		Me.Label172.Name = "Label172"
		Me.Label172.Size = New System.Drawing.Size(78, 17)
		Me.Label172.TabIndex = 19388
		Me.Label172.Text = "Print Invoice"
		'
		'Label169
		'
		Me.Label169.AutoSize = True
		Me.Label169.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label169.Location = New System.Drawing.Point(14, 1616)
		Me.Label169.Name = "Label169"
		Me.Label169.Size = New System.Drawing.Size(53, 17)
		Me.Label169.TabIndex = 19386
		Me.Label169.Text = "Skip_Bill"
		'
		'Label182
		'
		Me.Label182.AutoSize = True
		Me.Label182.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label182.Location = New System.Drawing.Point(359, 128)
		Me.Label182.Name = "Label182"
		Me.Label182.Size = New System.Drawing.Size(138, 17)
		Me.Label182.TabIndex = 19414
		Me.Label182.Text = "Sales_VAT_Calculations"
		'
		'B_SMTP_Port
		'
		Me.B_SMTP_Port.BackColor = System.Drawing.Color.Gray
		Me.B_SMTP_Port.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_SMTP_Port.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_SMTP_Port.FlatAppearance.BorderSize = 0
		Me.B_SMTP_Port.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_SMTP_Port.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_SMTP_Port.ForeColor = System.Drawing.Color.White
		Me.B_SMTP_Port.Location = New System.Drawing.Point(1232, 1413)
		Me.B_SMTP_Port.Name = "B_SMTP_Port"
		Me.B_SMTP_Port.Size = New System.Drawing.Size(68, 28)
		Me.B_SMTP_Port.TabIndex = 19413
		Me.B_SMTP_Port.Text = "UPDATE"
		Me.B_SMTP_Port.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_SMTP_Port.UseCompatibleTextRendering = True
		Me.B_SMTP_Port.UseVisualStyleBackColor = True
		'
		'T_SMTP_Port
		'
		Me.T_SMTP_Port.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_SMTP_Port.Location = New System.Drawing.Point(1041, 1414)
		Me.T_SMTP_Port.Name = "T_SMTP_Port"
		Me.T_SMTP_Port.Size = New System.Drawing.Size(178, 20)
		Me.T_SMTP_Port.TabIndex = 19412
		'
		'Label119
		'
		Me.Label119.AutoSize = True
		Me.Label119.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label119.Location = New System.Drawing.Point(906, 1415)
		Me.Label119.Name = "Label119"
		Me.Label119.Size = New System.Drawing.Size(70, 17)
		Me.Label119.TabIndex = 19411
		Me.Label119.Text = "SMTP_Port"
		'
		'B_SMTP_Server
		'
		Me.B_SMTP_Server.BackColor = System.Drawing.Color.Gray
		Me.B_SMTP_Server.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_SMTP_Server.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_SMTP_Server.FlatAppearance.BorderSize = 0
		Me.B_SMTP_Server.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_SMTP_Server.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_SMTP_Server.ForeColor = System.Drawing.Color.White
		Me.B_SMTP_Server.Location = New System.Drawing.Point(1232, 1385)
		Me.B_SMTP_Server.Name = "B_SMTP_Server"
		Me.B_SMTP_Server.Size = New System.Drawing.Size(68, 28)
		Me.B_SMTP_Server.TabIndex = 19410
		Me.B_SMTP_Server.Text = "UPDATE"
		Me.B_SMTP_Server.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_SMTP_Server.UseCompatibleTextRendering = True
		Me.B_SMTP_Server.UseVisualStyleBackColor = True
		'
		'T_SMTP_Server
		'
		Me.T_SMTP_Server.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_SMTP_Server.Location = New System.Drawing.Point(1041, 1385)
		Me.T_SMTP_Server.Name = "T_SMTP_Server"
		Me.T_SMTP_Server.Size = New System.Drawing.Size(178, 20)
		Me.T_SMTP_Server.TabIndex = 19409
		'
		'Label118
		'
		Me.Label118.AutoSize = True
		Me.Label118.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label118.Location = New System.Drawing.Point(906, 1386)
		Me.Label118.Name = "Label118"
		Me.Label118.Size = New System.Drawing.Size(83, 17)
		Me.Label118.TabIndex = 19408
		Me.Label118.Text = "SMTP_Server"
		'
		'Button55
		'
		Me.Button55.BackColor = System.Drawing.Color.Gray
		Me.Button55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button55.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.Button55.FlatAppearance.BorderSize = 0
		Me.Button55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button55.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.Button55.ForeColor = System.Drawing.Color.White
		Me.Button55.Location = New System.Drawing.Point(1232, 1356)
		Me.Button55.Name = "Button55"
		Me.Button55.Size = New System.Drawing.Size(68, 28)
		Me.Button55.TabIndex = 19407
		Me.Button55.Text = "UPDATE"
		Me.Button55.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Button55.UseCompatibleTextRendering = True
		Me.Button55.UseVisualStyleBackColor = True
		'
		'TextBox3
		'
		Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TextBox3.Location = New System.Drawing.Point(1041, 1360)
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.Size = New System.Drawing.Size(178, 20)
		Me.TextBox3.TabIndex = 19406
		'
		'Label117
		'
		Me.Label117.AutoSize = True
		Me.Label117.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label117.Location = New System.Drawing.Point(906, 1363)
		Me.Label117.Name = "Label117"
		Me.Label117.Size = New System.Drawing.Size(82, 17)
		Me.Label117.TabIndex = 19405
		Me.Label117.Text = "Gem_Shapes"
		'
		'B_Rappaprt_Password
		'
		Me.B_Rappaprt_Password.BackColor = System.Drawing.Color.Gray
		Me.B_Rappaprt_Password.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Rappaprt_Password.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Rappaprt_Password.FlatAppearance.BorderSize = 0
		Me.B_Rappaprt_Password.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Rappaprt_Password.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Rappaprt_Password.ForeColor = System.Drawing.Color.White
		Me.B_Rappaprt_Password.Location = New System.Drawing.Point(1232, 1290)
		Me.B_Rappaprt_Password.Name = "B_Rappaprt_Password"
		Me.B_Rappaprt_Password.Size = New System.Drawing.Size(68, 28)
		Me.B_Rappaprt_Password.TabIndex = 19404
		Me.B_Rappaprt_Password.Text = "UPDATE"
		Me.B_Rappaprt_Password.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Rappaprt_Password.UseCompatibleTextRendering = True
		Me.B_Rappaprt_Password.UseVisualStyleBackColor = True
		'
		'T_Rappaprt_Password
		'
		Me.T_Rappaprt_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Rappaprt_Password.Location = New System.Drawing.Point(1041, 1294)
		Me.T_Rappaprt_Password.Name = "T_Rappaprt_Password"
		Me.T_Rappaprt_Password.Size = New System.Drawing.Size(178, 20)
		Me.T_Rappaprt_Password.TabIndex = 19403
		'
		'Label113
		'
		Me.Label113.AutoSize = True
		Me.Label113.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label113.Location = New System.Drawing.Point(906, 1295)
		Me.Label113.Name = "Label113"
		Me.Label113.Size = New System.Drawing.Size(123, 17)
		Me.Label113.TabIndex = 19402
		Me.Label113.Text = "Rappaprt Password"
		'
		'B_Rappaprt_User_Name
		'
		Me.B_Rappaprt_User_Name.BackColor = System.Drawing.Color.Gray
		Me.B_Rappaprt_User_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Rappaprt_User_Name.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Rappaprt_User_Name.FlatAppearance.BorderSize = 0
		Me.B_Rappaprt_User_Name.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Rappaprt_User_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Rappaprt_User_Name.ForeColor = System.Drawing.Color.White
		Me.B_Rappaprt_User_Name.Location = New System.Drawing.Point(1232, 1248)
		Me.B_Rappaprt_User_Name.Name = "B_Rappaprt_User_Name"
		Me.B_Rappaprt_User_Name.Size = New System.Drawing.Size(68, 28)
		Me.B_Rappaprt_User_Name.TabIndex = 19401
		Me.B_Rappaprt_User_Name.Text = "UPDATE"
		Me.B_Rappaprt_User_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Rappaprt_User_Name.UseCompatibleTextRendering = True
		Me.B_Rappaprt_User_Name.UseVisualStyleBackColor = True
		'
		'T_Rappaprt_User_Name
		'
		Me.T_Rappaprt_User_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Rappaprt_User_Name.Location = New System.Drawing.Point(1041, 1252)
		Me.T_Rappaprt_User_Name.Name = "T_Rappaprt_User_Name"
		Me.T_Rappaprt_User_Name.Size = New System.Drawing.Size(178, 20)
		Me.T_Rappaprt_User_Name.TabIndex = 19400
		'
		'Label112
		'
		Me.Label112.AutoSize = True
		Me.Label112.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label112.Location = New System.Drawing.Point(906, 1253)
		Me.Label112.Name = "Label112"
		Me.Label112.Size = New System.Drawing.Size(134, 17)
		Me.Label112.TabIndex = 19399
		Me.Label112.Text = "Rappaprt User_Name"
		'
		'B_Gem_Shapes
		'
		Me.B_Gem_Shapes.BackColor = System.Drawing.Color.Gray
		Me.B_Gem_Shapes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Gem_Shapes.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Gem_Shapes.FlatAppearance.BorderSize = 0
		Me.B_Gem_Shapes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Gem_Shapes.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Gem_Shapes.ForeColor = System.Drawing.Color.White
		Me.B_Gem_Shapes.Location = New System.Drawing.Point(1232, 1207)
		Me.B_Gem_Shapes.Name = "B_Gem_Shapes"
		Me.B_Gem_Shapes.Size = New System.Drawing.Size(68, 28)
		Me.B_Gem_Shapes.TabIndex = 19398
		Me.B_Gem_Shapes.Text = "UPDATE"
		Me.B_Gem_Shapes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Gem_Shapes.UseCompatibleTextRendering = True
		Me.B_Gem_Shapes.UseVisualStyleBackColor = True
		'
		'T_Gem_Shapes
		'
		Me.T_Gem_Shapes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Gem_Shapes.Location = New System.Drawing.Point(1041, 1216)
		Me.T_Gem_Shapes.Name = "T_Gem_Shapes"
		Me.T_Gem_Shapes.Size = New System.Drawing.Size(178, 20)
		Me.T_Gem_Shapes.TabIndex = 19397
		'
		'Label111
		'
		Me.Label111.AutoSize = True
		Me.Label111.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label111.Location = New System.Drawing.Point(906, 1219)
		Me.Label111.Name = "Label111"
		Me.Label111.Size = New System.Drawing.Size(82, 17)
		Me.Label111.TabIndex = 19396
		Me.Label111.Text = "Gem_Shapes"
		'
		'Label104
		'
		Me.Label104.AutoSize = True
		Me.Label104.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label104.Location = New System.Drawing.Point(906, 1331)
		Me.Label104.Name = "Label104"
		Me.Label104.Size = New System.Drawing.Size(238, 17)
		Me.Label104.TabIndex = 19394
		Me.Label104.Text = "Retrieve_Rappaport_Price_Automatically"
		'
		'B_Stock_Directory
		'
		Me.B_Stock_Directory.BackColor = System.Drawing.Color.Gray
		Me.B_Stock_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Stock_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Stock_Directory.FlatAppearance.BorderSize = 0
		Me.B_Stock_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Stock_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Stock_Directory.ForeColor = System.Drawing.Color.White
		Me.B_Stock_Directory.Location = New System.Drawing.Point(379, 214)
		Me.B_Stock_Directory.Name = "B_Stock_Directory"
		Me.B_Stock_Directory.Size = New System.Drawing.Size(68, 28)
		Me.B_Stock_Directory.TabIndex = 19445
		Me.B_Stock_Directory.Text = "UPDATE"
		Me.B_Stock_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Stock_Directory.UseCompatibleTextRendering = True
		Me.B_Stock_Directory.UseVisualStyleBackColor = True
		'
		'T_Stock_Directory
		'
		Me.T_Stock_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Stock_Directory.Location = New System.Drawing.Point(169, 219)
		Me.T_Stock_Directory.Name = "T_Stock_Directory"
		Me.T_Stock_Directory.Size = New System.Drawing.Size(193, 20)
		Me.T_Stock_Directory.TabIndex = 19444
		'
		'Label205
		'
		Me.Label205.AutoSize = True
		Me.Label205.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label205.Location = New System.Drawing.Point(13, 218)
		Me.Label205.Name = "Label205"
		Me.Label205.Size = New System.Drawing.Size(97, 17)
		Me.Label205.TabIndex = 19443
		Me.Label205.Text = "Stock_Directory"
		'
		'B_Monture_Directory
		'
		Me.B_Monture_Directory.BackColor = System.Drawing.Color.Gray
		Me.B_Monture_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Monture_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Monture_Directory.FlatAppearance.BorderSize = 0
		Me.B_Monture_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Monture_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Monture_Directory.ForeColor = System.Drawing.Color.White
		Me.B_Monture_Directory.Location = New System.Drawing.Point(379, 179)
		Me.B_Monture_Directory.Name = "B_Monture_Directory"
		Me.B_Monture_Directory.Size = New System.Drawing.Size(68, 28)
		Me.B_Monture_Directory.TabIndex = 19442
		Me.B_Monture_Directory.Text = "UPDATE"
		Me.B_Monture_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Monture_Directory.UseCompatibleTextRendering = True
		Me.B_Monture_Directory.UseVisualStyleBackColor = True
		'
		'T_Monture_Directory
		'
		Me.T_Monture_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Monture_Directory.Location = New System.Drawing.Point(169, 184)
		Me.T_Monture_Directory.Name = "T_Monture_Directory"
		Me.T_Monture_Directory.Size = New System.Drawing.Size(193, 20)
		Me.T_Monture_Directory.TabIndex = 19441
		'
		'Label204
		'
		Me.Label204.AutoSize = True
		Me.Label204.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label204.Location = New System.Drawing.Point(13, 181)
		Me.Label204.Name = "Label204"
		Me.Label204.Size = New System.Drawing.Size(116, 17)
		Me.Label204.TabIndex = 19440
		Me.Label204.Text = "Monture_Directory"
		'
		'B_Stones_Directory
		'
		Me.B_Stones_Directory.BackColor = System.Drawing.Color.Gray
		Me.B_Stones_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Stones_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Stones_Directory.FlatAppearance.BorderSize = 0
		Me.B_Stones_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Stones_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Stones_Directory.ForeColor = System.Drawing.Color.White
		Me.B_Stones_Directory.Location = New System.Drawing.Point(379, 144)
		Me.B_Stones_Directory.Name = "B_Stones_Directory"
		Me.B_Stones_Directory.Size = New System.Drawing.Size(68, 28)
		Me.B_Stones_Directory.TabIndex = 19439
		Me.B_Stones_Directory.Text = "UPDATE"
		Me.B_Stones_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Stones_Directory.UseCompatibleTextRendering = True
		Me.B_Stones_Directory.UseVisualStyleBackColor = True
		'
		'T_Stones_Directory
		'
		Me.T_Stones_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Stones_Directory.Location = New System.Drawing.Point(169, 148)
		Me.T_Stones_Directory.Name = "T_Stones_Directory"
		Me.T_Stones_Directory.Size = New System.Drawing.Size(193, 20)
		Me.T_Stones_Directory.TabIndex = 19438
		'
		'Label203
		'
		Me.Label203.AutoSize = True
		Me.Label203.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label203.Location = New System.Drawing.Point(13, 145)
		Me.Label203.Name = "Label203"
		Me.Label203.Size = New System.Drawing.Size(105, 17)
		Me.Label203.TabIndex = 19437
		Me.Label203.Text = "Stones_Directory"
		'
		'B_PO_Directory
		'
		Me.B_PO_Directory.BackColor = System.Drawing.Color.Gray
		Me.B_PO_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_PO_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_PO_Directory.FlatAppearance.BorderSize = 0
		Me.B_PO_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_PO_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_PO_Directory.ForeColor = System.Drawing.Color.White
		Me.B_PO_Directory.Location = New System.Drawing.Point(379, 75)
		Me.B_PO_Directory.Name = "B_PO_Directory"
		Me.B_PO_Directory.Size = New System.Drawing.Size(68, 28)
		Me.B_PO_Directory.TabIndex = 19436
		Me.B_PO_Directory.Text = "UPDATE"
		Me.B_PO_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_PO_Directory.UseCompatibleTextRendering = True
		Me.B_PO_Directory.UseVisualStyleBackColor = True
		'
		'T_PO_Directory
		'
		Me.T_PO_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_PO_Directory.Location = New System.Drawing.Point(169, 80)
		Me.T_PO_Directory.Name = "T_PO_Directory"
		Me.T_PO_Directory.Size = New System.Drawing.Size(193, 20)
		Me.T_PO_Directory.TabIndex = 19435
		'
		'Label202
		'
		Me.Label202.AutoSize = True
		Me.Label202.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label202.Location = New System.Drawing.Point(14, 78)
		Me.Label202.Name = "Label202"
		Me.Label202.Size = New System.Drawing.Size(83, 17)
		Me.Label202.TabIndex = 19434
		Me.Label202.Text = "PO_Directory"
		'
		'B_Production_Order_Directory
		'
		Me.B_Production_Order_Directory.BackColor = System.Drawing.Color.Gray
		Me.B_Production_Order_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Production_Order_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Production_Order_Directory.FlatAppearance.BorderSize = 0
		Me.B_Production_Order_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Production_Order_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Production_Order_Directory.ForeColor = System.Drawing.Color.White
		Me.B_Production_Order_Directory.Location = New System.Drawing.Point(379, 45)
		Me.B_Production_Order_Directory.Name = "B_Production_Order_Directory"
		Me.B_Production_Order_Directory.Size = New System.Drawing.Size(68, 28)
		Me.B_Production_Order_Directory.TabIndex = 19433
		Me.B_Production_Order_Directory.Text = "UPDATE"
		Me.B_Production_Order_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Production_Order_Directory.UseCompatibleTextRendering = True
		Me.B_Production_Order_Directory.UseVisualStyleBackColor = True
		'
		'T_Production_Order_Directory
		'
		Me.T_Production_Order_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Production_Order_Directory.Location = New System.Drawing.Point(169, 49)
		Me.T_Production_Order_Directory.Name = "T_Production_Order_Directory"
		Me.T_Production_Order_Directory.Size = New System.Drawing.Size(193, 20)
		Me.T_Production_Order_Directory.TabIndex = 19432
		'
		'Label201
		'
		Me.Label201.AutoSize = True
		Me.Label201.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label201.Location = New System.Drawing.Point(14, 49)
		Me.Label201.Name = "Label201"
		Me.Label201.Size = New System.Drawing.Size(169, 17)
		Me.Label201.TabIndex = 19431
		Me.Label201.Text = "Production_Order_Directory"
		'
		'B_Barcode_Label_Production
		'
		Me.B_Barcode_Label_Production.BackColor = System.Drawing.Color.Gray
		Me.B_Barcode_Label_Production.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Barcode_Label_Production.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Barcode_Label_Production.FlatAppearance.BorderSize = 0
		Me.B_Barcode_Label_Production.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Barcode_Label_Production.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Barcode_Label_Production.ForeColor = System.Drawing.Color.White
		Me.B_Barcode_Label_Production.Location = New System.Drawing.Point(366, 128)
		Me.B_Barcode_Label_Production.Name = "B_Barcode_Label_Production"
		Me.B_Barcode_Label_Production.Size = New System.Drawing.Size(68, 28)
		Me.B_Barcode_Label_Production.TabIndex = 19430
		Me.B_Barcode_Label_Production.Text = "UPDATE"
		Me.B_Barcode_Label_Production.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Barcode_Label_Production.UseCompatibleTextRendering = True
		Me.B_Barcode_Label_Production.UseVisualStyleBackColor = True
		'
		'T_Barcode_Label_Production
		'
		Me.T_Barcode_Label_Production.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Barcode_Label_Production.Location = New System.Drawing.Point(173, 128)
		Me.T_Barcode_Label_Production.Name = "T_Barcode_Label_Production"
		Me.T_Barcode_Label_Production.Size = New System.Drawing.Size(187, 20)
	End Sub

End Class
