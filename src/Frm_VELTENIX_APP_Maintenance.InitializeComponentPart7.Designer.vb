Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.Label96.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(1400, 506)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(175, 23)
        Me.Label96.TabIndex = 18975
        Me.Label96.Text = "Repair Receipt Copies"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(409, 1222)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(215, 23)
        Me.Label95.TabIndex = 18973
        Me.Label95.Text = "Set Discount Sales Enabled"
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
        Me.B_Other_Stock_Cost_Price.Location = New System.Drawing.Point(1248, 830)
        Me.B_Other_Stock_Cost_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Other_Stock_Cost_Price.Name = "B_Other_Stock_Cost_Price"
        Me.B_Other_Stock_Cost_Price.Size = New System.Drawing.Size(90, 34)
        Me.B_Other_Stock_Cost_Price.TabIndex = 18972
        Me.B_Other_Stock_Cost_Price.Text = "UPDATE"
        Me.B_Other_Stock_Cost_Price.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Other_Stock_Cost_Price.UseCompatibleTextRendering = True
        Me.B_Other_Stock_Cost_Price.UseVisualStyleBackColor = True
        '
        'T_Other_Stock_Cost_Price
        '
        Me.T_Other_Stock_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other_Stock_Cost_Price.Location = New System.Drawing.Point(1164, 835)
        Me.T_Other_Stock_Cost_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Other_Stock_Cost_Price.Name = "T_Other_Stock_Cost_Price"
        Me.T_Other_Stock_Cost_Price.Size = New System.Drawing.Size(67, 22)
        Me.T_Other_Stock_Cost_Price.TabIndex = 18971
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(880, 838)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(180, 23)
        Me.Label94.TabIndex = 18970
        Me.Label94.Text = "Other Stock Cost Price"
        '
        'Button57
        '
        Me.Button57.BackColor = System.Drawing.Color.Gray
        Me.Button57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button57.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button57.FlatAppearance.BorderSize = 0
        Me.Button57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button57.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button57.ForeColor = System.Drawing.Color.White
        Me.Button57.Location = New System.Drawing.Point(2103, 328)
        Me.Button57.Margin = New System.Windows.Forms.Padding(4)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(90, 34)
        Me.Button57.TabIndex = 18969
        Me.Button57.Text = "UPDATE"
        Me.Button57.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button57.UseCompatibleTextRendering = True
        Me.Button57.UseVisualStyleBackColor = True
        '
        'T_Client_Image_Directory
        '
        Me.T_Client_Image_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Image_Directory.Location = New System.Drawing.Point(1788, 330)
        Me.T_Client_Image_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client_Image_Directory.Name = "T_Client_Image_Directory"
        Me.T_Client_Image_Directory.Size = New System.Drawing.Size(292, 22)
        Me.T_Client_Image_Directory.TabIndex = 18968
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(1535, 334)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(181, 23)
        Me.Label93.TabIndex = 18967
        Me.Label93.Text = "Client Image Directory"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(407, 1298)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(80, 23)
        Me.Label92.TabIndex = 18965
        Me.Label92.Text = "Client PV"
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
        Me.B_Exchange_Days.Location = New System.Drawing.Point(1247, 546)
        Me.B_Exchange_Days.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Exchange_Days.Name = "B_Exchange_Days"
        Me.B_Exchange_Days.Size = New System.Drawing.Size(90, 34)
        Me.B_Exchange_Days.TabIndex = 18964
        Me.B_Exchange_Days.Text = "UPDATE"
        Me.B_Exchange_Days.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Exchange_Days.UseCompatibleTextRendering = True
        Me.B_Exchange_Days.UseVisualStyleBackColor = True
        '
        'T_Exchange_Days
        '
        Me.T_Exchange_Days.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Exchange_Days.Location = New System.Drawing.Point(1161, 551)
        Me.T_Exchange_Days.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Exchange_Days.Name = "T_Exchange_Days"
        Me.T_Exchange_Days.Size = New System.Drawing.Size(67, 22)
        Me.T_Exchange_Days.TabIndex = 18963
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(877, 551)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(124, 23)
        Me.Label91.TabIndex = 18962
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
        Me.B_Stock_Type.Location = New System.Drawing.Point(1247, 506)
        Me.B_Stock_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Stock_Type.Name = "B_Stock_Type"
        Me.B_Stock_Type.Size = New System.Drawing.Size(90, 34)
        Me.B_Stock_Type.TabIndex = 18961
        Me.B_Stock_Type.Text = "UPDATE"
        Me.B_Stock_Type.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Stock_Type.UseCompatibleTextRendering = True
        Me.B_Stock_Type.UseVisualStyleBackColor = True
        '
        'T_Default_Stock_Type_PO_Gold
        '
        Me.T_Default_Stock_Type_PO_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Stock_Type_PO_Gold.Location = New System.Drawing.Point(1161, 511)
        Me.T_Default_Stock_Type_PO_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Default_Stock_Type_PO_Gold.Name = "T_Default_Stock_Type_PO_Gold"
        Me.T_Default_Stock_Type_PO_Gold.Size = New System.Drawing.Size(67, 22)
        Me.T_Default_Stock_Type_PO_Gold.TabIndex = 18960
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(877, 511)
        Me.Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(219, 23)
        Me.Label90.TabIndex = 18959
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
        Me.B_Cost_Stones.Location = New System.Drawing.Point(1247, 466)
        Me.B_Cost_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Cost_Stones.Name = "B_Cost_Stones"
        Me.B_Cost_Stones.Size = New System.Drawing.Size(90, 34)
        Me.B_Cost_Stones.TabIndex = 18958
        Me.B_Cost_Stones.Text = "UPDATE"
        Me.B_Cost_Stones.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Cost_Stones.UseCompatibleTextRendering = True
        Me.B_Cost_Stones.UseVisualStyleBackColor = True
        '
        'T_Cost_Stones
        '
        Me.T_Cost_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Stones.Location = New System.Drawing.Point(1161, 471)
        Me.T_Cost_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Stones.Name = "T_Cost_Stones"
        Me.T_Cost_Stones.Size = New System.Drawing.Size(67, 22)
        Me.T_Cost_Stones.TabIndex = 18957
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(877, 471)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(194, 23)
        Me.Label89.TabIndex = 18956
        Me.Label89.Text = "Default Cost Price Stone"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(407, 1257)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(116, 23)
        Me.Label88.TabIndex = 18954
        Me.Label88.Text = "Print Old Tags"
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
        Me.B_Settings_S_ID.Location = New System.Drawing.Point(1248, 713)
        Me.B_Settings_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Settings_S_ID.Name = "B_Settings_S_ID"
        Me.B_Settings_S_ID.Size = New System.Drawing.Size(90, 34)
        Me.B_Settings_S_ID.TabIndex = 18951
        Me.B_Settings_S_ID.Text = "UPDATE"
        Me.B_Settings_S_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Settings_S_ID.UseCompatibleTextRendering = True
        Me.B_Settings_S_ID.UseVisualStyleBackColor = True
        '
        'T_Settings_S_ID
        '
        Me.T_Settings_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Settings_S_ID.Location = New System.Drawing.Point(1164, 718)
        Me.T_Settings_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Settings_S_ID.Name = "T_Settings_S_ID"
        Me.T_Settings_S_ID.Size = New System.Drawing.Size(67, 22)
        Me.T_Settings_S_ID.TabIndex = 18950
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(880, 720)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(218, 23)
        Me.Label86.TabIndex = 18949
        Me.Label86.Text = "Settings Order Default S_ID"
        '
        'B_Sync_Directory
        '
        Me.B_Sync_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Sync_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sync_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Sync_Directory.FlatAppearance.BorderSize = 0
        Me.B_Sync_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sync_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Sync_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Sync_Directory.Location = New System.Drawing.Point(2103, 280)
        Me.B_Sync_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Sync_Directory.Name = "B_Sync_Directory"
        Me.B_Sync_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Sync_Directory.TabIndex = 18948
        Me.B_Sync_Directory.Text = "UPDATE"
        Me.B_Sync_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Sync_Directory.UseCompatibleTextRendering = True
        Me.B_Sync_Directory.UseVisualStyleBackColor = True
        '
        'T_Sync_Directory
        '
        Me.T_Sync_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sync_Directory.Location = New System.Drawing.Point(1788, 282)
        Me.T_Sync_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Sync_Directory.Name = "T_Sync_Directory"
        Me.T_Sync_Directory.Size = New System.Drawing.Size(292, 22)
        Me.T_Sync_Directory.TabIndex = 18947
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(1535, 286)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(119, 23)
        Me.Label85.TabIndex = 18946
        Me.Label85.Text = "Sync Directory"
        '
        'B_Target_DB
        '
        Me.B_Target_DB.BackColor = System.Drawing.Color.Gray
        Me.B_Target_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Target_DB.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Target_DB.FlatAppearance.BorderSize = 0
        Me.B_Target_DB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Target_DB.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Target_DB.ForeColor = System.Drawing.Color.White
        Me.B_Target_DB.Location = New System.Drawing.Point(2508, 388)
        Me.B_Target_DB.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Target_DB.Name = "B_Target_DB"
        Me.B_Target_DB.Size = New System.Drawing.Size(90, 34)
        Me.B_Target_DB.TabIndex = 18945
        Me.B_Target_DB.Text = "UPDATE"
        Me.B_Target_DB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Target_DB.UseCompatibleTextRendering = True
        Me.B_Target_DB.UseVisualStyleBackColor = True
        '
        'T_Target_DB
        '
        Me.T_Target_DB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Target_DB.Location = New System.Drawing.Point(2372, 393)
        Me.T_Target_DB.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Target_DB.Name = "T_Target_DB"
        Me.T_Target_DB.Size = New System.Drawing.Size(124, 22)
        Me.T_Target_DB.TabIndex = 18944
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(2230, 395)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(135, 23)
        Me.Label84.TabIndex = 18943
        Me.Label84.Text = "Target DB Name"
        '
        'B_Source_DB
        '
        Me.B_Source_DB.BackColor = System.Drawing.Color.Gray
        Me.B_Source_DB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Source_DB.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Source_DB.FlatAppearance.BorderSize = 0
        Me.B_Source_DB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Source_DB.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Source_DB.ForeColor = System.Drawing.Color.White
        Me.B_Source_DB.Location = New System.Drawing.Point(2507, 351)
        Me.B_Source_DB.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Source_DB.Name = "B_Source_DB"
        Me.B_Source_DB.Size = New System.Drawing.Size(90, 34)
        Me.B_Source_DB.TabIndex = 18942
        Me.B_Source_DB.Text = "UPDATE"
        Me.B_Source_DB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Source_DB.UseCompatibleTextRendering = True
        Me.B_Source_DB.UseVisualStyleBackColor = True
        '
        'T_Source_DB
        '
        Me.T_Source_DB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Source_DB.Location = New System.Drawing.Point(2372, 356)
        Me.T_Source_DB.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Source_DB.Name = "T_Source_DB"
        Me.T_Source_DB.Size = New System.Drawing.Size(124, 22)
        Me.T_Source_DB.TabIndex = 18941
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(2230, 358)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(140, 23)
        Me.Label83.TabIndex = 18940
        Me.Label83.Text = "Source DB Name"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(2228, 321)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(266, 23)
        Me.Label82.TabIndex = 18938
        Me.Label82.Text = "Export Warehouse Stock To Cloud"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(2228, 280)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(291, 23)
        Me.Label81.TabIndex = 18936
        Me.Label81.Text = "Import Warehouse Stock From Cloud"
        '
        'B_Default_Warehouse
        '
        Me.B_Default_Warehouse.BackColor = System.Drawing.Color.Gray
        Me.B_Default_Warehouse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Default_Warehouse.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Default_Warehouse.FlatAppearance.BorderSize = 0
        Me.B_Default_Warehouse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Default_Warehouse.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Default_Warehouse.ForeColor = System.Drawing.Color.White
        Me.B_Default_Warehouse.Location = New System.Drawing.Point(748, 115)
        Me.B_Default_Warehouse.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Default_Warehouse.Name = "B_Default_Warehouse"
        Me.B_Default_Warehouse.Size = New System.Drawing.Size(90, 34)
        Me.B_Default_Warehouse.TabIndex = 18935
        Me.B_Default_Warehouse.Text = "UPDATE"
        Me.B_Default_Warehouse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Default_Warehouse.UseCompatibleTextRendering = True
        Me.B_Default_Warehouse.UseVisualStyleBackColor = True
        '
        'T_Default_Warehouse
        '
        Me.T_Default_Warehouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Warehouse.Location = New System.Drawing.Point(571, 120)
        Me.T_Default_Warehouse.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Default_Warehouse.Name = "T_Default_Warehouse"
        Me.T_Default_Warehouse.Size = New System.Drawing.Size(159, 22)
        Me.T_Default_Warehouse.TabIndex = 18934
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(407, 121)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(155, 23)
        Me.Label80.TabIndex = 18933
        Me.Label80.Text = "Default Warehouse"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(882, 1035)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(185, 23)
        Me.Label79.TabIndex = 18931
        Me.Label79.Text = "Print Payment Voucher"
        '
        'B_Instance
        '
        Me.B_Instance.BackColor = System.Drawing.Color.Gray
        Me.B_Instance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Instance.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Instance.FlatAppearance.BorderSize = 0
        Me.B_Instance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Instance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Instance.ForeColor = System.Drawing.Color.White
        Me.B_Instance.Location = New System.Drawing.Point(748, 75)
        Me.B_Instance.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Instance.Name = "B_Instance"
        Me.B_Instance.Size = New System.Drawing.Size(90, 34)
        Me.B_Instance.TabIndex = 18930
        Me.B_Instance.Text = "UPDATE"
        Me.B_Instance.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Instance.UseCompatibleTextRendering = True
        Me.B_Instance.UseVisualStyleBackColor = True
        '
        'T_Instance
        '
        Me.T_Instance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Instance.Location = New System.Drawing.Point(504, 80)
        Me.T_Instance.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Instance.Name = "T_Instance"
        Me.T_Instance.Size = New System.Drawing.Size(225, 22)
        Me.T_Instance.TabIndex = 18929
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(407, 81)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(74, 23)
        Me.Label78.TabIndex = 18928
        Me.Label78.Text = "Instance"
        '
        'B_Server
        '
        Me.B_Server.BackColor = System.Drawing.Color.Gray
        Me.B_Server.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Server.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Server.FlatAppearance.BorderSize = 0
        Me.B_Server.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Server.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Server.ForeColor = System.Drawing.Color.White
        Me.B_Server.Location = New System.Drawing.Point(748, 31)
        Me.B_Server.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Server.Name = "B_Server"
        Me.B_Server.Size = New System.Drawing.Size(90, 34)
        Me.B_Server.TabIndex = 18927
        Me.B_Server.Text = "UPDATE"
        Me.B_Server.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Server.UseCompatibleTextRendering = True
        Me.B_Server.UseVisualStyleBackColor = True
        '
        'T_Server
        '
        Me.T_Server.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Server.Location = New System.Drawing.Point(504, 36)
        Me.T_Server.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Server.Name = "T_Server"
        Me.T_Server.Size = New System.Drawing.Size(225, 22)
        Me.T_Server.TabIndex = 18926
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(407, 38)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(57, 23)
        Me.Label77.TabIndex = 18925
        Me.Label77.Text = "Server"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(407, 1178)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(173, 23)
        Me.Label76.TabIndex = 18923
        Me.Label76.Text = "Skip Price Calculation"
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
        Me.B_Tenant.Location = New System.Drawing.Point(1248, 790)
        Me.B_Tenant.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Tenant.Name = "B_Tenant"
        Me.B_Tenant.Size = New System.Drawing.Size(90, 34)
        Me.B_Tenant.TabIndex = 18922
        Me.B_Tenant.Text = "UPDATE"
        Me.B_Tenant.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Tenant.UseCompatibleTextRendering = True
        Me.B_Tenant.UseVisualStyleBackColor = True
        '
        'T_Tenant
        '
        Me.T_Tenant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Tenant.Location = New System.Drawing.Point(1164, 794)
        Me.T_Tenant.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Tenant.Name = "T_Tenant"
        Me.T_Tenant.Size = New System.Drawing.Size(67, 22)
        Me.T_Tenant.TabIndex = 18921
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(880, 796)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(61, 23)
        Me.Label75.TabIndex = 18920
        Me.Label75.Text = "Tenant"
        '
        'B_Settings_SMS
        '
        Me.B_Settings_SMS.BackColor = System.Drawing.Color.Gray
        Me.B_Settings_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Settings_SMS.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Settings_SMS.FlatAppearance.BorderSize = 0
        Me.B_Settings_SMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Settings_SMS.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Settings_SMS.ForeColor = System.Drawing.Color.White
        Me.B_Settings_SMS.Location = New System.Drawing.Point(3014, 687)
        Me.B_Settings_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Settings_SMS.Name = "B_Settings_SMS"
        Me.B_Settings_SMS.Size = New System.Drawing.Size(90, 34)
        Me.B_Settings_SMS.TabIndex = 18919
        Me.B_Settings_SMS.Text = "UPDATE"
        Me.B_Settings_SMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Settings_SMS.UseCompatibleTextRendering = True
        Me.B_Settings_SMS.UseVisualStyleBackColor = True
        '
        'T_Settings_SMS
        '
        Me.T_Settings_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Settings_SMS.Location = New System.Drawing.Point(2796, 686)
        Me.T_Settings_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Settings_SMS.Multiline = True
        Me.T_Settings_SMS.Name = "T_Settings_SMS"
        Me.T_Settings_SMS.Size = New System.Drawing.Size(198, 73)
        Me.T_Settings_SMS.TabIndex = 18918
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(2679, 687)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(109, 23)
        Me.Label74.TabIndex = 18917
        Me.Label74.Text = "Settings SMS"
        '
        'B_Polsih_SMS
        '
        Me.B_Polsih_SMS.BackColor = System.Drawing.Color.Gray
        Me.B_Polsih_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Polsih_SMS.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Polsih_SMS.FlatAppearance.BorderSize = 0
        Me.B_Polsih_SMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Polsih_SMS.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Polsih_SMS.ForeColor = System.Drawing.Color.White
        Me.B_Polsih_SMS.Location = New System.Drawing.Point(3014, 606)
        Me.B_Polsih_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Polsih_SMS.Name = "B_Polsih_SMS"
        Me.B_Polsih_SMS.Size = New System.Drawing.Size(90, 34)
        Me.B_Polsih_SMS.TabIndex = 18916
        Me.B_Polsih_SMS.Text = "UPDATE"
        Me.B_Polsih_SMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Polsih_SMS.UseCompatibleTextRendering = True
        Me.B_Polsih_SMS.UseVisualStyleBackColor = True
        '
        'T_Polish_SMS
        '
        Me.T_Polish_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish_SMS.Location = New System.Drawing.Point(2796, 604)
        Me.T_Polish_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Polish_SMS.Multiline = True
        Me.T_Polish_SMS.Name = "T_Polish_SMS"
        Me.T_Polish_SMS.Size = New System.Drawing.Size(198, 73)
        Me.T_Polish_SMS.TabIndex = 18915
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(2679, 606)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(92, 23)
        Me.Label73.TabIndex = 18914
        Me.Label73.Text = "Polish SMS"
        '
        'B_Settings_Image_Directory
        '
        Me.B_Settings_Image_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Settings_Image_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Settings_Image_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Settings_Image_Directory.FlatAppearance.BorderSize = 0
        Me.B_Settings_Image_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Settings_Image_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Settings_Image_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Settings_Image_Directory.Location = New System.Drawing.Point(2103, 240)
        Me.B_Settings_Image_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Settings_Image_Directory.Name = "B_Settings_Image_Directory"
        Me.B_Settings_Image_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Settings_Image_Directory.TabIndex = 18913
        Me.B_Settings_Image_Directory.Text = "UPDATE"
        Me.B_Settings_Image_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Settings_Image_Directory.UseCompatibleTextRendering = True
        Me.B_Settings_Image_Directory.UseVisualStyleBackColor = True
        '
        'T_Settings_Image_Directory
        '
        Me.T_Settings_Image_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Settings_Image_Directory.Location = New System.Drawing.Point(1788, 242)
        Me.T_Settings_Image_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Settings_Image_Directory.Name = "T_Settings_Image_Directory"
        Me.T_Settings_Image_Directory.Size = New System.Drawing.Size(292, 22)
        Me.T_Settings_Image_Directory.TabIndex = 18912
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(1535, 244)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(198, 23)
        Me.Label72.TabIndex = 18911
        Me.Label72.Text = "Settings Image Directory"
        '
        'B_SMS3
        '
        Me.B_SMS3.BackColor = System.Drawing.Color.Gray
        Me.B_SMS3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS3.FlatAppearance.BorderSize = 0
        Me.B_SMS3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS3.ForeColor = System.Drawing.Color.White
        Me.B_SMS3.Location = New System.Drawing.Point(3012, 516)
        Me.B_SMS3.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS3.Name = "B_SMS3"
        Me.B_SMS3.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS3.TabIndex = 18907
        Me.B_SMS3.Text = "UPDATE"
        Me.B_SMS3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS3.UseCompatibleTextRendering = True
        Me.B_SMS3.UseVisualStyleBackColor = True
        '
        'T_SMS3
        '
        Me.T_SMS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS3.Location = New System.Drawing.Point(2796, 514)
        Me.T_SMS3.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS3.Multiline = True
        Me.T_SMS3.Name = "T_SMS3"
        Me.T_SMS3.Size = New System.Drawing.Size(198, 73)
        Me.T_SMS3.TabIndex = 18906
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(2710, 516)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(52, 23)
        Me.Label70.TabIndex = 18905
        Me.Label70.Text = "SMS3"
        '
        'B_SMS2
        '
        Me.B_SMS2.BackColor = System.Drawing.Color.Gray
        Me.B_SMS2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS2.FlatAppearance.BorderSize = 0
        Me.B_SMS2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS2.ForeColor = System.Drawing.Color.White
        Me.B_SMS2.Location = New System.Drawing.Point(3012, 432)
        Me.B_SMS2.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS2.Name = "B_SMS2"
        Me.B_SMS2.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS2.TabIndex = 18904
        Me.B_SMS2.Text = "UPDATE"
        Me.B_SMS2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS2.UseCompatibleTextRendering = True
        Me.B_SMS2.UseVisualStyleBackColor = True
        '
        'T_SMS2
        '
        Me.T_SMS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS2.Location = New System.Drawing.Point(2795, 428)
        Me.T_SMS2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS2.Multiline = True
        Me.T_SMS2.Name = "T_SMS2"
        Me.T_SMS2.Size = New System.Drawing.Size(198, 73)
        Me.T_SMS2.TabIndex = 18903
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(2710, 432)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(52, 23)
        Me.Label69.TabIndex = 18902
        Me.Label69.Text = "SMS2"
        '
        'B_SMS1
        '
        Me.B_SMS1.BackColor = System.Drawing.Color.Gray
        Me.B_SMS1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS1.FlatAppearance.BorderSize = 0
        Me.B_SMS1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS1.ForeColor = System.Drawing.Color.White
        Me.B_SMS1.Location = New System.Drawing.Point(3012, 347)
        Me.B_SMS1.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS1.Name = "B_SMS1"
        Me.B_SMS1.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS1.TabIndex = 18901
        Me.B_SMS1.Text = "UPDATE"
        Me.B_SMS1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS1.UseCompatibleTextRendering = True
        Me.B_SMS1.UseVisualStyleBackColor = True
        '
        'T_SMS1
        '
        Me.T_SMS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS1.Location = New System.Drawing.Point(2793, 345)
        Me.T_SMS1.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS1.Multiline = True
        Me.T_SMS1.Name = "T_SMS1"
        Me.T_SMS1.Size = New System.Drawing.Size(198, 73)
        Me.T_SMS1.TabIndex = 18900
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(2710, 347)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(52, 23)
        Me.Label68.TabIndex = 18899
        Me.Label68.Text = "SMS1"
        '
        'B_SMS3_Name
        '
        Me.B_SMS3_Name.BackColor = System.Drawing.Color.Gray
        Me.B_SMS3_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS3_Name.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS3_Name.FlatAppearance.BorderSize = 0
        Me.B_SMS3_Name.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS3_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS3_Name.ForeColor = System.Drawing.Color.White
        Me.B_SMS3_Name.Location = New System.Drawing.Point(2564, 521)
        Me.B_SMS3_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS3_Name.Name = "B_SMS3_Name"
        Me.B_SMS3_Name.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS3_Name.TabIndex = 18898
        Me.B_SMS3_Name.Text = "UPDATE"
        Me.B_SMS3_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS3_Name.UseCompatibleTextRendering = True
        Me.B_SMS3_Name.UseVisualStyleBackColor = True
        '
        'T_SMS3_Name
        '
        Me.T_SMS3_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS3_Name.Location = New System.Drawing.Point(2348, 526)
        Me.T_SMS3_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS3_Name.Name = "T_SMS3_Name"
        Me.T_SMS3_Name.Size = New System.Drawing.Size(198, 22)
        Me.T_SMS3_Name.TabIndex = 18897
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(2230, 528)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(103, 23)
        Me.Label67.TabIndex = 18896
        Me.Label67.Text = "SMS3 Name"
        '
        'B_SMS2_Name
        '
        Me.B_SMS2_Name.BackColor = System.Drawing.Color.Gray
        Me.B_SMS2_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS2_Name.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS2_Name.FlatAppearance.BorderSize = 0
        Me.B_SMS2_Name.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS2_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS2_Name.ForeColor = System.Drawing.Color.White
        Me.B_SMS2_Name.Location = New System.Drawing.Point(2564, 478)
        Me.B_SMS2_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS2_Name.Name = "B_SMS2_Name"
        Me.B_SMS2_Name.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS2_Name.TabIndex = 18895
        Me.B_SMS2_Name.Text = "UPDATE"
        Me.B_SMS2_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS2_Name.UseCompatibleTextRendering = True
        Me.B_SMS2_Name.UseVisualStyleBackColor = True
        '
        'T_SMS2_Name
        '
        Me.T_SMS2_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS2_Name.Location = New System.Drawing.Point(2348, 483)
        Me.T_SMS2_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS2_Name.Name = "T_SMS2_Name"
        Me.T_SMS2_Name.Size = New System.Drawing.Size(198, 22)
        Me.T_SMS2_Name.TabIndex = 18894
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(2230, 486)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(103, 23)
        Me.Label66.TabIndex = 18893
        Me.Label66.Text = "SMS2 Name"
        '
        'B_SMS1_Name
        '
        Me.B_SMS1_Name.BackColor = System.Drawing.Color.Gray
        Me.B_SMS1_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS1_Name.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS1_Name.FlatAppearance.BorderSize = 0
        Me.B_SMS1_Name.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS1_Name.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS1_Name.ForeColor = System.Drawing.Color.White
        Me.B_SMS1_Name.Location = New System.Drawing.Point(2564, 435)
        Me.B_SMS1_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS1_Name.Name = "B_SMS1_Name"
        Me.B_SMS1_Name.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS1_Name.TabIndex = 18892
        Me.B_SMS1_Name.Text = "UPDATE"
        Me.B_SMS1_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS1_Name.UseCompatibleTextRendering = True
        Me.B_SMS1_Name.UseVisualStyleBackColor = True
        '
        'T_SMS1_Name
        '
        Me.T_SMS1_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS1_Name.Location = New System.Drawing.Point(2348, 440)
        Me.T_SMS1_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS1_Name.Name = "T_SMS1_Name"
        Me.T_SMS1_Name.Size = New System.Drawing.Size(198, 22)
        Me.T_SMS1_Name.TabIndex = 18891
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(2230, 442)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(103, 23)
        Me.Label65.TabIndex = 18890
        Me.Label65.Text = "SMS1 Name"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(407, 1138)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(199, 23)
        Me.Label64.TabIndex = 18888
        Me.Label64.Text = "Sales Oder RV automatic"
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
        Me.B_Highlight.Location = New System.Drawing.Point(1248, 750)
        Me.B_Highlight.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Highlight.Name = "B_Highlight"
        Me.B_Highlight.Size = New System.Drawing.Size(90, 34)
        Me.B_Highlight.TabIndex = 18887
        Me.B_Highlight.Text = "UPDATE"
        Me.B_Highlight.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Highlight.UseCompatibleTextRendering = True
        Me.B_Highlight.UseVisualStyleBackColor = True
        '
        'T_Highlight
        '
        Me.T_Highlight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Highlight.Location = New System.Drawing.Point(1164, 755)
        Me.T_Highlight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Highlight.Name = "T_Highlight"
        Me.T_Highlight.Size = New System.Drawing.Size(67, 22)
        Me.T_Highlight.TabIndex = 18886
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(880, 758)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(223, 23)
        Me.Label63.TabIndex = 18885
        Me.Label63.Text = "Repair Order Highlight Days"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(407, 1094)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(221, 23)
        Me.Label62.TabIndex = 18883
        Me.Label62.Text = "Bulk Item Labor Selling Null"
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
        Me.B_Repair_S_ID.Location = New System.Drawing.Point(1248, 675)
        Me.B_Repair_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Repair_S_ID.Name = "B_Repair_S_ID"
        Me.B_Repair_S_ID.Size = New System.Drawing.Size(90, 34)
        Me.B_Repair_S_ID.TabIndex = 18882
        Me.B_Repair_S_ID.Text = "UPDATE"
        Me.B_Repair_S_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Repair_S_ID.UseCompatibleTextRendering = True
        Me.B_Repair_S_ID.UseVisualStyleBackColor = True
        '
        'T_Repair_S_ID
        '
        Me.T_Repair_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Repair_S_ID.Location = New System.Drawing.Point(1164, 680)
        Me.T_Repair_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Repair_S_ID.Name = "T_Repair_S_ID"
        Me.T_Repair_S_ID.Size = New System.Drawing.Size(67, 22)
        Me.T_Repair_S_ID.TabIndex = 18881
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(880, 682)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(205, 23)
        Me.Label61.TabIndex = 18880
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
        Me.B_Prod_S_ID.Location = New System.Drawing.Point(1248, 630)
        Me.B_Prod_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Prod_S_ID.Name = "B_Prod_S_ID"
        Me.B_Prod_S_ID.Size = New System.Drawing.Size(90, 34)
        Me.B_Prod_S_ID.TabIndex = 18879
        Me.B_Prod_S_ID.Text = "UPDATE"
        Me.B_Prod_S_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Prod_S_ID.UseCompatibleTextRendering = True
        Me.B_Prod_S_ID.UseVisualStyleBackColor = True
        '
        'T_Prod_S_ID
        '
        Me.T_Prod_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prod_S_ID.Location = New System.Drawing.Point(1164, 635)
        Me.T_Prod_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Prod_S_ID.Name = "T_Prod_S_ID"
        Me.T_Prod_S_ID.Size = New System.Drawing.Size(67, 22)
        Me.T_Prod_S_ID.TabIndex = 18878
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(880, 638)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(241, 23)
        Me.Label60.TabIndex = 18877
        Me.Label60.Text = "Production Order Default S_ID"
        '
        'B_Special_Order
        '
        Me.B_Special_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Special_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Special_Order.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Special_Order.FlatAppearance.BorderSize = 0
        Me.B_Special_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Special_Order.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Special_Order.ForeColor = System.Drawing.Color.White
        Me.B_Special_Order.Location = New System.Drawing.Point(2103, 190)
        Me.B_Special_Order.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Special_Order.Name = "B_Special_Order"
        Me.B_Special_Order.Size = New System.Drawing.Size(90, 34)
        Me.B_Special_Order.TabIndex = 18876
        Me.B_Special_Order.Text = "UPDATE"
        Me.B_Special_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Special_Order.UseCompatibleTextRendering = True
        Me.B_Special_Order.UseVisualStyleBackColor = True
        '
        'T_Special_Order_Directory
        '
        Me.T_Special_Order_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Special_Order_Directory.Location = New System.Drawing.Point(1788, 192)
        Me.T_Special_Order_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Special_Order_Directory.Name = "T_Special_Order_Directory"
        Me.T_Special_Order_Directory.Size = New System.Drawing.Size(292, 22)
        Me.T_Special_Order_Directory.TabIndex = 18875
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(1540, 194)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(186, 23)
        Me.Label59.TabIndex = 18874
        Me.Label59.Text = "Special Order Directory"
        '
        'B_User_Directory
        '
        Me.B_User_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_User_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_User_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_User_Directory.FlatAppearance.BorderSize = 0
        Me.B_User_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_User_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_User_Directory.ForeColor = System.Drawing.Color.White
        Me.B_User_Directory.Location = New System.Drawing.Point(2103, 139)
        Me.B_User_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_User_Directory.Name = "B_User_Directory"
        Me.B_User_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_User_Directory.TabIndex = 18871
        Me.B_User_Directory.Text = "UPDATE"
        Me.B_User_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_User_Directory.UseCompatibleTextRendering = True
        Me.B_User_Directory.UseVisualStyleBackColor = True
        '
        'T_User_Directory
        '
        Me.T_User_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_User_Directory.Location = New System.Drawing.Point(1788, 142)
        Me.T_User_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_User_Directory.Name = "T_User_Directory"
        Me.T_User_Directory.Size = New System.Drawing.Size(292, 22)
        Me.T_User_Directory.TabIndex = 18870
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(1540, 143)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(118, 23)
        Me.Label57.TabIndex = 18869
        Me.Label57.Text = "User Directory"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(407, 1054)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(205, 23)
        Me.Label56.TabIndex = 18867
        Me.Label56.Text = "Attendance Management"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(408, 1019)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(153, 23)
        Me.Label55.TabIndex = 18865
        Me.Label55.Text = "Finger Print Access"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(408, 985)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(192, 23)
        Me.Label54.TabIndex = 18863
        Me.Label54.Text = "Repair Serial Mandatory"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(406, 945)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(182, 23)
        Me.Label53.TabIndex = 18861
        Me.Label53.Text = "Repair Service Enabled"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(882, 1114)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(175, 23)
        Me.Label52.TabIndex = 18859
        Me.Label52.Text = "Print Receipt Voucher"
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
        Me.B_Margin_Profit.Location = New System.Drawing.Point(1245, 427)
        Me.B_Margin_Profit.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Margin_Profit.Name = "B_Margin_Profit"
    End Sub

End Class
