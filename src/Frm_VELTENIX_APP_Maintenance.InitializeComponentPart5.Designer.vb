Partial Class Frm_VELTENIX_APP_Maintenance
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart5()
		Me.Label163.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label163.Location = New System.Drawing.Point(1484, 1511)
		Me.Label163.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label163.Name = "Label163"
		Me.Label163.Size = New System.Drawing.Size(184, 23)
		Me.Label163.TabIndex = 19154
		Me.Label163.Text = "Default_Client_Country"
		'
		'B_Service_Management_Module_Name
		'
		Me.B_Service_Management_Module_Name.BackColor = System.Drawing.Color.Gray
		Me.B_Service_Management_Module_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Service_Management_Module_Name.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Service_Management_Module_Name.FlatAppearance.BorderSize = 0
		Me.B_Service_Management_Module_Name.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Service_Management_Module_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Service_Management_Module_Name.ForeColor = System.Drawing.Color.White
		Me.B_Service_Management_Module_Name.Location = New System.Drawing.Point(2025, 1467)
		Me.B_Service_Management_Module_Name.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Service_Management_Module_Name.Name = "B_Service_Management_Module_Name"
		Me.B_Service_Management_Module_Name.Size = New System.Drawing.Size(90, 34)
		Me.B_Service_Management_Module_Name.TabIndex = 19153
		Me.B_Service_Management_Module_Name.Text = "UPDATE"
		Me.B_Service_Management_Module_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Service_Management_Module_Name.UseCompatibleTextRendering = True
		Me.B_Service_Management_Module_Name.UseVisualStyleBackColor = True
		'
		'T_Service_Management_Module_Name
		'
		Me.T_Service_Management_Module_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Service_Management_Module_Name.Location = New System.Drawing.Point(1772, 1472)
		Me.T_Service_Management_Module_Name.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Service_Management_Module_Name.Name = "T_Service_Management_Module_Name"
		Me.T_Service_Management_Module_Name.Size = New System.Drawing.Size(236, 22)
		Me.T_Service_Management_Module_Name.TabIndex = 19152
		'
		'Label162
		'
		Me.Label162.AutoSize = True
		Me.Label162.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label162.Location = New System.Drawing.Point(1484, 1474)
		Me.Label162.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label162.Name = "Label162"
		Me.Label162.Size = New System.Drawing.Size(284, 23)
		Me.Label162.TabIndex = 19151
		Me.Label162.Text = "Service Management Module Name"
		'
		'B_Main_Image_Y_Axis
		'
		Me.B_Main_Image_Y_Axis.BackColor = System.Drawing.Color.Gray
		Me.B_Main_Image_Y_Axis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Main_Image_Y_Axis.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Main_Image_Y_Axis.FlatAppearance.BorderSize = 0
		Me.B_Main_Image_Y_Axis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Main_Image_Y_Axis.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Main_Image_Y_Axis.ForeColor = System.Drawing.Color.White
		Me.B_Main_Image_Y_Axis.Location = New System.Drawing.Point(2584, 1518)
		Me.B_Main_Image_Y_Axis.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Main_Image_Y_Axis.Name = "B_Main_Image_Y_Axis"
		Me.B_Main_Image_Y_Axis.Size = New System.Drawing.Size(90, 34)
		Me.B_Main_Image_Y_Axis.TabIndex = 19150
		Me.B_Main_Image_Y_Axis.Text = "UPDATE"
		Me.B_Main_Image_Y_Axis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Main_Image_Y_Axis.UseCompatibleTextRendering = True
		Me.B_Main_Image_Y_Axis.UseVisualStyleBackColor = True
		'
		'T_Main_Image_Y_Axis
		'
		Me.T_Main_Image_Y_Axis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Main_Image_Y_Axis.Location = New System.Drawing.Point(2364, 1523)
		Me.T_Main_Image_Y_Axis.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Main_Image_Y_Axis.Name = "T_Main_Image_Y_Axis"
		Me.T_Main_Image_Y_Axis.Size = New System.Drawing.Size(203, 22)
		Me.T_Main_Image_Y_Axis.TabIndex = 19149
		'
		'Label161
		'
		Me.Label161.AutoSize = True
		Me.Label161.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label161.Location = New System.Drawing.Point(2178, 1526)
		Me.Label161.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label161.Name = "Label161"
		Me.Label161.Size = New System.Drawing.Size(156, 23)
		Me.Label161.TabIndex = 19148
		Me.Label161.Text = "Main_Image_Y_Axis"
		'
		'B_Main_Image_X_Axis
		'
		Me.B_Main_Image_X_Axis.BackColor = System.Drawing.Color.Gray
		Me.B_Main_Image_X_Axis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Main_Image_X_Axis.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Main_Image_X_Axis.FlatAppearance.BorderSize = 0
		Me.B_Main_Image_X_Axis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Main_Image_X_Axis.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Main_Image_X_Axis.ForeColor = System.Drawing.Color.White
		Me.B_Main_Image_X_Axis.Location = New System.Drawing.Point(2588, 1480)
		Me.B_Main_Image_X_Axis.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Main_Image_X_Axis.Name = "B_Main_Image_X_Axis"
		Me.B_Main_Image_X_Axis.Size = New System.Drawing.Size(90, 34)
		Me.B_Main_Image_X_Axis.TabIndex = 19147
		Me.B_Main_Image_X_Axis.Text = "UPDATE"
		Me.B_Main_Image_X_Axis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Main_Image_X_Axis.UseCompatibleTextRendering = True
		Me.B_Main_Image_X_Axis.UseVisualStyleBackColor = True
		'
		'T_Main_Image_X_Axis
		'
		Me.T_Main_Image_X_Axis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Main_Image_X_Axis.Location = New System.Drawing.Point(2365, 1486)
		Me.T_Main_Image_X_Axis.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Main_Image_X_Axis.Name = "T_Main_Image_X_Axis"
		Me.T_Main_Image_X_Axis.Size = New System.Drawing.Size(203, 22)
		Me.T_Main_Image_X_Axis.TabIndex = 19146
		'
		'Label160
		'
		Me.Label160.AutoSize = True
		Me.Label160.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label160.Location = New System.Drawing.Point(2182, 1487)
		Me.Label160.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label160.Name = "Label160"
		Me.Label160.Size = New System.Drawing.Size(157, 23)
		Me.Label160.TabIndex = 19145
		Me.Label160.Text = "Main_Image_X_Axis"
		'
		'B_Default_Sales_Source
		'
		Me.B_Default_Sales_Source.BackColor = System.Drawing.Color.Gray
		Me.B_Default_Sales_Source.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Default_Sales_Source.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Default_Sales_Source.FlatAppearance.BorderSize = 0
		Me.B_Default_Sales_Source.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Default_Sales_Source.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Default_Sales_Source.ForeColor = System.Drawing.Color.White
		Me.B_Default_Sales_Source.Location = New System.Drawing.Point(2588, 1440)
		Me.B_Default_Sales_Source.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Default_Sales_Source.Name = "B_Default_Sales_Source"
		Me.B_Default_Sales_Source.Size = New System.Drawing.Size(90, 34)
		Me.B_Default_Sales_Source.TabIndex = 19144
		Me.B_Default_Sales_Source.Text = "UPDATE"
		Me.B_Default_Sales_Source.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Default_Sales_Source.UseCompatibleTextRendering = True
		Me.B_Default_Sales_Source.UseVisualStyleBackColor = True
		'
		'T_Default_Sales_Source
		'
		Me.T_Default_Sales_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Default_Sales_Source.Location = New System.Drawing.Point(2367, 1446)
		Me.T_Default_Sales_Source.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Default_Sales_Source.Name = "T_Default_Sales_Source"
		Me.T_Default_Sales_Source.Size = New System.Drawing.Size(203, 22)
		Me.T_Default_Sales_Source.TabIndex = 19143
		'
		'Label159
		'
		Me.Label159.AutoSize = True
		Me.Label159.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label159.Location = New System.Drawing.Point(2182, 1447)
		Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label159.Name = "Label159"
		Me.Label159.Size = New System.Drawing.Size(169, 23)
		Me.Label159.TabIndex = 19142
		Me.Label159.Text = "Default_Sales_Source"
		'
		'B_Print_External_Location
		'
		Me.B_Print_External_Location.BackColor = System.Drawing.Color.Gray
		Me.B_Print_External_Location.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Print_External_Location.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Print_External_Location.FlatAppearance.BorderSize = 0
		Me.B_Print_External_Location.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Print_External_Location.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Print_External_Location.ForeColor = System.Drawing.Color.White
		Me.B_Print_External_Location.Location = New System.Drawing.Point(2589, 1403)
		Me.B_Print_External_Location.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Print_External_Location.Name = "B_Print_External_Location"
		Me.B_Print_External_Location.Size = New System.Drawing.Size(90, 34)
		Me.B_Print_External_Location.TabIndex = 19141
		Me.B_Print_External_Location.Text = "UPDATE"
		Me.B_Print_External_Location.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Print_External_Location.UseCompatibleTextRendering = True
		Me.B_Print_External_Location.UseVisualStyleBackColor = True
		'
		'T_Print_External_Location
		'
		Me.T_Print_External_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Print_External_Location.Location = New System.Drawing.Point(2369, 1408)
		Me.T_Print_External_Location.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Print_External_Location.Name = "T_Print_External_Location"
		Me.T_Print_External_Location.Size = New System.Drawing.Size(203, 22)
		Me.T_Print_External_Location.TabIndex = 19140
		'
		'Label158
		'
		Me.Label158.AutoSize = True
		Me.Label158.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label158.Location = New System.Drawing.Point(2184, 1410)
		Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label158.Name = "Label158"
		Me.Label158.Size = New System.Drawing.Size(186, 23)
		Me.Label158.TabIndex = 19139
		Me.Label158.Text = "Print_External_Location"
		'
		'Label157
		'
		Me.Label157.AutoSize = True
		Me.Label157.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label157.Location = New System.Drawing.Point(2185, 1376)
		Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label157.Name = "Label157"
		Me.Label157.Size = New System.Drawing.Size(114, 23)
		Me.Label157.TabIndex = 19137
		Me.Label157.Text = "Print_External"
		'
		'TG_Print_External
		'
		Me.TG_Print_External.Checked = False
		Me.TG_Print_External.Location = New System.Drawing.Point(2507, 1374)
		Me.TG_Print_External.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Print_External.Name = "TG_Print_External"
		Me.TG_Print_External.Size = New System.Drawing.Size(56, 25)
		Me.TG_Print_External.TabIndex = 19138
		'
		'B_Barcode_Print_From
		'
		Me.B_Barcode_Print_From.BackColor = System.Drawing.Color.Gray
		Me.B_Barcode_Print_From.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Barcode_Print_From.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Barcode_Print_From.FlatAppearance.BorderSize = 0
		Me.B_Barcode_Print_From.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Barcode_Print_From.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Barcode_Print_From.ForeColor = System.Drawing.Color.White
		Me.B_Barcode_Print_From.Location = New System.Drawing.Point(2584, 1339)
		Me.B_Barcode_Print_From.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Barcode_Print_From.Name = "B_Barcode_Print_From"
		Me.B_Barcode_Print_From.Size = New System.Drawing.Size(90, 34)
		Me.B_Barcode_Print_From.TabIndex = 19136
		Me.B_Barcode_Print_From.Text = "UPDATE"
		Me.B_Barcode_Print_From.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Barcode_Print_From.UseCompatibleTextRendering = True
		Me.B_Barcode_Print_From.UseVisualStyleBackColor = True
		'
		'T_Barcode_Print_From
		'
		Me.T_Barcode_Print_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Barcode_Print_From.Location = New System.Drawing.Point(2364, 1344)
		Me.T_Barcode_Print_From.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Barcode_Print_From.Name = "T_Barcode_Print_From"
		Me.T_Barcode_Print_From.Size = New System.Drawing.Size(203, 22)
		Me.T_Barcode_Print_From.TabIndex = 19135
		'
		'Label156
		'
		Me.Label156.AutoSize = True
		Me.Label156.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label156.Location = New System.Drawing.Point(2178, 1346)
		Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label156.Name = "Label156"
		Me.Label156.Size = New System.Drawing.Size(161, 23)
		Me.Label156.TabIndex = 19134
		Me.Label156.Text = "Barcode_Print_From"
		'
		'B_Barcode_Print_Mode
		'
		Me.B_Barcode_Print_Mode.BackColor = System.Drawing.Color.Gray
		Me.B_Barcode_Print_Mode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Barcode_Print_Mode.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Barcode_Print_Mode.FlatAppearance.BorderSize = 0
		Me.B_Barcode_Print_Mode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Barcode_Print_Mode.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Barcode_Print_Mode.ForeColor = System.Drawing.Color.White
		Me.B_Barcode_Print_Mode.Location = New System.Drawing.Point(2587, 1310)
		Me.B_Barcode_Print_Mode.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Barcode_Print_Mode.Name = "B_Barcode_Print_Mode"
		Me.B_Barcode_Print_Mode.Size = New System.Drawing.Size(90, 34)
		Me.B_Barcode_Print_Mode.TabIndex = 19133
		Me.B_Barcode_Print_Mode.Text = "UPDATE"
		Me.B_Barcode_Print_Mode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Barcode_Print_Mode.UseCompatibleTextRendering = True
		Me.B_Barcode_Print_Mode.UseVisualStyleBackColor = True
		'
		'T_Barcode_Print_Mode
		'
		Me.T_Barcode_Print_Mode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Barcode_Print_Mode.Location = New System.Drawing.Point(2365, 1314)
		Me.T_Barcode_Print_Mode.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Barcode_Print_Mode.Name = "T_Barcode_Print_Mode"
		Me.T_Barcode_Print_Mode.Size = New System.Drawing.Size(203, 22)
		Me.T_Barcode_Print_Mode.TabIndex = 19132
		'
		'Label155
		'
		Me.Label155.AutoSize = True
		Me.Label155.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label155.Location = New System.Drawing.Point(2180, 1316)
		Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label155.Name = "Label155"
		Me.Label155.Size = New System.Drawing.Size(166, 23)
		Me.Label155.TabIndex = 19131
		Me.Label155.Text = "Barcode_Print_Mode"
		'
		'B_Main_Gold_Fund_Type
		'
		Me.B_Main_Gold_Fund_Type.BackColor = System.Drawing.Color.Gray
		Me.B_Main_Gold_Fund_Type.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Main_Gold_Fund_Type.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Main_Gold_Fund_Type.FlatAppearance.BorderSize = 0
		Me.B_Main_Gold_Fund_Type.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Main_Gold_Fund_Type.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Main_Gold_Fund_Type.ForeColor = System.Drawing.Color.White
		Me.B_Main_Gold_Fund_Type.Location = New System.Drawing.Point(2587, 1271)
		Me.B_Main_Gold_Fund_Type.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Main_Gold_Fund_Type.Name = "B_Main_Gold_Fund_Type"
		Me.B_Main_Gold_Fund_Type.Size = New System.Drawing.Size(90, 34)
		Me.B_Main_Gold_Fund_Type.TabIndex = 19130
		Me.B_Main_Gold_Fund_Type.Text = "UPDATE"
		Me.B_Main_Gold_Fund_Type.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Main_Gold_Fund_Type.UseCompatibleTextRendering = True
		Me.B_Main_Gold_Fund_Type.UseVisualStyleBackColor = True
		'
		'T_Main_Gold_Fund_Type
		'
		Me.T_Main_Gold_Fund_Type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Main_Gold_Fund_Type.Location = New System.Drawing.Point(2365, 1276)
		Me.T_Main_Gold_Fund_Type.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Main_Gold_Fund_Type.Name = "T_Main_Gold_Fund_Type"
		Me.T_Main_Gold_Fund_Type.Size = New System.Drawing.Size(203, 22)
		Me.T_Main_Gold_Fund_Type.TabIndex = 19129
		'
		'Label154
		'
		Me.Label154.AutoSize = True
		Me.Label154.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label154.Location = New System.Drawing.Point(2180, 1278)
		Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label154.Name = "Label154"
		Me.Label154.Size = New System.Drawing.Size(178, 23)
		Me.Label154.TabIndex = 19128
		Me.Label154.Text = "Main_Gold_Fund_Type"
		'
		'B_Diamond_PO_Other7
		'
		Me.B_Diamond_PO_Other7.BackColor = System.Drawing.Color.Gray
		Me.B_Diamond_PO_Other7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Diamond_PO_Other7.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other7.FlatAppearance.BorderSize = 0
		Me.B_Diamond_PO_Other7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Diamond_PO_Other7.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Diamond_PO_Other7.ForeColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other7.Location = New System.Drawing.Point(3183, 1450)
		Me.B_Diamond_PO_Other7.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Diamond_PO_Other7.Name = "B_Diamond_PO_Other7"
		Me.B_Diamond_PO_Other7.Size = New System.Drawing.Size(90, 34)
		Me.B_Diamond_PO_Other7.TabIndex = 19127
		Me.B_Diamond_PO_Other7.Text = "UPDATE"
		Me.B_Diamond_PO_Other7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Diamond_PO_Other7.UseCompatibleTextRendering = True
		Me.B_Diamond_PO_Other7.UseVisualStyleBackColor = True
		'
		'T_Diamond_PO_Other7
		'
		Me.T_Diamond_PO_Other7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Diamond_PO_Other7.Location = New System.Drawing.Point(2962, 1455)
		Me.T_Diamond_PO_Other7.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Diamond_PO_Other7.Name = "T_Diamond_PO_Other7"
		Me.T_Diamond_PO_Other7.Size = New System.Drawing.Size(203, 22)
		Me.T_Diamond_PO_Other7.TabIndex = 19126
		'
		'Label153
		'
		Me.Label153.AutoSize = True
		Me.Label153.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label153.Location = New System.Drawing.Point(2710, 1457)
		Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label153.Name = "Label153"
		Me.Label153.Size = New System.Drawing.Size(166, 23)
		Me.Label153.TabIndex = 19125
		Me.Label153.Text = "Diamond PO Other7"
		'
		'B_Diamond_PO_Other6
		'
		Me.B_Diamond_PO_Other6.BackColor = System.Drawing.Color.Gray
		Me.B_Diamond_PO_Other6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Diamond_PO_Other6.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other6.FlatAppearance.BorderSize = 0
		Me.B_Diamond_PO_Other6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Diamond_PO_Other6.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Diamond_PO_Other6.ForeColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other6.Location = New System.Drawing.Point(3183, 1412)
		Me.B_Diamond_PO_Other6.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Diamond_PO_Other6.Name = "B_Diamond_PO_Other6"
		Me.B_Diamond_PO_Other6.Size = New System.Drawing.Size(90, 34)
		Me.B_Diamond_PO_Other6.TabIndex = 19124
		Me.B_Diamond_PO_Other6.Text = "UPDATE"
		Me.B_Diamond_PO_Other6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Diamond_PO_Other6.UseCompatibleTextRendering = True
		Me.B_Diamond_PO_Other6.UseVisualStyleBackColor = True
		'
		'T_Diamond_PO_Other6
		'
		Me.T_Diamond_PO_Other6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Diamond_PO_Other6.Location = New System.Drawing.Point(2962, 1417)
		Me.T_Diamond_PO_Other6.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Diamond_PO_Other6.Name = "T_Diamond_PO_Other6"
		Me.T_Diamond_PO_Other6.Size = New System.Drawing.Size(203, 22)
		Me.T_Diamond_PO_Other6.TabIndex = 19123
		'
		'Label152
		'
		Me.Label152.AutoSize = True
		Me.Label152.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label152.Location = New System.Drawing.Point(2710, 1419)
		Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label152.Name = "Label152"
		Me.Label152.Size = New System.Drawing.Size(166, 23)
		Me.Label152.TabIndex = 19122
		Me.Label152.Text = "Diamond PO Other6"
		'
		'B_Diamond_PO_Other5
		'
		Me.B_Diamond_PO_Other5.BackColor = System.Drawing.Color.Gray
		Me.B_Diamond_PO_Other5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Diamond_PO_Other5.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other5.FlatAppearance.BorderSize = 0
		Me.B_Diamond_PO_Other5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Diamond_PO_Other5.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Diamond_PO_Other5.ForeColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other5.Location = New System.Drawing.Point(3183, 1371)
		Me.B_Diamond_PO_Other5.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Diamond_PO_Other5.Name = "B_Diamond_PO_Other5"
		Me.B_Diamond_PO_Other5.Size = New System.Drawing.Size(90, 34)
		Me.B_Diamond_PO_Other5.TabIndex = 19121
		Me.B_Diamond_PO_Other5.Text = "UPDATE"
		Me.B_Diamond_PO_Other5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Diamond_PO_Other5.UseCompatibleTextRendering = True
		Me.B_Diamond_PO_Other5.UseVisualStyleBackColor = True
		'
		'T_Diamond_PO_Other5
		'
		Me.T_Diamond_PO_Other5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Diamond_PO_Other5.Location = New System.Drawing.Point(2962, 1376)
		Me.T_Diamond_PO_Other5.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Diamond_PO_Other5.Name = "T_Diamond_PO_Other5"
		Me.T_Diamond_PO_Other5.Size = New System.Drawing.Size(203, 22)
		Me.T_Diamond_PO_Other5.TabIndex = 19120
		'
		'Label151
		'
		Me.Label151.AutoSize = True
		Me.Label151.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label151.Location = New System.Drawing.Point(2710, 1378)
		Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label151.Name = "Label151"
		Me.Label151.Size = New System.Drawing.Size(166, 23)
		Me.Label151.TabIndex = 19119
		Me.Label151.Text = "Diamond PO Other5"
		'
		'B_Diamond_PO_Other4
		'
		Me.B_Diamond_PO_Other4.BackColor = System.Drawing.Color.Gray
		Me.B_Diamond_PO_Other4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Diamond_PO_Other4.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other4.FlatAppearance.BorderSize = 0
		Me.B_Diamond_PO_Other4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Diamond_PO_Other4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Diamond_PO_Other4.ForeColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other4.Location = New System.Drawing.Point(3183, 1342)
		Me.B_Diamond_PO_Other4.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Diamond_PO_Other4.Name = "B_Diamond_PO_Other4"
		Me.B_Diamond_PO_Other4.Size = New System.Drawing.Size(90, 34)
		Me.B_Diamond_PO_Other4.TabIndex = 19118
		Me.B_Diamond_PO_Other4.Text = "UPDATE"
		Me.B_Diamond_PO_Other4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Diamond_PO_Other4.UseCompatibleTextRendering = True
		Me.B_Diamond_PO_Other4.UseVisualStyleBackColor = True
		'
		'T_Diamond_PO_Other4
		'
		Me.T_Diamond_PO_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Diamond_PO_Other4.Location = New System.Drawing.Point(2962, 1346)
		Me.T_Diamond_PO_Other4.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Diamond_PO_Other4.Name = "T_Diamond_PO_Other4"
		Me.T_Diamond_PO_Other4.Size = New System.Drawing.Size(203, 22)
		Me.T_Diamond_PO_Other4.TabIndex = 19117
		'
		'Label150
		'
		Me.Label150.AutoSize = True
		Me.Label150.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label150.Location = New System.Drawing.Point(2710, 1348)
		Me.Label150.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label150.Name = "Label150"
		Me.Label150.Size = New System.Drawing.Size(166, 23)
		Me.Label150.TabIndex = 19116
		Me.Label150.Text = "Diamond PO Other4"
		'
		'B_Diamond_PO_Other3
		'
		Me.B_Diamond_PO_Other3.BackColor = System.Drawing.Color.Gray
		Me.B_Diamond_PO_Other3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Diamond_PO_Other3.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other3.FlatAppearance.BorderSize = 0
		Me.B_Diamond_PO_Other3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Diamond_PO_Other3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Diamond_PO_Other3.ForeColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other3.Location = New System.Drawing.Point(3183, 1302)
		Me.B_Diamond_PO_Other3.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Diamond_PO_Other3.Name = "B_Diamond_PO_Other3"
		Me.B_Diamond_PO_Other3.Size = New System.Drawing.Size(90, 34)
		Me.B_Diamond_PO_Other3.TabIndex = 19115
		Me.B_Diamond_PO_Other3.Text = "UPDATE"
		Me.B_Diamond_PO_Other3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Diamond_PO_Other3.UseCompatibleTextRendering = True
		Me.B_Diamond_PO_Other3.UseVisualStyleBackColor = True
		'
		'T_Diamond_PO_Other3
		'
		Me.T_Diamond_PO_Other3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Diamond_PO_Other3.Location = New System.Drawing.Point(2962, 1307)
		Me.T_Diamond_PO_Other3.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Diamond_PO_Other3.Name = "T_Diamond_PO_Other3"
		Me.T_Diamond_PO_Other3.Size = New System.Drawing.Size(203, 22)
		Me.T_Diamond_PO_Other3.TabIndex = 19114
		'
		'Label149
		'
		Me.Label149.AutoSize = True
		Me.Label149.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label149.Location = New System.Drawing.Point(2710, 1310)
		Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label149.Name = "Label149"
		Me.Label149.Size = New System.Drawing.Size(166, 23)
		Me.Label149.TabIndex = 19113
		Me.Label149.Text = "Diamond PO Other3"
		'
		'B_Diamond_PO_Other2
		'
		Me.B_Diamond_PO_Other2.BackColor = System.Drawing.Color.Gray
		Me.B_Diamond_PO_Other2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Diamond_PO_Other2.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other2.FlatAppearance.BorderSize = 0
		Me.B_Diamond_PO_Other2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Diamond_PO_Other2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Diamond_PO_Other2.ForeColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other2.Location = New System.Drawing.Point(3183, 1270)
		Me.B_Diamond_PO_Other2.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Diamond_PO_Other2.Name = "B_Diamond_PO_Other2"
		Me.B_Diamond_PO_Other2.Size = New System.Drawing.Size(90, 34)
		Me.B_Diamond_PO_Other2.TabIndex = 19112
		Me.B_Diamond_PO_Other2.Text = "UPDATE"
		Me.B_Diamond_PO_Other2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Diamond_PO_Other2.UseCompatibleTextRendering = True
		Me.B_Diamond_PO_Other2.UseVisualStyleBackColor = True
		'
		'T_Diamond_PO_Other2
		'
		Me.T_Diamond_PO_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Diamond_PO_Other2.Location = New System.Drawing.Point(2962, 1275)
		Me.T_Diamond_PO_Other2.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Diamond_PO_Other2.Name = "T_Diamond_PO_Other2"
		Me.T_Diamond_PO_Other2.Size = New System.Drawing.Size(203, 22)
		Me.T_Diamond_PO_Other2.TabIndex = 19111
		'
		'Label148
		'
		Me.Label148.AutoSize = True
		Me.Label148.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label148.Location = New System.Drawing.Point(2710, 1278)
		Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label148.Name = "Label148"
		Me.Label148.Size = New System.Drawing.Size(166, 23)
		Me.Label148.TabIndex = 19110
		Me.Label148.Text = "Diamond PO Other2"
		'
		'B_Diamond_PO_Other1
		'
		Me.B_Diamond_PO_Other1.BackColor = System.Drawing.Color.Gray
		Me.B_Diamond_PO_Other1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Diamond_PO_Other1.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other1.FlatAppearance.BorderSize = 0
		Me.B_Diamond_PO_Other1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Diamond_PO_Other1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Diamond_PO_Other1.ForeColor = System.Drawing.Color.White
		Me.B_Diamond_PO_Other1.Location = New System.Drawing.Point(3180, 1230)
		Me.B_Diamond_PO_Other1.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Diamond_PO_Other1.Name = "B_Diamond_PO_Other1"
		Me.B_Diamond_PO_Other1.Size = New System.Drawing.Size(90, 34)
		Me.B_Diamond_PO_Other1.TabIndex = 19109
		Me.B_Diamond_PO_Other1.Text = "UPDATE"
		Me.B_Diamond_PO_Other1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Diamond_PO_Other1.UseCompatibleTextRendering = True
		Me.B_Diamond_PO_Other1.UseVisualStyleBackColor = True
		'
		'T_Diamond_PO_Other1
		'
		Me.T_Diamond_PO_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Diamond_PO_Other1.Location = New System.Drawing.Point(2957, 1235)
		Me.T_Diamond_PO_Other1.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Diamond_PO_Other1.Name = "T_Diamond_PO_Other1"
		Me.T_Diamond_PO_Other1.Size = New System.Drawing.Size(203, 22)
		Me.T_Diamond_PO_Other1.TabIndex = 19108
		'
		'Label147
		'
		Me.Label147.AutoSize = True
		Me.Label147.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label147.Location = New System.Drawing.Point(2711, 1238)
		Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label147.Name = "Label147"
		Me.Label147.Size = New System.Drawing.Size(166, 23)
		Me.Label147.TabIndex = 19107
		Me.Label147.Text = "Diamond PO Other1"
		'
		'Label146
		'
		Me.Label146.AutoSize = True
		Me.Label146.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label146.Location = New System.Drawing.Point(2180, 1244)
		Me.Label146.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label146.Name = "Label146"
		Me.Label146.Size = New System.Drawing.Size(273, 23)
		Me.Label146.TabIndex = 19105
		Me.Label146.Text = "Inventory_PO_Secondary_Currency"
		'
		'TG_Inventory_PO_Secondary_Currency
		'
		Me.TG_Inventory_PO_Secondary_Currency.Checked = False
		Me.TG_Inventory_PO_Secondary_Currency.Location = New System.Drawing.Point(2500, 1242)
		Me.TG_Inventory_PO_Secondary_Currency.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Inventory_PO_Secondary_Currency.Name = "TG_Inventory_PO_Secondary_Currency"
		Me.TG_Inventory_PO_Secondary_Currency.Size = New System.Drawing.Size(56, 25)
		Me.TG_Inventory_PO_Secondary_Currency.TabIndex = 19106
		'
		'B_Barcode_Label_Repairs
		'
		Me.B_Barcode_Label_Repairs.BackColor = System.Drawing.Color.Gray
		Me.B_Barcode_Label_Repairs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Barcode_Label_Repairs.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Barcode_Label_Repairs.FlatAppearance.BorderSize = 0
		Me.B_Barcode_Label_Repairs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Barcode_Label_Repairs.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Barcode_Label_Repairs.ForeColor = System.Drawing.Color.White
		Me.B_Barcode_Label_Repairs.Location = New System.Drawing.Point(2588, 1196)
		Me.B_Barcode_Label_Repairs.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Barcode_Label_Repairs.Name = "B_Barcode_Label_Repairs"
		Me.B_Barcode_Label_Repairs.Size = New System.Drawing.Size(90, 34)
		Me.B_Barcode_Label_Repairs.TabIndex = 19104
		Me.B_Barcode_Label_Repairs.Text = "UPDATE"
		Me.B_Barcode_Label_Repairs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Barcode_Label_Repairs.UseCompatibleTextRendering = True
		Me.B_Barcode_Label_Repairs.UseVisualStyleBackColor = True
		'
		'T_Barcode_Label_Repairs
		'
		Me.T_Barcode_Label_Repairs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Barcode_Label_Repairs.Location = New System.Drawing.Point(2367, 1201)
		Me.T_Barcode_Label_Repairs.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Barcode_Label_Repairs.Name = "T_Barcode_Label_Repairs"
		Me.T_Barcode_Label_Repairs.Size = New System.Drawing.Size(203, 22)
		Me.T_Barcode_Label_Repairs.TabIndex = 19103
		'
		'Label145
		'
		Me.Label145.AutoSize = True
		Me.Label145.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label145.Location = New System.Drawing.Point(2182, 1203)
		Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label145.Name = "Label145"
		Me.Label145.Size = New System.Drawing.Size(181, 23)
		Me.Label145.TabIndex = 19102
		Me.Label145.Text = "Barcode_Label_Repairs"
		'
		'Label144
		'
		Me.Label144.AutoSize = True
		Me.Label144.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label144.Location = New System.Drawing.Point(2180, 1166)
		Me.Label144.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label144.Name = "Label144"
		Me.Label144.Size = New System.Drawing.Size(220, 23)
		Me.Label144.TabIndex = 19100
		Me.Label144.Text = "Repair_Print_Tag_Automatic"
		'
		'TG_Repair_Print_Tag_Automatic
		'
		Me.TG_Repair_Print_Tag_Automatic.Checked = False
		Me.TG_Repair_Print_Tag_Automatic.Location = New System.Drawing.Point(2500, 1164)
		Me.TG_Repair_Print_Tag_Automatic.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Repair_Print_Tag_Automatic.Name = "TG_Repair_Print_Tag_Automatic"
		Me.TG_Repair_Print_Tag_Automatic.Size = New System.Drawing.Size(56, 25)
		Me.TG_Repair_Print_Tag_Automatic.TabIndex = 19101
		'
		'B_Images_Location
		'
		Me.B_Images_Location.BackColor = System.Drawing.Color.Gray
		Me.B_Images_Location.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Images_Location.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Images_Location.FlatAppearance.BorderSize = 0
		Me.B_Images_Location.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Images_Location.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Images_Location.ForeColor = System.Drawing.Color.White
		Me.B_Images_Location.Location = New System.Drawing.Point(2585, 1124)
		Me.B_Images_Location.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Images_Location.Name = "B_Images_Location"
		Me.B_Images_Location.Size = New System.Drawing.Size(90, 34)
		Me.B_Images_Location.TabIndex = 19099
		Me.B_Images_Location.Text = "UPDATE"
		Me.B_Images_Location.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Images_Location.UseCompatibleTextRendering = True
		Me.B_Images_Location.UseVisualStyleBackColor = True
		'
		'T_Images_Location
		'
		Me.T_Images_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Images_Location.Location = New System.Drawing.Point(2364, 1129)
		Me.T_Images_Location.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Images_Location.Name = "T_Images_Location"
		Me.T_Images_Location.Size = New System.Drawing.Size(203, 22)
		Me.T_Images_Location.TabIndex = 19098
		'
		'Label142
		'
		Me.Label142.AutoSize = True
		Me.Label142.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label142.Location = New System.Drawing.Point(2180, 1131)
		Me.Label142.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label142.Name = "Label142"
		Me.Label142.Size = New System.Drawing.Size(137, 23)
		Me.Label142.TabIndex = 19097
		Me.Label142.Text = "Images_Location"
		'
		'Label141
		'
		Me.Label141.AutoSize = True
		Me.Label141.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label141.Location = New System.Drawing.Point(2180, 1094)
		Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label141.Name = "Label141"
		Me.Label141.Size = New System.Drawing.Size(273, 23)
		Me.Label141.TabIndex = 19095
		Me.Label141.Text = "Production_Multiple_Qty_Handling"
		'
		'TG_Production_Multiple_Qty_Handling
		'
		Me.TG_Production_Multiple_Qty_Handling.Checked = False
		Me.TG_Production_Multiple_Qty_Handling.Location = New System.Drawing.Point(2498, 1092)
		Me.TG_Production_Multiple_Qty_Handling.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Production_Multiple_Qty_Handling.Name = "TG_Production_Multiple_Qty_Handling"
		Me.TG_Production_Multiple_Qty_Handling.Size = New System.Drawing.Size(56, 25)
		Me.TG_Production_Multiple_Qty_Handling.TabIndex = 19096
		'
		'Label140
		'
		Me.Label140.AutoSize = True
		Me.Label140.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label140.Location = New System.Drawing.Point(2180, 1054)
		Me.Label140.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label140.Name = "Label140"
		Me.Label140.Size = New System.Drawing.Size(230, 23)
		Me.Label140.TabIndex = 19093
		Me.Label140.Text = "Repair_Auto_Supp_Gold_Calc"
		'
		'TG_Repair_Auto_Supp_Gold_Calc
		'
		Me.TG_Repair_Auto_Supp_Gold_Calc.Checked = False
		Me.TG_Repair_Auto_Supp_Gold_Calc.Location = New System.Drawing.Point(2500, 1052)
		Me.TG_Repair_Auto_Supp_Gold_Calc.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Repair_Auto_Supp_Gold_Calc.Name = "TG_Repair_Auto_Supp_Gold_Calc"
		Me.TG_Repair_Auto_Supp_Gold_Calc.Size = New System.Drawing.Size(56, 25)
		Me.TG_Repair_Auto_Supp_Gold_Calc.TabIndex = 19094
		'
		'Label139
		'
		Me.Label139.AutoSize = True
		Me.Label139.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label139.Location = New System.Drawing.Point(402, 1511)
		Me.Label139.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label139.Name = "Label139"
		Me.Label139.Size = New System.Drawing.Size(209, 23)
		Me.Label139.TabIndex = 19091
		Me.Label139.Text = "Supplier_Default_Currency"
		'
		'TG_Supplier_Default_Currency
		'
		Me.TG_Supplier_Default_Currency.Checked = False
		Me.TG_Supplier_Default_Currency.Location = New System.Drawing.Point(699, 1510)
		Me.TG_Supplier_Default_Currency.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Supplier_Default_Currency.Name = "TG_Supplier_Default_Currency"
		Me.TG_Supplier_Default_Currency.Size = New System.Drawing.Size(56, 25)
		Me.TG_Supplier_Default_Currency.TabIndex = 19092
		'
		'Label138
		'
		Me.Label138.AutoSize = True
		Me.Label138.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label138.Location = New System.Drawing.Point(402, 1482)
		Me.Label138.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label138.Name = "Label138"
		Me.Label138.Size = New System.Drawing.Size(123, 23)
		Me.Label138.TabIndex = 19089
		Me.Label138.Text = "Single_Product"
		'
		'TG_Single_Product
		'
		Me.TG_Single_Product.Checked = False
		Me.TG_Single_Product.Location = New System.Drawing.Point(699, 1480)
		Me.TG_Single_Product.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Single_Product.Name = "TG_Single_Product"
		Me.TG_Single_Product.Size = New System.Drawing.Size(56, 25)
		Me.TG_Single_Product.TabIndex = 19090
		'
		'B_VAT_Type
		'
		Me.B_VAT_Type.BackColor = System.Drawing.Color.Gray
		Me.B_VAT_Type.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_VAT_Type.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_VAT_Type.FlatAppearance.BorderSize = 0
		Me.B_VAT_Type.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_VAT_Type.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_VAT_Type.ForeColor = System.Drawing.Color.White
		Me.B_VAT_Type.Location = New System.Drawing.Point(1814, 1196)
		Me.B_VAT_Type.Margin = New System.Windows.Forms.Padding(4)
		Me.B_VAT_Type.Name = "B_VAT_Type"
		Me.B_VAT_Type.Size = New System.Drawing.Size(90, 34)
		Me.B_VAT_Type.TabIndex = 19088
		Me.B_VAT_Type.Text = "UPDATE"
		Me.B_VAT_Type.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_VAT_Type.UseCompatibleTextRendering = True
		Me.B_VAT_Type.UseVisualStyleBackColor = True
		'
		'T_VAT_Type
		'
		Me.T_VAT_Type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_VAT_Type.Location = New System.Drawing.Point(1549, 1201)
		Me.T_VAT_Type.Margin = New System.Windows.Forms.Padding(4)
		Me.T_VAT_Type.Name = "T_VAT_Type"
		Me.T_VAT_Type.Size = New System.Drawing.Size(203, 22)
		Me.T_VAT_Type.TabIndex = 19087
		'
		'Label137
		'
		Me.Label137.AutoSize = True
		Me.Label137.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label137.Location = New System.Drawing.Point(1404, 1203)
		Me.Label137.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label137.Name = "Label137"
		Me.Label137.Size = New System.Drawing.Size(81, 23)
		Me.Label137.TabIndex = 19086
		Me.Label137.Text = "VAT_Type"
		'
		'Label135
		'
		Me.Label135.AutoSize = True
		Me.Label135.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label135.Location = New System.Drawing.Point(404, 1448)
		Me.Label135.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label135.Name = "Label135"
		Me.Label135.Size = New System.Drawing.Size(288, 23)
		Me.Label135.TabIndex = 19084
		Me.Label135.Text = "Inventory_Add_Deduct_Maintenance"
		'
		'TG_Inventory_Add_Deduct_Maintenance
		'
		Me.TG_Inventory_Add_Deduct_Maintenance.Checked = False
		Me.TG_Inventory_Add_Deduct_Maintenance.Location = New System.Drawing.Point(700, 1446)
		Me.TG_Inventory_Add_Deduct_Maintenance.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Inventory_Add_Deduct_Maintenance.Name = "TG_Inventory_Add_Deduct_Maintenance"
		Me.TG_Inventory_Add_Deduct_Maintenance.Size = New System.Drawing.Size(56, 25)
		Me.TG_Inventory_Add_Deduct_Maintenance.TabIndex = 19085
		'
		'Label134
		'
		Me.Label134.AutoSize = True
		Me.Label134.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label134.Location = New System.Drawing.Point(407, 1985)
		Me.Label134.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label134.Name = "Label134"
		Me.Label134.Size = New System.Drawing.Size(184, 23)
		Me.Label134.TabIndex = 19082
		Me.Label134.Text = "Repair_SMS_Automatic"
		'
		'TG_Repair_SMS_Automatic
		'
		Me.TG_Repair_SMS_Automatic.Checked = False
		Me.TG_Repair_SMS_Automatic.Location = New System.Drawing.Point(635, 1983)
		Me.TG_Repair_SMS_Automatic.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Repair_SMS_Automatic.Name = "TG_Repair_SMS_Automatic"
		Me.TG_Repair_SMS_Automatic.Size = New System.Drawing.Size(56, 25)
		Me.TG_Repair_SMS_Automatic.TabIndex = 19083
		'
		'B_Application_Location
		'
		Me.B_Application_Location.BackColor = System.Drawing.Color.Gray
		Me.B_Application_Location.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Application_Location.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Application_Location.FlatAppearance.BorderSize = 0
		Me.B_Application_Location.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Application_Location.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Application_Location.ForeColor = System.Drawing.Color.White
		Me.B_Application_Location.Location = New System.Drawing.Point(2025, 1431)
		Me.B_Application_Location.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Application_Location.Name = "B_Application_Location"
		Me.B_Application_Location.Size = New System.Drawing.Size(90, 34)
		Me.B_Application_Location.TabIndex = 19081
		Me.B_Application_Location.Text = "UPDATE"
		Me.B_Application_Location.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Application_Location.UseCompatibleTextRendering = True
		Me.B_Application_Location.UseVisualStyleBackColor = True
		'
		'T_Application_Location
		'
		Me.T_Application_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Application_Location.Location = New System.Drawing.Point(1772, 1436)
		Me.T_Application_Location.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Application_Location.Name = "T_Application_Location"
		Me.T_Application_Location.Size = New System.Drawing.Size(236, 22)
		Me.T_Application_Location.TabIndex = 19080
		'
		'Label133
		'
		Me.Label133.AutoSize = True
		Me.Label133.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label133.Location = New System.Drawing.Point(1484, 1438)
		Me.Label133.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label133.Name = "Label133"
		Me.Label133.Size = New System.Drawing.Size(168, 23)
		Me.Label133.TabIndex = 19079
		Me.Label133.Text = "Application_Location"
		'
		'Label132
		'
		Me.Label132.AutoSize = True
		Me.Label132.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label132.Location = New System.Drawing.Point(1724, 1046)
		Me.Label132.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label132.Name = "Label132"
		Me.Label132.Size = New System.Drawing.Size(112, 23)
		Me.Label132.TabIndex = 19077
		Me.Label132.Text = "Split_Charges"
		'
		'TG_Split_Charges
		'
		Me.TG_Split_Charges.Checked = False
		Me.TG_Split_Charges.Location = New System.Drawing.Point(1935, 1043)
		Me.TG_Split_Charges.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Split_Charges.Name = "TG_Split_Charges"
		Me.TG_Split_Charges.Size = New System.Drawing.Size(56, 25)
		Me.TG_Split_Charges.TabIndex = 19078
		'
		'B_Currency_Control
		'
		Me.B_Currency_Control.BackColor = System.Drawing.Color.Gray
		Me.B_Currency_Control.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Currency_Control.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Currency_Control.FlatAppearance.BorderSize = 0
		Me.B_Currency_Control.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Currency_Control.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Currency_Control.ForeColor = System.Drawing.Color.White
		Me.B_Currency_Control.Location = New System.Drawing.Point(1772, 1159)
		Me.B_Currency_Control.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Currency_Control.Name = "B_Currency_Control"
		Me.B_Currency_Control.Size = New System.Drawing.Size(90, 34)
		Me.B_Currency_Control.TabIndex = 19076
		Me.B_Currency_Control.Text = "UPDATE"
		Me.B_Currency_Control.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Currency_Control.UseCompatibleTextRendering = True
		Me.B_Currency_Control.UseVisualStyleBackColor = True
		'
		'T_Currency_Control
		'
		Me.T_Currency_Control.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Currency_Control.Location = New System.Drawing.Point(1553, 1164)
		Me.T_Currency_Control.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Currency_Control.Name = "T_Currency_Control"
		Me.T_Currency_Control.Size = New System.Drawing.Size(200, 22)
		Me.T_Currency_Control.TabIndex = 19075
		'
		'Label131
		'
		Me.Label131.AutoSize = True
		Me.Label131.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label131.Location = New System.Drawing.Point(1404, 1166)
		Me.Label131.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label131.Name = "Label131"
		Me.Label131.Size = New System.Drawing.Size(142, 23)
		Me.Label131.TabIndex = 19074
		Me.Label131.Text = "Currency_Control"
		'
		'B_Main_Currency_Label
		'
		Me.B_Main_Currency_Label.BackColor = System.Drawing.Color.Gray
		Me.B_Main_Currency_Label.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Main_Currency_Label.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Main_Currency_Label.FlatAppearance.BorderSize = 0
		Me.B_Main_Currency_Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Main_Currency_Label.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Main_Currency_Label.ForeColor = System.Drawing.Color.White
		Me.B_Main_Currency_Label.Location = New System.Drawing.Point(1771, 1120)
		Me.B_Main_Currency_Label.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Main_Currency_Label.Name = "B_Main_Currency_Label"
		Me.B_Main_Currency_Label.Size = New System.Drawing.Size(90, 34)
		Me.B_Main_Currency_Label.TabIndex = 19073
		Me.B_Main_Currency_Label.Text = "UPDATE"
		Me.B_Main_Currency_Label.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Main_Currency_Label.UseCompatibleTextRendering = True
		Me.B_Main_Currency_Label.UseVisualStyleBackColor = True
		'
		'T_Main_Currency_Label
		'
		Me.T_Main_Currency_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Main_Currency_Label.Location = New System.Drawing.Point(1686, 1126)
		Me.T_Main_Currency_Label.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Main_Currency_Label.Name = "T_Main_Currency_Label"
		Me.T_Main_Currency_Label.Size = New System.Drawing.Size(67, 22)
		Me.T_Main_Currency_Label.TabIndex = 19072
		'
		'Label130
		'
		Me.Label130.AutoSize = True
		Me.Label130.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label130.Location = New System.Drawing.Point(1403, 1127)
		Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label130.Name = "Label130"
		Me.Label130.Size = New System.Drawing.Size(170, 23)
		Me.Label130.TabIndex = 19071
		Me.Label130.Text = "Main_Currency_Label"
		'
		'B_Secondary_Currency_Label
		'
		Me.B_Secondary_Currency_Label.BackColor = System.Drawing.Color.Gray
		Me.B_Secondary_Currency_Label.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Secondary_Currency_Label.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Secondary_Currency_Label.FlatAppearance.BorderSize = 0
		Me.B_Secondary_Currency_Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Secondary_Currency_Label.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Secondary_Currency_Label.ForeColor = System.Drawing.Color.White
		Me.B_Secondary_Currency_Label.Location = New System.Drawing.Point(1771, 1082)
		Me.B_Secondary_Currency_Label.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Secondary_Currency_Label.Name = "B_Secondary_Currency_Label"
		Me.B_Secondary_Currency_Label.Size = New System.Drawing.Size(90, 34)
		Me.B_Secondary_Currency_Label.TabIndex = 19070
		Me.B_Secondary_Currency_Label.Text = "UPDATE"
		Me.B_Secondary_Currency_Label.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Secondary_Currency_Label.UseCompatibleTextRendering = True
		Me.B_Secondary_Currency_Label.UseVisualStyleBackColor = True
		'
		'T_Secondary_Currency_Label
		'
		Me.T_Secondary_Currency_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Secondary_Currency_Label.Location = New System.Drawing.Point(1686, 1087)
		Me.T_Secondary_Currency_Label.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Secondary_Currency_Label.Name = "T_Secondary_Currency_Label"
		Me.T_Secondary_Currency_Label.Size = New System.Drawing.Size(67, 22)
		Me.T_Secondary_Currency_Label.TabIndex = 19069
		'
		'Label129
		'
		Me.Label129.AutoSize = True
		Me.Label129.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label129.Location = New System.Drawing.Point(1403, 1089)
		Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label129.Name = "Label129"
		Me.Label129.Size = New System.Drawing.Size(211, 23)
		Me.Label129.TabIndex = 19068
		Me.Label129.Text = "Secondary_Currency_Label"
		'
		'Label128
		'
		Me.Label128.AutoSize = True
		Me.Label128.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label128.Location = New System.Drawing.Point(1403, 1054)
		Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label128.Name = "Label128"
		Me.Label128.Size = New System.Drawing.Size(228, 23)
		Me.Label128.TabIndex = 19066
		Me.Label128.Text = "Secondary_Currency_Feature"
		'
		'TG_Secondary_Currency_Feature
		'
		Me.TG_Secondary_Currency_Feature.Checked = False
		Me.TG_Secondary_Currency_Feature.Location = New System.Drawing.Point(1629, 1052)
		Me.TG_Secondary_Currency_Feature.Margin = New System.Windows.Forms.Padding(4)
		Me.TG_Secondary_Currency_Feature.Name = "TG_Secondary_Currency_Feature"
		Me.TG_Secondary_Currency_Feature.Size = New System.Drawing.Size(56, 25)
		Me.TG_Secondary_Currency_Feature.TabIndex = 19067
		'
		'B_Sales_Order_Inventory_Default
		'
		Me.B_Sales_Order_Inventory_Default.BackColor = System.Drawing.Color.Gray
		Me.B_Sales_Order_Inventory_Default.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.B_Sales_Order_Inventory_Default.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.B_Sales_Order_Inventory_Default.FlatAppearance.BorderSize = 0
		Me.B_Sales_Order_Inventory_Default.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.B_Sales_Order_Inventory_Default.Font = New System.Drawing.Font("Segoe UI", 9.75!)
		Me.B_Sales_Order_Inventory_Default.ForeColor = System.Drawing.Color.White
		Me.B_Sales_Order_Inventory_Default.Location = New System.Drawing.Point(2025, 1396)
		Me.B_Sales_Order_Inventory_Default.Margin = New System.Windows.Forms.Padding(4)
		Me.B_Sales_Order_Inventory_Default.Name = "B_Sales_Order_Inventory_Default"
		Me.B_Sales_Order_Inventory_Default.Size = New System.Drawing.Size(90, 34)
		Me.B_Sales_Order_Inventory_Default.TabIndex = 19065
		Me.B_Sales_Order_Inventory_Default.Text = "UPDATE"
		Me.B_Sales_Order_Inventory_Default.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.B_Sales_Order_Inventory_Default.UseCompatibleTextRendering = True
		Me.B_Sales_Order_Inventory_Default.UseVisualStyleBackColor = True
		'
		'T_Sales_Order_Inventory_Default
		'
		Me.T_Sales_Order_Inventory_Default.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.T_Sales_Order_Inventory_Default.Location = New System.Drawing.Point(1772, 1401)
		Me.T_Sales_Order_Inventory_Default.Margin = New System.Windows.Forms.Padding(4)
		Me.T_Sales_Order_Inventory_Default.Name = "T_Sales_Order_Inventory_Default"
		Me.T_Sales_Order_Inventory_Default.Size = New System.Drawing.Size(236, 22)
		Me.T_Sales_Order_Inventory_Default.TabIndex = 19064
		'
		'Label127
		'
		Me.Label127.AutoSize = True
		Me.Label127.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label127.Location = New System.Drawing.Point(1484, 1403)
		Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label127.Name = "Label127"
		Me.Label127.Size = New System.Drawing.Size(240, 23)
		Me.Label127.TabIndex = 19063
		Me.Label127.Text = "Sales_Order_Inventory_Default"
		'
		'Label126
		'
		Me.Label126.AutoSize = True
		Me.Label126.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label126.Location = New System.Drawing.Point(407, 1953)
		Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label126.Name = "Label126"
		Me.Label126.Size = New System.Drawing.Size(215, 23)
		Me.Label126.TabIndex = 19061
		Me.Label126.Text = "Client_Voucher_Extra_Copy"
		'
		'TG_Client_Voucher_Extra_Copy
		'
		Me.TG_Client_Voucher_Extra_Copy.Checked = False
		Me.TG_Client_Voucher_Extra_Copy.Location = New System.Drawing.Point(635, 1951)
	End Sub

End Class
