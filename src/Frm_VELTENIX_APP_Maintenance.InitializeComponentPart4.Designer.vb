Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'B_Production_Order_Directory
        '
        Me.B_Production_Order_Directory.FlatAppearance.BorderSize = 0
        Me.B_Production_Order_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Production_Order_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Production_Order_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Production_Order_Directory.Location = New System.Drawing.Point(1370, 1640)
        Me.B_Production_Order_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Production_Order_Directory.Name = "B_Production_Order_Directory"
        Me.B_Production_Order_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Production_Order_Directory.TabIndex = 19259
        Me.B_Production_Order_Directory.Text = "UPDATE"
        Me.B_Production_Order_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Production_Order_Directory.UseCompatibleTextRendering = True
        Me.B_Production_Order_Directory.UseVisualStyleBackColor = True
        '
        'T_Production_Order_Directory
        '
        Me.T_Production_Order_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Production_Order_Directory.Location = New System.Drawing.Point(1116, 1645)
        Me.T_Production_Order_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Production_Order_Directory.Name = "T_Production_Order_Directory"
        Me.T_Production_Order_Directory.Size = New System.Drawing.Size(236, 22)
        Me.T_Production_Order_Directory.TabIndex = 19258
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.Location = New System.Drawing.Point(914, 1650)
        Me.Label201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(221, 23)
        Me.Label201.TabIndex = 19257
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
        Me.B_Barcode_Label_Production.Location = New System.Drawing.Point(1370, 1605)
        Me.B_Barcode_Label_Production.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Barcode_Label_Production.Name = "B_Barcode_Label_Production"
        Me.B_Barcode_Label_Production.Size = New System.Drawing.Size(90, 34)
        Me.B_Barcode_Label_Production.TabIndex = 19256
        Me.B_Barcode_Label_Production.Text = "UPDATE"
        Me.B_Barcode_Label_Production.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Label_Production.UseCompatibleTextRendering = True
        Me.B_Barcode_Label_Production.UseVisualStyleBackColor = True
        '
        'T_Barcode_Label_Production
        '
        Me.T_Barcode_Label_Production.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Label_Production.Location = New System.Drawing.Point(1116, 1610)
        Me.T_Barcode_Label_Production.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode_Label_Production.Name = "T_Barcode_Label_Production"
        Me.T_Barcode_Label_Production.Size = New System.Drawing.Size(236, 22)
        Me.T_Barcode_Label_Production.TabIndex = 19255
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.Location = New System.Drawing.Point(914, 1615)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(210, 23)
        Me.Label200.TabIndex = 19254
        Me.Label200.Text = "Barcode_Label_Production"
        '
        'B_Barcode_Label_Diamond2
        '
        Me.B_Barcode_Label_Diamond2.BackColor = System.Drawing.Color.Gray
        Me.B_Barcode_Label_Diamond2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Barcode_Label_Diamond2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Barcode_Label_Diamond2.FlatAppearance.BorderSize = 0
        Me.B_Barcode_Label_Diamond2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Barcode_Label_Diamond2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Barcode_Label_Diamond2.ForeColor = System.Drawing.Color.White
        Me.B_Barcode_Label_Diamond2.Location = New System.Drawing.Point(1370, 1565)
        Me.B_Barcode_Label_Diamond2.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Barcode_Label_Diamond2.Name = "B_Barcode_Label_Diamond2"
        Me.B_Barcode_Label_Diamond2.Size = New System.Drawing.Size(90, 34)
        Me.B_Barcode_Label_Diamond2.TabIndex = 19253
        Me.B_Barcode_Label_Diamond2.Text = "UPDATE"
        Me.B_Barcode_Label_Diamond2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Label_Diamond2.UseCompatibleTextRendering = True
        Me.B_Barcode_Label_Diamond2.UseVisualStyleBackColor = True
        '
        'T_Barcode_Label_Diamond2
        '
        Me.T_Barcode_Label_Diamond2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Label_Diamond2.Location = New System.Drawing.Point(1116, 1570)
        Me.T_Barcode_Label_Diamond2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode_Label_Diamond2.Name = "T_Barcode_Label_Diamond2"
        Me.T_Barcode_Label_Diamond2.Size = New System.Drawing.Size(236, 22)
        Me.T_Barcode_Label_Diamond2.TabIndex = 19252
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.Location = New System.Drawing.Point(914, 1575)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(205, 23)
        Me.Label199.TabIndex = 19251
        Me.Label199.Text = "Barcode_Label_Diamond2"
        '
        'B_Barcode_Label_Diamond
        '
        Me.B_Barcode_Label_Diamond.BackColor = System.Drawing.Color.Gray
        Me.B_Barcode_Label_Diamond.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Barcode_Label_Diamond.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Barcode_Label_Diamond.FlatAppearance.BorderSize = 0
        Me.B_Barcode_Label_Diamond.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Barcode_Label_Diamond.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Barcode_Label_Diamond.ForeColor = System.Drawing.Color.White
        Me.B_Barcode_Label_Diamond.Location = New System.Drawing.Point(1370, 1524)
        Me.B_Barcode_Label_Diamond.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Barcode_Label_Diamond.Name = "B_Barcode_Label_Diamond"
        Me.B_Barcode_Label_Diamond.Size = New System.Drawing.Size(90, 34)
        Me.B_Barcode_Label_Diamond.TabIndex = 19250
        Me.B_Barcode_Label_Diamond.Text = "UPDATE"
        Me.B_Barcode_Label_Diamond.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Label_Diamond.UseCompatibleTextRendering = True
        Me.B_Barcode_Label_Diamond.UseVisualStyleBackColor = True
        '
        'T_Barcode_Label_Diamond
        '
        Me.T_Barcode_Label_Diamond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Label_Diamond.Location = New System.Drawing.Point(1116, 1529)
        Me.T_Barcode_Label_Diamond.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode_Label_Diamond.Name = "T_Barcode_Label_Diamond"
        Me.T_Barcode_Label_Diamond.Size = New System.Drawing.Size(236, 22)
        Me.T_Barcode_Label_Diamond.TabIndex = 19249
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(913, 1534)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(196, 23)
        Me.Label198.TabIndex = 19248
        Me.Label198.Text = "Barcode_Label_Diamond"
        '
        'B_Barcode_Label_Stone
        '
        Me.B_Barcode_Label_Stone.BackColor = System.Drawing.Color.Gray
        Me.B_Barcode_Label_Stone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Barcode_Label_Stone.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Barcode_Label_Stone.FlatAppearance.BorderSize = 0
        Me.B_Barcode_Label_Stone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Barcode_Label_Stone.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Barcode_Label_Stone.ForeColor = System.Drawing.Color.White
        Me.B_Barcode_Label_Stone.Location = New System.Drawing.Point(1370, 1486)
        Me.B_Barcode_Label_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Barcode_Label_Stone.Name = "B_Barcode_Label_Stone"
        Me.B_Barcode_Label_Stone.Size = New System.Drawing.Size(90, 34)
        Me.B_Barcode_Label_Stone.TabIndex = 19247
        Me.B_Barcode_Label_Stone.Text = "UPDATE"
        Me.B_Barcode_Label_Stone.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Label_Stone.UseCompatibleTextRendering = True
        Me.B_Barcode_Label_Stone.UseVisualStyleBackColor = True
        '
        'T_Barcode_Label_Stone
        '
        Me.T_Barcode_Label_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Label_Stone.Location = New System.Drawing.Point(1116, 1491)
        Me.T_Barcode_Label_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode_Label_Stone.Name = "T_Barcode_Label_Stone"
        Me.T_Barcode_Label_Stone.Size = New System.Drawing.Size(236, 22)
        Me.T_Barcode_Label_Stone.TabIndex = 19246
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(914, 1500)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(169, 23)
        Me.Label197.TabIndex = 19245
        Me.Label197.Text = "Barcode_Label_Stone"
        '
        'B_Barcode_Label
        '
        Me.B_Barcode_Label.BackColor = System.Drawing.Color.Gray
        Me.B_Barcode_Label.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Barcode_Label.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Barcode_Label.FlatAppearance.BorderSize = 0
        Me.B_Barcode_Label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Barcode_Label.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Barcode_Label.ForeColor = System.Drawing.Color.White
        Me.B_Barcode_Label.Location = New System.Drawing.Point(1370, 1447)
        Me.B_Barcode_Label.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Barcode_Label.Name = "B_Barcode_Label"
        Me.B_Barcode_Label.Size = New System.Drawing.Size(90, 34)
        Me.B_Barcode_Label.TabIndex = 19244
        Me.B_Barcode_Label.Text = "UPDATE"
        Me.B_Barcode_Label.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Label.UseCompatibleTextRendering = True
        Me.B_Barcode_Label.UseVisualStyleBackColor = True
        '
        'T_Barcode_Label
        '
        Me.T_Barcode_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Label.Location = New System.Drawing.Point(1116, 1452)
        Me.T_Barcode_Label.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode_Label.Name = "T_Barcode_Label"
        Me.T_Barcode_Label.Size = New System.Drawing.Size(236, 22)
        Me.T_Barcode_Label.TabIndex = 19243
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(914, 1461)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(119, 23)
        Me.Label196.TabIndex = 19242
        Me.Label196.Text = "Barcode_Label"
        '
        'B_COM_Port
        '
        Me.B_COM_Port.BackColor = System.Drawing.Color.Gray
        Me.B_COM_Port.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_COM_Port.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_COM_Port.FlatAppearance.BorderSize = 0
        Me.B_COM_Port.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_COM_Port.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_COM_Port.ForeColor = System.Drawing.Color.White
        Me.B_COM_Port.Location = New System.Drawing.Point(2585, 1635)
        Me.B_COM_Port.Margin = New System.Windows.Forms.Padding(4)
        Me.B_COM_Port.Name = "B_COM_Port"
        Me.B_COM_Port.Size = New System.Drawing.Size(90, 34)
        Me.B_COM_Port.TabIndex = 19241
        Me.B_COM_Port.Text = "UPDATE"
        Me.B_COM_Port.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_COM_Port.UseCompatibleTextRendering = True
        Me.B_COM_Port.UseVisualStyleBackColor = True
        '
        'T_COM_Port
        '
        Me.T_COM_Port.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_COM_Port.Location = New System.Drawing.Point(2332, 1641)
        Me.T_COM_Port.Margin = New System.Windows.Forms.Padding(4)
        Me.T_COM_Port.Name = "T_COM_Port"
        Me.T_COM_Port.Size = New System.Drawing.Size(236, 22)
        Me.T_COM_Port.TabIndex = 19240
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.Location = New System.Drawing.Point(2187, 1640)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(87, 23)
        Me.Label194.TabIndex = 19239
        Me.Label194.Text = "COM_Port"
        '
        'B_PC_Drive
        '
        Me.B_PC_Drive.BackColor = System.Drawing.Color.Gray
        Me.B_PC_Drive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_PC_Drive.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_PC_Drive.FlatAppearance.BorderSize = 0
        Me.B_PC_Drive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PC_Drive.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_PC_Drive.ForeColor = System.Drawing.Color.White
        Me.B_PC_Drive.Location = New System.Drawing.Point(2585, 1595)
        Me.B_PC_Drive.Margin = New System.Windows.Forms.Padding(4)
        Me.B_PC_Drive.Name = "B_PC_Drive"
        Me.B_PC_Drive.Size = New System.Drawing.Size(90, 34)
        Me.B_PC_Drive.TabIndex = 19238
        Me.B_PC_Drive.Text = "UPDATE"
        Me.B_PC_Drive.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_PC_Drive.UseCompatibleTextRendering = True
        Me.B_PC_Drive.UseVisualStyleBackColor = True
        '
        'T_PC_Drive
        '
        Me.T_PC_Drive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PC_Drive.Location = New System.Drawing.Point(2332, 1601)
        Me.T_PC_Drive.Margin = New System.Windows.Forms.Padding(4)
        Me.T_PC_Drive.Name = "T_PC_Drive"
        Me.T_PC_Drive.Size = New System.Drawing.Size(236, 22)
        Me.T_PC_Drive.TabIndex = 19237
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(2187, 1600)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(77, 23)
        Me.Label195.TabIndex = 19236
        Me.Label195.Text = "PC_Drive"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.Location = New System.Drawing.Point(409, 1828)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(244, 23)
        Me.Label193.TabIndex = 19234
        Me.Label193.Text = "TG_Allow_Zero_Gold_Prduction"
        '
        'TG_Allow_Zero_Gold_Prduction
        '
        Me.TG_Allow_Zero_Gold_Prduction.Checked = False
        Me.TG_Allow_Zero_Gold_Prduction.Location = New System.Drawing.Point(706, 1827)
        Me.TG_Allow_Zero_Gold_Prduction.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Allow_Zero_Gold_Prduction.Name = "TG_Allow_Zero_Gold_Prduction"
        Me.TG_Allow_Zero_Gold_Prduction.Size = New System.Drawing.Size(56, 25)
        Me.TG_Allow_Zero_Gold_Prduction.TabIndex = 19235
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(409, 1794)
        Me.Label192.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(167, 23)
        Me.Label192.TabIndex = 19232
        Me.Label192.Text = "Quote_Management"
        '
        'TG_Quote_Management
        '
        Me.TG_Quote_Management.Checked = False
        Me.TG_Quote_Management.Location = New System.Drawing.Point(706, 1793)
        Me.TG_Quote_Management.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Quote_Management.Name = "TG_Quote_Management"
        Me.TG_Quote_Management.Size = New System.Drawing.Size(56, 25)
        Me.TG_Quote_Management.TabIndex = 19233
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(409, 1760)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(181, 23)
        Me.Label191.TabIndex = 19230
        Me.Label191.Text = "Inventory_Warehouses"
        '
        'TG_Inventory_Warehouses
        '
        Me.TG_Inventory_Warehouses.Checked = False
        Me.TG_Inventory_Warehouses.Location = New System.Drawing.Point(706, 1759)
        Me.TG_Inventory_Warehouses.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Inventory_Warehouses.Name = "TG_Inventory_Warehouses"
        Me.TG_Inventory_Warehouses.Size = New System.Drawing.Size(56, 25)
        Me.TG_Inventory_Warehouses.TabIndex = 19231
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(409, 1721)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(227, 23)
        Me.Label190.TabIndex = 19228
        Me.Label190.Text = "Daily_Summary_Transactions"
        '
        'TG_Daily_Summary_Transactions
        '
        Me.TG_Daily_Summary_Transactions.Checked = False
        Me.TG_Daily_Summary_Transactions.Location = New System.Drawing.Point(706, 1720)
        Me.TG_Daily_Summary_Transactions.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Daily_Summary_Transactions.Name = "TG_Daily_Summary_Transactions"
        Me.TG_Daily_Summary_Transactions.Size = New System.Drawing.Size(56, 25)
        Me.TG_Daily_Summary_Transactions.TabIndex = 19229
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(409, 1679)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(165, 23)
        Me.Label189.TabIndex = 19226
        Me.Label189.Text = "Inventory_Validation"
        '
        'TG_Inventory_Validation
        '
        Me.TG_Inventory_Validation.Checked = False
        Me.TG_Inventory_Validation.Location = New System.Drawing.Point(706, 1678)
        Me.TG_Inventory_Validation.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Inventory_Validation.Name = "TG_Inventory_Validation"
        Me.TG_Inventory_Validation.Size = New System.Drawing.Size(56, 25)
        Me.TG_Inventory_Validation.TabIndex = 19227
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(409, 1645)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(134, 23)
        Me.Label188.TabIndex = 19224
        Me.Label188.Text = "RV_PV_Approval"
        '
        'TG_RV_PV_Approval
        '
        Me.TG_RV_PV_Approval.Checked = False
        Me.TG_RV_PV_Approval.Location = New System.Drawing.Point(706, 1644)
        Me.TG_RV_PV_Approval.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_RV_PV_Approval.Name = "TG_RV_PV_Approval"
        Me.TG_RV_PV_Approval.Size = New System.Drawing.Size(56, 25)
        Me.TG_RV_PV_Approval.TabIndex = 19225
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(409, 1610)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(285, 23)
        Me.Label187.TabIndex = 19222
        Me.Label187.Text = "Diamond_Inventory_Filter_By_Ounce"
        '
        'TG_Diamonds_Inventory_Filter_By_Ounce
        '
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Checked = False
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Location = New System.Drawing.Point(706, 1609)
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Name = "TG_Diamonds_Inventory_Filter_By_Ounce"
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamonds_Inventory_Filter_By_Ounce.TabIndex = 19223
        '
        'B_SMS_Body_Production_Order
        '
        Me.B_SMS_Body_Production_Order.BackColor = System.Drawing.Color.Gray
        Me.B_SMS_Body_Production_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS_Body_Production_Order.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS_Body_Production_Order.FlatAppearance.BorderSize = 0
        Me.B_SMS_Body_Production_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS_Body_Production_Order.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS_Body_Production_Order.ForeColor = System.Drawing.Color.White
        Me.B_SMS_Body_Production_Order.Location = New System.Drawing.Point(800, 1561)
        Me.B_SMS_Body_Production_Order.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS_Body_Production_Order.Name = "B_SMS_Body_Production_Order"
        Me.B_SMS_Body_Production_Order.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS_Body_Production_Order.TabIndex = 19221
        Me.B_SMS_Body_Production_Order.Text = "UPDATE"
        Me.B_SMS_Body_Production_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS_Body_Production_Order.UseCompatibleTextRendering = True
        Me.B_SMS_Body_Production_Order.UseVisualStyleBackColor = True
        '
        'T_SMS_Body_Production_Order
        '
        Me.T_SMS_Body_Production_Order.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS_Body_Production_Order.Location = New System.Drawing.Point(587, 1566)
        Me.T_SMS_Body_Production_Order.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS_Body_Production_Order.Name = "T_SMS_Body_Production_Order"
        Me.T_SMS_Body_Production_Order.Size = New System.Drawing.Size(205, 22)
        Me.T_SMS_Body_Production_Order.TabIndex = 19220
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(407, 1568)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(230, 23)
        Me.Label186.TabIndex = 19219
        Me.Label186.Text = "SMS_Body_Production_Order"
        '
        'B_Google_Drive
        '
        Me.B_Google_Drive.BackColor = System.Drawing.Color.Gray
        Me.B_Google_Drive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Google_Drive.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Google_Drive.FlatAppearance.BorderSize = 0
        Me.B_Google_Drive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Google_Drive.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Google_Drive.ForeColor = System.Drawing.Color.White
        Me.B_Google_Drive.Location = New System.Drawing.Point(2025, 1693)
        Me.B_Google_Drive.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Google_Drive.Name = "B_Google_Drive"
        Me.B_Google_Drive.Size = New System.Drawing.Size(90, 34)
        Me.B_Google_Drive.TabIndex = 19218
        Me.B_Google_Drive.Text = "UPDATE"
        Me.B_Google_Drive.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Google_Drive.UseCompatibleTextRendering = True
        Me.B_Google_Drive.UseVisualStyleBackColor = True
        '
        'T_Google_Drive
        '
        Me.T_Google_Drive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Google_Drive.Location = New System.Drawing.Point(1772, 1699)
        Me.T_Google_Drive.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Google_Drive.Name = "T_Google_Drive"
        Me.T_Google_Drive.Size = New System.Drawing.Size(236, 22)
        Me.T_Google_Drive.TabIndex = 19217
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(1484, 1700)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(111, 23)
        Me.Label185.TabIndex = 19216
        Me.Label185.Text = "Google_Drive"
        '
        'B_MDF
        '
        Me.B_MDF.BackColor = System.Drawing.Color.Gray
        Me.B_MDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_MDF.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_MDF.FlatAppearance.BorderSize = 0
        Me.B_MDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_MDF.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_MDF.ForeColor = System.Drawing.Color.White
        Me.B_MDF.Location = New System.Drawing.Point(2024, 1663)
        Me.B_MDF.Margin = New System.Windows.Forms.Padding(4)
        Me.B_MDF.Name = "B_MDF"
        Me.B_MDF.Size = New System.Drawing.Size(90, 34)
        Me.B_MDF.TabIndex = 19215
        Me.B_MDF.Text = "UPDATE"
        Me.B_MDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_MDF.UseCompatibleTextRendering = True
        Me.B_MDF.UseVisualStyleBackColor = True
        '
        'T_MDF
        '
        Me.T_MDF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MDF.Location = New System.Drawing.Point(1771, 1669)
        Me.T_MDF.Margin = New System.Windows.Forms.Padding(4)
        Me.T_MDF.Name = "T_MDF"
        Me.T_MDF.Size = New System.Drawing.Size(236, 22)
        Me.T_MDF.TabIndex = 19214
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(1483, 1670)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(45, 23)
        Me.Label184.TabIndex = 19213
        Me.Label184.Text = "MDF"
        '
        'B_LDF
        '
        Me.B_LDF.BackColor = System.Drawing.Color.Gray
        Me.B_LDF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_LDF.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_LDF.FlatAppearance.BorderSize = 0
        Me.B_LDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_LDF.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_LDF.ForeColor = System.Drawing.Color.White
        Me.B_LDF.Location = New System.Drawing.Point(2024, 1623)
        Me.B_LDF.Margin = New System.Windows.Forms.Padding(4)
        Me.B_LDF.Name = "B_LDF"
        Me.B_LDF.Size = New System.Drawing.Size(90, 34)
        Me.B_LDF.TabIndex = 19212
        Me.B_LDF.Text = "UPDATE"
        Me.B_LDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_LDF.UseCompatibleTextRendering = True
        Me.B_LDF.UseVisualStyleBackColor = True
        '
        'T_LDF
        '
        Me.T_LDF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LDF.Location = New System.Drawing.Point(1771, 1629)
        Me.T_LDF.Margin = New System.Windows.Forms.Padding(4)
        Me.T_LDF.Name = "T_LDF"
        Me.T_LDF.Size = New System.Drawing.Size(236, 22)
        Me.T_LDF.TabIndex = 19211
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(1483, 1630)
        Me.Label183.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(38, 23)
        Me.Label183.TabIndex = 19210
        Me.Label183.Text = "LDF"
        '
        'B_USB_Drive
        '
        Me.B_USB_Drive.BackColor = System.Drawing.Color.Gray
        Me.B_USB_Drive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_USB_Drive.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_USB_Drive.FlatAppearance.BorderSize = 0
        Me.B_USB_Drive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_USB_Drive.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_USB_Drive.ForeColor = System.Drawing.Color.White
        Me.B_USB_Drive.Location = New System.Drawing.Point(2025, 1582)
        Me.B_USB_Drive.Margin = New System.Windows.Forms.Padding(4)
        Me.B_USB_Drive.Name = "B_USB_Drive"
        Me.B_USB_Drive.Size = New System.Drawing.Size(90, 34)
        Me.B_USB_Drive.TabIndex = 19209
        Me.B_USB_Drive.Text = "UPDATE"
        Me.B_USB_Drive.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_USB_Drive.UseCompatibleTextRendering = True
        Me.B_USB_Drive.UseVisualStyleBackColor = True
        '
        'T_USB_Drive
        '
        Me.T_USB_Drive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_USB_Drive.Location = New System.Drawing.Point(1772, 1588)
        Me.T_USB_Drive.Margin = New System.Windows.Forms.Padding(4)
        Me.T_USB_Drive.Name = "T_USB_Drive"
        Me.T_USB_Drive.Size = New System.Drawing.Size(236, 22)
        Me.T_USB_Drive.TabIndex = 19208
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(1484, 1589)
        Me.Label176.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(87, 23)
        Me.Label176.TabIndex = 19207
        Me.Label176.Text = "USB_Drive"
        '
        'B_Source
        '
        Me.B_Source.BackColor = System.Drawing.Color.Gray
        Me.B_Source.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Source.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Source.FlatAppearance.BorderSize = 0
        Me.B_Source.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Source.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Source.ForeColor = System.Drawing.Color.White
        Me.B_Source.Location = New System.Drawing.Point(2025, 1543)
        Me.B_Source.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Source.Name = "B_Source"
        Me.B_Source.Size = New System.Drawing.Size(90, 34)
        Me.B_Source.TabIndex = 19206
        Me.B_Source.Text = "UPDATE"
        Me.B_Source.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Source.UseCompatibleTextRendering = True
        Me.B_Source.UseVisualStyleBackColor = True
        '
        'T_Source
        '
        Me.T_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Source.Location = New System.Drawing.Point(1772, 1549)
        Me.T_Source.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Source.Name = "T_Source"
        Me.T_Source.Size = New System.Drawing.Size(236, 22)
        Me.T_Source.TabIndex = 19205
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(1484, 1550)
        Me.Label175.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(62, 23)
        Me.Label175.TabIndex = 19204
        Me.Label175.Text = "Source"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(866, 1415)
        Me.Label182.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(183, 23)
        Me.Label182.TabIndex = 19202
        Me.Label182.Text = "Sales_VAT_Calculations"
        '
        'TG_Sales_VAT_Calculations
        '
        Me.TG_Sales_VAT_Calculations.Checked = False
        Me.TG_Sales_VAT_Calculations.Location = New System.Drawing.Point(1195, 1414)
        Me.TG_Sales_VAT_Calculations.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_VAT_Calculations.Name = "TG_Sales_VAT_Calculations"
        Me.TG_Sales_VAT_Calculations.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_VAT_Calculations.TabIndex = 19203
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(2719, 1209)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(307, 23)
        Me.Label181.TabIndex = 19200
        Me.Label181.Text = "Load Grid After Inventory Maintenance"
        '
        'TG_Load_Grid_After_Inventory_Maintenance
        '
        Me.TG_Load_Grid_After_Inventory_Maintenance.Checked = False
        Me.TG_Load_Grid_After_Inventory_Maintenance.Location = New System.Drawing.Point(3040, 1207)
        Me.TG_Load_Grid_After_Inventory_Maintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Load_Grid_After_Inventory_Maintenance.Name = "TG_Load_Grid_After_Inventory_Maintenance"
        Me.TG_Load_Grid_After_Inventory_Maintenance.Size = New System.Drawing.Size(56, 25)
        Me.TG_Load_Grid_After_Inventory_Maintenance.TabIndex = 19201
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(2721, 1177)
        Me.Label180.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(293, 23)
        Me.Label180.TabIndex = 19198
        Me.Label180.Text = "Invoice Contain Multiple Warehouses"
        '
        'TG_Inv_Contain_Multiple_Wwarehouses
        '
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Checked = False
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Location = New System.Drawing.Point(3042, 1175)
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Name = "TG_Inv_Contain_Multiple_Wwarehouses"
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Size = New System.Drawing.Size(56, 25)
        Me.TG_Inv_Contain_Multiple_Wwarehouses.TabIndex = 19199
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(2720, 1146)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(92, 23)
        Me.Label179.TabIndex = 19196
        Me.Label179.Text = "Bill Repairs"
        '
        'TG_Bill_Repairs
        '
        Me.TG_Bill_Repairs.Checked = False
        Me.TG_Bill_Repairs.Location = New System.Drawing.Point(3041, 1144)
        Me.TG_Bill_Repairs.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Bill_Repairs.Name = "TG_Bill_Repairs"
        Me.TG_Bill_Repairs.Size = New System.Drawing.Size(56, 25)
        Me.TG_Bill_Repairs.TabIndex = 19197
        '
        'B_Gold_Ounce_Buying_Downlift
        '
        Me.B_Gold_Ounce_Buying_Downlift.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Ounce_Buying_Downlift.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Ounce_Buying_Downlift.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Buying_Downlift.FlatAppearance.BorderSize = 0
        Me.B_Gold_Ounce_Buying_Downlift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Ounce_Buying_Downlift.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Gold_Ounce_Buying_Downlift.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Buying_Downlift.Location = New System.Drawing.Point(3099, 1103)
        Me.B_Gold_Ounce_Buying_Downlift.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Gold_Ounce_Buying_Downlift.Name = "B_Gold_Ounce_Buying_Downlift"
        Me.B_Gold_Ounce_Buying_Downlift.Size = New System.Drawing.Size(90, 34)
        Me.B_Gold_Ounce_Buying_Downlift.TabIndex = 19195
        Me.B_Gold_Ounce_Buying_Downlift.Text = "UPDATE"
        Me.B_Gold_Ounce_Buying_Downlift.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gold_Ounce_Buying_Downlift.UseCompatibleTextRendering = True
        Me.B_Gold_Ounce_Buying_Downlift.UseVisualStyleBackColor = True
        '
        'T_Gold_Ounce_Buying_Downlift
        '
        Me.T_Gold_Ounce_Buying_Downlift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Buying_Downlift.Location = New System.Drawing.Point(2944, 1114)
        Me.T_Gold_Ounce_Buying_Downlift.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gold_Ounce_Buying_Downlift.Name = "T_Gold_Ounce_Buying_Downlift"
        Me.T_Gold_Ounce_Buying_Downlift.Size = New System.Drawing.Size(142, 22)
        Me.T_Gold_Ounce_Buying_Downlift.TabIndex = 19194
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(2721, 1110)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(226, 23)
        Me.Label178.TabIndex = 19193
        Me.Label178.Text = "Gold Ounce Buying Downlift"
        '
        'B_Gold_Ounce_Selling_Uplift
        '
        Me.B_Gold_Ounce_Selling_Uplift.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Ounce_Selling_Uplift.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Ounce_Selling_Uplift.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Selling_Uplift.FlatAppearance.BorderSize = 0
        Me.B_Gold_Ounce_Selling_Uplift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Ounce_Selling_Uplift.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Gold_Ounce_Selling_Uplift.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Ounce_Selling_Uplift.Location = New System.Drawing.Point(3097, 1068)
        Me.B_Gold_Ounce_Selling_Uplift.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Gold_Ounce_Selling_Uplift.Name = "B_Gold_Ounce_Selling_Uplift"
        Me.B_Gold_Ounce_Selling_Uplift.Size = New System.Drawing.Size(90, 34)
        Me.B_Gold_Ounce_Selling_Uplift.TabIndex = 19192
        Me.B_Gold_Ounce_Selling_Uplift.Text = "UPDATE"
        Me.B_Gold_Ounce_Selling_Uplift.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gold_Ounce_Selling_Uplift.UseCompatibleTextRendering = True
        Me.B_Gold_Ounce_Selling_Uplift.UseVisualStyleBackColor = True
        '
        'T_Gold_Ounce_Selling_Uplift
        '
        Me.T_Gold_Ounce_Selling_Uplift.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Selling_Uplift.Location = New System.Drawing.Point(2943, 1079)
        Me.T_Gold_Ounce_Selling_Uplift.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gold_Ounce_Selling_Uplift.Name = "T_Gold_Ounce_Selling_Uplift"
        Me.T_Gold_Ounce_Selling_Uplift.Size = New System.Drawing.Size(142, 22)
        Me.T_Gold_Ounce_Selling_Uplift.TabIndex = 19191
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(2720, 1075)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(202, 23)
        Me.Label177.TabIndex = 19190
        Me.Label177.Text = "Gold Ounce Selling Uplift"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(710, 1990)
        Me.Label174.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(167, 23)
        Me.Label174.TabIndex = 19184
        Me.Label174.Text = "PO_Cost_To_Supplier"
        '
        'TG_PO_Cost_To_Supplier
        '
        Me.TG_PO_Cost_To_Supplier.Checked = False
        Me.TG_PO_Cost_To_Supplier.Location = New System.Drawing.Point(937, 1988)
        Me.TG_PO_Cost_To_Supplier.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_PO_Cost_To_Supplier.Name = "TG_PO_Cost_To_Supplier"
        Me.TG_PO_Cost_To_Supplier.Size = New System.Drawing.Size(56, 25)
        Me.TG_PO_Cost_To_Supplier.TabIndex = 19185
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(710, 1957)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(130, 23)
        Me.Label173.TabIndex = 19182
        Me.Label173.Text = "Print Invoice A4"
        '
        'TG_Print_Invoice_A4
        '
        Me.TG_Print_Invoice_A4.Checked = False
        Me.TG_Print_Invoice_A4.Location = New System.Drawing.Point(937, 1956)
        Me.TG_Print_Invoice_A4.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_Invoice_A4.Name = "TG_Print_Invoice_A4"
        Me.TG_Print_Invoice_A4.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_Invoice_A4.TabIndex = 19183
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(710, 1928)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(105, 23)
        Me.Label172.TabIndex = 19180
        Me.Label172.Text = "Print Invoice"
        '
        'TG_Print_Invoice
        '
        Me.TG_Print_Invoice.Checked = False
        Me.TG_Print_Invoice.Location = New System.Drawing.Point(937, 1926)
        Me.TG_Print_Invoice.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_Invoice.Name = "TG_Print_Invoice"
        Me.TG_Print_Invoice.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_Invoice.TabIndex = 19181
        '
        'B_Diamond_PO_Ct_Tag_Prefix
        '
        Me.B_Diamond_PO_Ct_Tag_Prefix.BackColor = System.Drawing.Color.Gray
        Me.B_Diamond_PO_Ct_Tag_Prefix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Diamond_PO_Ct_Tag_Prefix.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Ct_Tag_Prefix.FlatAppearance.BorderSize = 0
        Me.B_Diamond_PO_Ct_Tag_Prefix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Diamond_PO_Ct_Tag_Prefix.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Diamond_PO_Ct_Tag_Prefix.ForeColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Ct_Tag_Prefix.Location = New System.Drawing.Point(3186, 1694)
        Me.B_Diamond_PO_Ct_Tag_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Diamond_PO_Ct_Tag_Prefix.Name = "B_Diamond_PO_Ct_Tag_Prefix"
        Me.B_Diamond_PO_Ct_Tag_Prefix.Size = New System.Drawing.Size(90, 34)
        Me.B_Diamond_PO_Ct_Tag_Prefix.TabIndex = 19179
        Me.B_Diamond_PO_Ct_Tag_Prefix.Text = "UPDATE"
        Me.B_Diamond_PO_Ct_Tag_Prefix.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Ct_Tag_Prefix.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Ct_Tag_Prefix.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Ct_Tag_Prefix
        '
        Me.T_Diamond_PO_Ct_Tag_Prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Ct_Tag_Prefix.Location = New System.Drawing.Point(2966, 1699)
        Me.T_Diamond_PO_Ct_Tag_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Diamond_PO_Ct_Tag_Prefix.Name = "T_Diamond_PO_Ct_Tag_Prefix"
        Me.T_Diamond_PO_Ct_Tag_Prefix.Size = New System.Drawing.Size(203, 22)
        Me.T_Diamond_PO_Ct_Tag_Prefix.TabIndex = 19178
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(2712, 1702)
        Me.Label171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(216, 23)
        Me.Label171.TabIndex = 19177
        Me.Label171.Text = "Diamond_PO_Ct_Tag_Prefix"
        '
        'B_Diamond_PO_Stones_Tag_Prefix
        '
        Me.B_Diamond_PO_Stones_Tag_Prefix.BackColor = System.Drawing.Color.Gray
        Me.B_Diamond_PO_Stones_Tag_Prefix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Diamond_PO_Stones_Tag_Prefix.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Stones_Tag_Prefix.FlatAppearance.BorderSize = 0
        Me.B_Diamond_PO_Stones_Tag_Prefix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Diamond_PO_Stones_Tag_Prefix.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Diamond_PO_Stones_Tag_Prefix.ForeColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Stones_Tag_Prefix.Location = New System.Drawing.Point(3185, 1665)
        Me.B_Diamond_PO_Stones_Tag_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Diamond_PO_Stones_Tag_Prefix.Name = "B_Diamond_PO_Stones_Tag_Prefix"
        Me.B_Diamond_PO_Stones_Tag_Prefix.Size = New System.Drawing.Size(90, 34)
        Me.B_Diamond_PO_Stones_Tag_Prefix.TabIndex = 19176
        Me.B_Diamond_PO_Stones_Tag_Prefix.Text = "UPDATE"
        Me.B_Diamond_PO_Stones_Tag_Prefix.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Stones_Tag_Prefix.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Stones_Tag_Prefix.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Stones_Tag_Prefix
        '
        Me.T_Diamond_PO_Stones_Tag_Prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Stones_Tag_Prefix.Location = New System.Drawing.Point(2964, 1670)
        Me.T_Diamond_PO_Stones_Tag_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Diamond_PO_Stones_Tag_Prefix.Name = "T_Diamond_PO_Stones_Tag_Prefix"
        Me.T_Diamond_PO_Stones_Tag_Prefix.Size = New System.Drawing.Size(203, 22)
        Me.T_Diamond_PO_Stones_Tag_Prefix.TabIndex = 19175
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(2711, 1672)
        Me.Label170.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(249, 23)
        Me.Label170.TabIndex = 19174
        Me.Label170.Text = "Diamond_PO_Stones_Tag_Prefix"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(2710, 1643)
        Me.Label168.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(286, 23)
        Me.Label168.TabIndex = 19172
        Me.Label168.Text = "Diamond PO Gold Tag Prefix Display"
        '
        'tg_Diamond_PO_Gold_Tag_Prefix_Display
        '
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Checked = False
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Location = New System.Drawing.Point(3031, 1641)
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Margin = New System.Windows.Forms.Padding(4)
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Name = "tg_Diamond_PO_Gold_Tag_Prefix_Display"
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Size = New System.Drawing.Size(56, 25)
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.TabIndex = 19173
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(710, 1896)
        Me.Label169.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(70, 23)
        Me.Label169.TabIndex = 19170
        Me.Label169.Text = "Skip_Bill"
        '
        'TG_Skip_Bill
        '
        Me.TG_Skip_Bill.Checked = False
        Me.TG_Skip_Bill.Location = New System.Drawing.Point(937, 1894)
        Me.TG_Skip_Bill.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Skip_Bill.Name = "TG_Skip_Bill"
        Me.TG_Skip_Bill.Size = New System.Drawing.Size(56, 25)
        Me.TG_Skip_Bill.TabIndex = 19171
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(2710, 1612)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(295, 23)
        Me.Label167.TabIndex = 19165
        Me.Label167.Text = "Diamond PO Stones Tag Show Stones"
        '
        'TG_Diamond_PO_Stones_Tag_Show_Stones
        '
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Checked = False
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Location = New System.Drawing.Point(3030, 1610)
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Name = "TG_Diamond_PO_Stones_Tag_Show_Stones"
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.TabIndex = 19166
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(2710, 1577)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(288, 23)
        Me.Label166.TabIndex = 19163
        Me.Label166.Text = "Diamond PO Stones Tag Show Specs"
        '
        'TG_Diamond_PO_Stones_Tag_Show_Specs
        '
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Checked = False
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Location = New System.Drawing.Point(3030, 1575)
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Name = "TG_Diamond_PO_Stones_Tag_Show_Specs"
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.TabIndex = 19164
        '
        'B_Diamond_PO_Stones_Tag_Display
        '
        Me.B_Diamond_PO_Stones_Tag_Display.BackColor = System.Drawing.Color.Gray
        Me.B_Diamond_PO_Stones_Tag_Display.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Diamond_PO_Stones_Tag_Display.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Stones_Tag_Display.FlatAppearance.BorderSize = 0
        Me.B_Diamond_PO_Stones_Tag_Display.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Diamond_PO_Stones_Tag_Display.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Diamond_PO_Stones_Tag_Display.ForeColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Stones_Tag_Display.Location = New System.Drawing.Point(3185, 1534)
        Me.B_Diamond_PO_Stones_Tag_Display.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Diamond_PO_Stones_Tag_Display.Name = "B_Diamond_PO_Stones_Tag_Display"
        Me.B_Diamond_PO_Stones_Tag_Display.Size = New System.Drawing.Size(90, 34)
        Me.B_Diamond_PO_Stones_Tag_Display.TabIndex = 19162
        Me.B_Diamond_PO_Stones_Tag_Display.Text = "UPDATE"
        Me.B_Diamond_PO_Stones_Tag_Display.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Stones_Tag_Display.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Stones_Tag_Display.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Stones_Tag_Display
        '
        Me.T_Diamond_PO_Stones_Tag_Display.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Stones_Tag_Display.Location = New System.Drawing.Point(2964, 1539)
        Me.T_Diamond_PO_Stones_Tag_Display.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Diamond_PO_Stones_Tag_Display.Name = "T_Diamond_PO_Stones_Tag_Display"
        Me.T_Diamond_PO_Stones_Tag_Display.Size = New System.Drawing.Size(203, 22)
        Me.T_Diamond_PO_Stones_Tag_Display.TabIndex = 19161
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(2711, 1542)
        Me.Label165.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(253, 23)
        Me.Label165.TabIndex = 19160
        Me.Label165.Text = "Diamond PO Stones Tag Display"
        '
        'B_Diamond_PO_Gold_Tag_Display
        '
        Me.B_Diamond_PO_Gold_Tag_Display.BackColor = System.Drawing.Color.Gray
        Me.B_Diamond_PO_Gold_Tag_Display.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Diamond_PO_Gold_Tag_Display.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Gold_Tag_Display.FlatAppearance.BorderSize = 0
        Me.B_Diamond_PO_Gold_Tag_Display.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Diamond_PO_Gold_Tag_Display.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Diamond_PO_Gold_Tag_Display.ForeColor = System.Drawing.Color.White
        Me.B_Diamond_PO_Gold_Tag_Display.Location = New System.Drawing.Point(3185, 1499)
        Me.B_Diamond_PO_Gold_Tag_Display.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Diamond_PO_Gold_Tag_Display.Name = "B_Diamond_PO_Gold_Tag_Display"
        Me.B_Diamond_PO_Gold_Tag_Display.Size = New System.Drawing.Size(90, 34)
        Me.B_Diamond_PO_Gold_Tag_Display.TabIndex = 19159
        Me.B_Diamond_PO_Gold_Tag_Display.Text = "UPDATE"
        Me.B_Diamond_PO_Gold_Tag_Display.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Gold_Tag_Display.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Gold_Tag_Display.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Gold_Tag_Display
        '
        Me.T_Diamond_PO_Gold_Tag_Display.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Gold_Tag_Display.Location = New System.Drawing.Point(2964, 1504)
        Me.T_Diamond_PO_Gold_Tag_Display.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Diamond_PO_Gold_Tag_Display.Name = "T_Diamond_PO_Gold_Tag_Display"
        Me.T_Diamond_PO_Gold_Tag_Display.Size = New System.Drawing.Size(203, 22)
        Me.T_Diamond_PO_Gold_Tag_Display.TabIndex = 19158
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(2711, 1506)
        Me.Label164.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(239, 23)
        Me.Label164.TabIndex = 19157
        Me.Label164.Text = "Diamond PO Gold Tag Display"
        '
        'B_Default_Client_Country
        '
        Me.B_Default_Client_Country.BackColor = System.Drawing.Color.Gray
        Me.B_Default_Client_Country.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Default_Client_Country.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Default_Client_Country.FlatAppearance.BorderSize = 0
        Me.B_Default_Client_Country.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Default_Client_Country.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Default_Client_Country.ForeColor = System.Drawing.Color.White
        Me.B_Default_Client_Country.Location = New System.Drawing.Point(2025, 1504)
        Me.B_Default_Client_Country.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Default_Client_Country.Name = "B_Default_Client_Country"
        Me.B_Default_Client_Country.Size = New System.Drawing.Size(90, 34)
        Me.B_Default_Client_Country.TabIndex = 19156
        Me.B_Default_Client_Country.Text = "UPDATE"
        Me.B_Default_Client_Country.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Default_Client_Country.UseCompatibleTextRendering = True
        Me.B_Default_Client_Country.UseVisualStyleBackColor = True
        '
        'T_Default_Client_Country
        '
        Me.T_Default_Client_Country.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Client_Country.Location = New System.Drawing.Point(1772, 1510)
        Me.T_Default_Client_Country.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Default_Client_Country.Name = "T_Default_Client_Country"
        Me.T_Default_Client_Country.Size = New System.Drawing.Size(236, 22)
        Me.T_Default_Client_Country.TabIndex = 19155
        '
        'Label163
        '
        Me.Label163.AutoSize = True
    End Sub


End Class
