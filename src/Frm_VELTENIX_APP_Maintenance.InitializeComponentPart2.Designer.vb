Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.T_Database_Version.TabIndex = 205
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(1524, 122)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 17)
        Me.Label6.TabIndex = 204
        Me.Label6.Text = "Application Version"
        Me.T_Application_Version.Location = New System.Drawing.Point(1676, 118)
        Me.T_Application_Version.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Application_Version.Name = "T_Application_Version"
        Me.T_Application_Version.Size = New System.Drawing.Size(264, 22)
        Me.T_Application_Version.TabIndex = 203
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(1524, 194)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(121, 17)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "Database Version"
        Me.TextBox1.Location = New System.Drawing.Point(1676, 191)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(264, 22)
        Me.TextBox1.TabIndex = 207
        Me.Button25.BackColor = System.Drawing.Color.Gray
        Me.Button25.ForeColor = System.Drawing.Color.White
        Me.Button25.Location = New System.Drawing.Point(1737, -24)
        Me.Button25.Margin = New System.Windows.Forms.Padding(4)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(125, 47)
        Me.Button25.TabIndex = 209
        Me.Button25.Text = "Import from Notepad"
        Me.Button25.UseVisualStyleBackColor = True
        Me.Button26.BackColor = System.Drawing.Color.Gray
        Me.Button26.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button26.FlatAppearance.BorderSize = 0
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.ForeColor = System.Drawing.Color.White
        Me.Button26.Location = New System.Drawing.Point(898, 247)
        Me.Button26.Margin = New System.Windows.Forms.Padding(4)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(147, 91)
        Me.Button26.TabIndex = 210
        Me.Button26.Text = "Migrate Remaining Images from Local to DB"
        Me.Button26.UseVisualStyleBackColor = True
        Me.T_Config_File.Controls.Add(Me.TabPage1)
        Me.T_Config_File.Controls.Add(Me.TabPage2)
        Me.T_Config_File.Controls.Add(Me.TabPage3)
        Me.T_Config_File.Controls.Add(Me.TabPage4)
        Me.T_Config_File.Controls.Add(Me.TabPage5)
        Me.T_Config_File.Controls.Add(Me.VELTENIX_CONFIG)
        Me.T_Config_File.Location = New System.Drawing.Point(4, 0)
        Me.T_Config_File.Name = "T_Config_File"
        Me.T_Config_File.SelectedIndex = 0
        Me.T_Config_File.Size = New System.Drawing.Size(2650, 1059)
        Me.T_Config_File.TabIndex = 211
        Me.TabPage1.Controls.Add(Me.TG_Production_Module3)
        Me.TabPage1.Controls.Add(Me.Label209)
        Me.TabPage1.Controls.Add(Me.T_RFID)
        Me.TabPage1.Controls.Add(Me.B_RFID)
        Me.TabPage1.Controls.Add(Me.Button68)
        Me.TabPage1.Controls.Add(Me.Button64)
        Me.TabPage1.Controls.Add(Me.B_Browse)
        Me.TabPage1.Controls.Add(Me.T_Directory)
        Me.TabPage1.Controls.Add(Me.Button63)
        Me.TabPage1.Controls.Add(Me.B_Sales_Archive_Query)
        Me.TabPage1.Controls.Add(Me.T_Sales_Archive_Query)
        Me.TabPage1.Controls.Add(Me.TG_Production_Module2)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TG_Sales_Simulation)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.Button50)
        Me.TabPage1.Controls.Add(Me.Button48)
        Me.TabPage1.Controls.Add(Me.PB_Gallery1)
        Me.TabPage1.Controls.Add(Me.T_DownLoad_Location)
        Me.TabPage1.Controls.Add(Me.Button47)
        Me.TabPage1.Controls.Add(Me.T_Application_Update_Location)
        Me.TabPage1.Controls.Add(Me.Button46)
        Me.TabPage1.Controls.Add(Me.T_Allowed_Flat_Discount_Sales_Order_Gold)
        Me.TabPage1.Controls.Add(Me.Button45)
        Me.TabPage1.Controls.Add(Me.Button44)
        Me.TabPage1.Controls.Add(Me.Button43)
        Me.TabPage1.Controls.Add(Me.T_Secondary_Currency_PO_Labor_Increase)
        Me.TabPage1.Controls.Add(Me.Button42)
        Me.TabPage1.Controls.Add(Me.Button40)
        Me.TabPage1.Controls.Add(Me.Button41)
        Me.TabPage1.Controls.Add(Me.T_SALES_SMS_TEMPLATE)
        Me.TabPage1.Controls.Add(Me.B_UPDATE_SALES_SMS_TEMPLATE)
        Me.TabPage1.Controls.Add(Me.Button38)
        Me.TabPage1.Controls.Add(Me.Button39)
        Me.TabPage1.Controls.Add(Me.Button32)
        Me.TabPage1.Controls.Add(Me.Button31)
        Me.TabPage1.Controls.Add(Me.Button30)
        Me.TabPage1.Controls.Add(Me.Button29)
        Me.TabPage1.Controls.Add(Me.Button28)
        Me.TabPage1.Controls.Add(Me.Button27)
        Me.TabPage1.Controls.Add(Me.B_View)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(2642, 1030)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CONTROL FEATURES"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.T_RFID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RFID.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_RFID.Location = New System.Drawing.Point(527, 50)
        Me.T_RFID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_RFID.Name = "T_RFID"
        Me.T_RFID.Size = New System.Drawing.Size(218, 22)
        Me.T_RFID.TabIndex = 18837
        Me.B_RFID.BackColor = System.Drawing.Color.Gray
        Me.B_RFID.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RFID.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_RFID.FlatAppearance.BorderSize = 0
        Me.B_RFID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RFID.Font = New System.Drawing.Font("Arial", 7.8!)
        Me.B_RFID.ForeColor = System.Drawing.Color.White
        Me.B_RFID.Location = New System.Drawing.Point(334, 35)
        Me.B_RFID.Margin = New System.Windows.Forms.Padding(4)
        Me.B_RFID.Name = "B_RFID"
        Me.B_RFID.Size = New System.Drawing.Size(173, 50)
        Me.B_RFID.TabIndex = 18836
        Me.B_RFID.Text = "Connect RFID"
        Me.B_RFID.UseVisualStyleBackColor = False
        Me.Button68.BackColor = System.Drawing.Color.Gray
        Me.Button68.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button68.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button68.FlatAppearance.BorderSize = 0
        Me.Button68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button68.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button68.ForeColor = System.Drawing.Color.White
        Me.Button68.Location = New System.Drawing.Point(813, 24)
        Me.Button68.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(236, 48)
        Me.Button68.TabIndex = 18835
        Me.Button68.Text = "Test Mobile app"
        Me.Button68.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button68.UseCompatibleTextRendering = True
        Me.Button68.UseVisualStyleBackColor = True
        Me.Button64.BackColor = System.Drawing.Color.Gray
        Me.Button64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button64.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button64.FlatAppearance.BorderSize = 0
        Me.Button64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button64.Font = New System.Drawing.Font("Arial", 7.8!)
        Me.Button64.ForeColor = System.Drawing.Color.White
        Me.Button64.Location = New System.Drawing.Point(830, 508)
        Me.Button64.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(236, 48)
        Me.Button64.TabIndex = 18834
        Me.Button64.Text = "Compare VS RESX File"
        Me.Button64.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button64.UseCompatibleTextRendering = True
        Me.Button64.UseVisualStyleBackColor = True
        Me.B_Browse.BackColor = System.Drawing.Color.Gray
        Me.B_Browse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Browse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Browse.FlatAppearance.BorderSize = 0
        Me.B_Browse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Browse.Font = New System.Drawing.Font("Arial", 7.8!)
        Me.B_Browse.ForeColor = System.Drawing.Color.White
        Me.B_Browse.Location = New System.Drawing.Point(859, 595)
        Me.B_Browse.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Browse.Name = "B_Browse"
        Me.B_Browse.Size = New System.Drawing.Size(173, 50)
        Me.B_Browse.TabIndex = 18833
        Me.B_Browse.Text = "Browse"
        Me.B_Browse.UseVisualStyleBackColor = False
        Me.T_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Directory.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Directory.Location = New System.Drawing.Point(481, 469)
        Me.T_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Directory.Name = "T_Directory"
        Me.T_Directory.Size = New System.Drawing.Size(340, 22)
        Me.T_Directory.TabIndex = 18832
        Me.Button63.BackColor = System.Drawing.Color.Gray
        Me.Button63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button63.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button63.FlatAppearance.BorderSize = 0
        Me.Button63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button63.Font = New System.Drawing.Font("Arial", 7.8!)
        Me.Button63.ForeColor = System.Drawing.Color.White
        Me.Button63.Location = New System.Drawing.Point(830, 455)
        Me.Button63.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(236, 48)
        Me.Button63.TabIndex = 18831
        Me.Button63.Text = "Extract All Controls Labels And MSG"
        Me.Button63.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button63.UseCompatibleTextRendering = True
        Me.Button63.UseVisualStyleBackColor = True
        Me.B_Sales_Archive_Query.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Archive_Query.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Archive_Query.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Sales_Archive_Query.FlatAppearance.BorderSize = 0
        Me.B_Sales_Archive_Query.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Archive_Query.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Sales_Archive_Query.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Archive_Query.Location = New System.Drawing.Point(297, 557)
        Me.B_Sales_Archive_Query.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Sales_Archive_Query.Name = "B_Sales_Archive_Query"
        Me.B_Sales_Archive_Query.Size = New System.Drawing.Size(158, 64)
        Me.B_Sales_Archive_Query.TabIndex = 18830
        Me.B_Sales_Archive_Query.Text = "Update Sales Archive Query"
        Me.B_Sales_Archive_Query.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Sales_Archive_Query.UseCompatibleTextRendering = True
        Me.B_Sales_Archive_Query.UseVisualStyleBackColor = True
        Me.T_Sales_Archive_Query.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sales_Archive_Query.Location = New System.Drawing.Point(38, 557)
        Me.T_Sales_Archive_Query.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Sales_Archive_Query.Multiline = True
        Me.T_Sales_Archive_Query.Name = "T_Sales_Archive_Query"
        Me.T_Sales_Archive_Query.Size = New System.Drawing.Size(236, 155)
        Me.T_Sales_Archive_Query.TabIndex = 18829
        Me.TG_Production_Module2.Checked = False
        Me.TG_Production_Module2.Location = New System.Drawing.Point(266, 474)
        Me.TG_Production_Module2.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Production_Module2.Name = "TG_Production_Module2"
        Me.TG_Production_Module2.Size = New System.Drawing.Size(56, 25)
        Me.TG_Production_Module2.TabIndex = 18828
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(34, 474)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(224, 25)
        Me.Label12.TabIndex = 18827
        Me.Label12.Text = "Production Module 2"
        Me.TG_Sales_Simulation.Checked = False
        Me.TG_Sales_Simulation.Location = New System.Drawing.Point(266, 432)
        Me.TG_Sales_Simulation.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Simulation.Name = "TG_Sales_Simulation"
        Me.TG_Sales_Simulation.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Simulation.TabIndex = 18826
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(34, 432)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(224, 25)
        Me.Label38.TabIndex = 18825
        Me.Label38.Text = "Sales Simulation Feature"
        Me.Button50.BackColor = System.Drawing.Color.Gray
        Me.Button50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button50.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button50.FlatAppearance.BorderSize = 0
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.ForeColor = System.Drawing.Color.White
        Me.Button50.Location = New System.Drawing.Point(1649, 342)
        Me.Button50.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(236, 48)
        Me.Button50.TabIndex = 18824
        Me.Button50.Text = "COPY ALL IMAGES TO NEW DATA TYPE"
        Me.Button50.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button50.UseCompatibleTextRendering = True
        Me.Button50.UseVisualStyleBackColor = True
        Me.Button48.BackColor = System.Drawing.Color.Gray
        Me.Button48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button48.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button48.FlatAppearance.BorderSize = 0
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button48.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.ForeColor = System.Drawing.Color.White
        Me.Button48.Location = New System.Drawing.Point(1649, 250)
        Me.Button48.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(236, 48)
        Me.Button48.TabIndex = 18823
        Me.Button48.Text = "DOWNLOAD ALL STOCK IMAGE TO LOCATION"
        Me.Button48.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button48.UseCompatibleTextRendering = True
        Me.Button48.UseVisualStyleBackColor = True
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1097, 250)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(187, 145)
        Me.PB_Gallery1.TabIndex = 18822
        Me.PB_Gallery1.TabStop = False
        Me.T_DownLoad_Location.BackColor = System.Drawing.Color.Coral
        Me.T_DownLoad_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DownLoad_Location.Location = New System.Drawing.Point(1097, 220)
        Me.T_DownLoad_Location.Margin = New System.Windows.Forms.Padding(4)
        Me.T_DownLoad_Location.Name = "T_DownLoad_Location"
        Me.T_DownLoad_Location.Size = New System.Drawing.Size(525, 22)
        Me.T_DownLoad_Location.TabIndex = 18672
        Me.Button47.BackColor = System.Drawing.Color.Gray
        Me.Button47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button47.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button47.FlatAppearance.BorderSize = 0
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.ForeColor = System.Drawing.Color.White
        Me.Button47.Location = New System.Drawing.Point(1649, 194)
        Me.Button47.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(236, 48)
        Me.Button47.TabIndex = 18671
        Me.Button47.Text = "DOWNLOAD ALL STOCK IMAGE TO LOCATION"
        Me.Button47.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button47.UseCompatibleTextRendering = True
        Me.Button47.UseVisualStyleBackColor = True
        Me.T_Application_Update_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Application_Update_Location.Location = New System.Drawing.Point(1097, 132)
        Me.T_Application_Update_Location.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Application_Update_Location.Name = "T_Application_Update_Location"
        Me.T_Application_Update_Location.Size = New System.Drawing.Size(525, 22)
        Me.T_Application_Update_Location.TabIndex = 18670
        Me.Button46.BackColor = System.Drawing.Color.Gray
        Me.Button46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button46.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button46.FlatAppearance.BorderSize = 0
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button46.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button46.ForeColor = System.Drawing.Color.White
        Me.Button46.Location = New System.Drawing.Point(1649, 118)
        Me.Button46.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(236, 48)
        Me.Button46.TabIndex = 18669
        Me.Button46.Text = "AUTOMATIC UPDATE APP LOCATION"
        Me.Button46.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button46.UseCompatibleTextRendering = True
        Me.Button46.UseVisualStyleBackColor = True
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold.Location = New System.Drawing.Point(570, 357)
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold.Name = "T_Allowed_Flat_Discount_Sales_Order_Gold"
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold.Size = New System.Drawing.Size(236, 22)
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold.TabIndex = 18668
        Me.Button45.BackColor = System.Drawing.Color.Gray
        Me.Button45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button45.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button45.FlatAppearance.BorderSize = 0
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Button45.ForeColor = System.Drawing.Color.White
        Me.Button45.Location = New System.Drawing.Point(828, 340)
        Me.Button45.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(236, 48)
        Me.Button45.TabIndex = 18667
        Me.Button45.Text = "UPDATE Allowed Flat Discount Sales Order Gold"
        Me.Button45.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button45.UseCompatibleTextRendering = True
        Me.Button45.UseVisualStyleBackColor = True
        Me.Button44.BackColor = System.Drawing.Color.Gray
        Me.Button44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button44.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button44.FlatAppearance.BorderSize = 0
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Button44.ForeColor = System.Drawing.Color.White
        Me.Button44.Location = New System.Drawing.Point(828, 267)
        Me.Button44.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(236, 48)
        Me.Button44.TabIndex = 18666
        Me.Button44.Text = "Replace Sales Description by Category OFF"
        Me.Button44.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button44.UseCompatibleTextRendering = True
        Me.Button44.UseVisualStyleBackColor = True
        Me.Button43.BackColor = System.Drawing.Color.Gray
        Me.Button43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button43.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button43.FlatAppearance.BorderSize = 0
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Button43.ForeColor = System.Drawing.Color.White
        Me.Button43.Location = New System.Drawing.Point(570, 267)
        Me.Button43.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(236, 48)
        Me.Button43.TabIndex = 18665
        Me.Button43.Text = "Replace Sales Description by Category ON"
        Me.Button43.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button43.UseCompatibleTextRendering = True
        Me.Button43.UseVisualStyleBackColor = True
        Me.T_Secondary_Currency_PO_Labor_Increase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Secondary_Currency_PO_Labor_Increase.Location = New System.Drawing.Point(570, 196)
        Me.T_Secondary_Currency_PO_Labor_Increase.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Secondary_Currency_PO_Labor_Increase.Name = "T_Secondary_Currency_PO_Labor_Increase"
        Me.T_Secondary_Currency_PO_Labor_Increase.Size = New System.Drawing.Size(236, 22)
        Me.T_Secondary_Currency_PO_Labor_Increase.TabIndex = 18664
        Me.Button42.BackColor = System.Drawing.Color.Gray
        Me.Button42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button42.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button42.FlatAppearance.BorderSize = 0
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button42.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.ForeColor = System.Drawing.Color.White
        Me.Button42.Location = New System.Drawing.Point(828, 179)
        Me.Button42.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(236, 48)
        Me.Button42.TabIndex = 18663
        Me.Button42.Text = "UPDATE SEC CURR PO INCREASE"
        Me.Button42.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button42.UseCompatibleTextRendering = True
        Me.Button42.UseVisualStyleBackColor = True
        Me.Button40.BackColor = System.Drawing.Color.Gray
        Me.Button40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button40.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button40.FlatAppearance.BorderSize = 0
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button40.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.ForeColor = System.Drawing.Color.White
        Me.Button40.Location = New System.Drawing.Point(828, 118)
        Me.Button40.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(236, 48)
        Me.Button40.TabIndex = 18662
        Me.Button40.Text = "Secondary Currency PO Auto Check OFF"
        Me.Button40.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button40.UseCompatibleTextRendering = True
        Me.Button40.UseVisualStyleBackColor = True
        Me.Button41.BackColor = System.Drawing.Color.Gray
        Me.Button41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button41.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button41.FlatAppearance.BorderSize = 0
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.ForeColor = System.Drawing.Color.White
        Me.Button41.Location = New System.Drawing.Point(570, 118)
        Me.Button41.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(236, 48)
        Me.Button41.TabIndex = 18661
        Me.Button41.Text = "Secondary Currency PO Auto Check ON"
        Me.Button41.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button41.UseCompatibleTextRendering = True
        Me.Button41.UseVisualStyleBackColor = True
        Me.T_SALES_SMS_TEMPLATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SALES_SMS_TEMPLATE.Location = New System.Drawing.Point(1097, 7)
        Me.T_SALES_SMS_TEMPLATE.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SALES_SMS_TEMPLATE.Multiline = True
        Me.T_SALES_SMS_TEMPLATE.Name = "T_SALES_SMS_TEMPLATE"
        Me.T_SALES_SMS_TEMPLATE.Size = New System.Drawing.Size(525, 88)
        Me.T_SALES_SMS_TEMPLATE.TabIndex = 18660
        Me.B_UPDATE_SALES_SMS_TEMPLATE.BackColor = System.Drawing.Color.Gray
        Me.B_UPDATE_SALES_SMS_TEMPLATE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_UPDATE_SALES_SMS_TEMPLATE.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_UPDATE_SALES_SMS_TEMPLATE.FlatAppearance.BorderSize = 0
        Me.B_UPDATE_SALES_SMS_TEMPLATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_UPDATE_SALES_SMS_TEMPLATE.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_UPDATE_SALES_SMS_TEMPLATE.ForeColor = System.Drawing.Color.White
        Me.B_UPDATE_SALES_SMS_TEMPLATE.Location = New System.Drawing.Point(1649, 7)
        Me.B_UPDATE_SALES_SMS_TEMPLATE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_UPDATE_SALES_SMS_TEMPLATE.Name = "B_UPDATE_SALES_SMS_TEMPLATE"
        Me.B_UPDATE_SALES_SMS_TEMPLATE.Size = New System.Drawing.Size(236, 65)
        Me.B_UPDATE_SALES_SMS_TEMPLATE.TabIndex = 18659
        Me.B_UPDATE_SALES_SMS_TEMPLATE.Text = "INFROMATIVE SALES SMS TEMPLATE"
        Me.B_UPDATE_SALES_SMS_TEMPLATE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_UPDATE_SALES_SMS_TEMPLATE.UseCompatibleTextRendering = True
        Me.B_UPDATE_SALES_SMS_TEMPLATE.UseVisualStyleBackColor = True
        Me.Button38.BackColor = System.Drawing.Color.Gray
        Me.Button38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button38.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button38.FlatAppearance.BorderSize = 0
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button38.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.ForeColor = System.Drawing.Color.White
        Me.Button38.Location = New System.Drawing.Point(297, 340)
        Me.Button38.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(236, 48)
        Me.Button38.TabIndex = 18658
        Me.Button38.Text = "Hide Diamond PO Weight B"
        Me.Button38.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button38.UseCompatibleTextRendering = True
        Me.Button38.UseVisualStyleBackColor = True
        Me.Button39.BackColor = System.Drawing.Color.Gray
        Me.Button39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button39.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button39.FlatAppearance.BorderSize = 0
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button39.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.ForeColor = System.Drawing.Color.White
        Me.Button39.Location = New System.Drawing.Point(38, 340)
        Me.Button39.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(236, 48)
        Me.Button39.TabIndex = 18657
        Me.Button39.Text = "Show Diamond PO Weight B"
        Me.Button39.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button39.UseCompatibleTextRendering = True
        Me.Button39.UseVisualStyleBackColor = True
        Me.Button32.BackColor = System.Drawing.Color.Gray
        Me.Button32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button32.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button32.FlatAppearance.BorderSize = 0
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.ForeColor = System.Drawing.Color.White
        Me.Button32.Location = New System.Drawing.Point(297, 196)
        Me.Button32.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(236, 48)
        Me.Button32.TabIndex = 18656
        Me.Button32.Text = "DISABLE STONE DETAILS"
        Me.Button32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button32.UseCompatibleTextRendering = True
        Me.Button32.UseVisualStyleBackColor = True
        Me.Button31.BackColor = System.Drawing.Color.Gray
        Me.Button31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button31.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button31.FlatAppearance.BorderSize = 0
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.White
        Me.Button31.Location = New System.Drawing.Point(38, 196)
        Me.Button31.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(236, 48)
        Me.Button31.TabIndex = 18655
        Me.Button31.Text = "ENABLE STONE DETAILS"
        Me.Button31.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button31.UseCompatibleTextRendering = True
        Me.Button31.UseVisualStyleBackColor = True
        Me.Button30.BackColor = System.Drawing.Color.Gray
        Me.Button30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button30.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button30.FlatAppearance.BorderSize = 0
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.ForeColor = System.Drawing.Color.White
        Me.Button30.Location = New System.Drawing.Point(297, 118)
        Me.Button30.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(236, 48)
        Me.Button30.TabIndex = 18654
        Me.Button30.Text = "CLEAR SERVICE HEADERS"
        Me.Button30.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button30.UseCompatibleTextRendering = True
        Me.Button30.UseVisualStyleBackColor = True
        Me.Button29.BackColor = System.Drawing.Color.Gray
        Me.Button29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button29.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button29.FlatAppearance.BorderSize = 0
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.ForeColor = System.Drawing.Color.White
        Me.Button29.Location = New System.Drawing.Point(297, 267)
        Me.Button29.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(236, 48)
        Me.Button29.TabIndex = 18653
        Me.Button29.Text = "DISABLE 360 Degrees Customer Feature"
        Me.Button29.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button29.UseCompatibleTextRendering = True
        Me.Button29.UseVisualStyleBackColor = True
        Me.Button28.BackColor = System.Drawing.Color.Gray
        Me.Button28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button28.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button28.FlatAppearance.BorderSize = 0
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.White
        Me.Button28.Location = New System.Drawing.Point(38, 267)
        Me.Button28.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(236, 48)
        Me.Button28.TabIndex = 18652
        Me.Button28.Text = "ENABLE 360 Degrees Customer Feature"
        Me.Button28.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button28.UseCompatibleTextRendering = True
        Me.Button28.UseVisualStyleBackColor = True
        Me.Button27.BackColor = System.Drawing.Color.Gray
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button27.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button27.FlatAppearance.BorderSize = 0
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.ForeColor = System.Drawing.Color.White
        Me.Button27.Location = New System.Drawing.Point(38, 118)
        Me.Button27.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(236, 48)
        Me.Button27.TabIndex = 18651
        Me.Button27.Text = "CLEAR SERVICE SCREEN"
        Me.Button27.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button27.UseCompatibleTextRendering = True
        Me.Button27.UseVisualStyleBackColor = True
        Me.B_View.BackColor = System.Drawing.Color.Gray
        Me.B_View.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_View.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_View.FlatAppearance.BorderSize = 0
        Me.B_View.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_View.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_View.ForeColor = System.Drawing.Color.White
        Me.B_View.Location = New System.Drawing.Point(38, 47)
        Me.B_View.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_View.Name = "B_View"
        Me.B_View.Size = New System.Drawing.Size(236, 48)
        Me.B_View.TabIndex = 18650
        Me.B_View.Text = "REMOVE LAST HF"
        Me.B_View.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_View.UseCompatibleTextRendering = True
        Me.B_View.UseVisualStyleBackColor = True
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.Button67)
        Me.TabPage2.Controls.Add(Me.Button66)
        Me.TabPage2.Controls.Add(Me.Button65)
        Me.TabPage2.Controls.Add(Me.Button62)
        Me.TabPage2.Controls.Add(Me.Button61)
        Me.TabPage2.Controls.Add(Me.Button60)
        Me.TabPage2.Controls.Add(Me.Button56)
        Me.TabPage2.Controls.Add(Me.B_View_Images)
        Me.TabPage2.Controls.Add(Me.Button49)
        Me.TabPage2.Controls.Add(Me.T_Query)
        Me.TabPage2.Controls.Add(Me.Button26)
        Me.TabPage2.Controls.Add(Me.DataGrid)
        Me.TabPage2.Controls.Add(Me.Button25)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.T_From)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.T_To)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.T_Database_Version)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.T_Application_Version)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Button24)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Button23)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button22)
        Me.TabPage2.Controls.Add(Me.T_Code)
        Me.TabPage2.Controls.Add(Me.Button21)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.Button20)
        Me.TabPage2.Controls.Add(Me.T_Bulk_User)
        Me.TabPage2.Controls.Add(Me.B_Create_PRN_File)
        Me.TabPage2.Controls.Add(Me.T_Bulk_Password)
        Me.TabPage2.Controls.Add(Me.Button19)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Button18)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Button17)
        Me.TabPage2.Controls.Add(Me.Button8)
        Me.TabPage2.Controls.Add(Me.B_Shopify)
        Me.TabPage2.Controls.Add(Me.Button9)
        Me.TabPage2.Controls.Add(Me.B_Print_Barcod)
        Me.TabPage2.Controls.Add(Me.Button10)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button16)
        Me.TabPage2.Controls.Add(Me.DG)
        Me.TabPage2.Controls.Add(Me.Button15)
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Controls.Add(Me.Button14)
        Me.TabPage2.Controls.Add(Me.Button12)
        Me.TabPage2.Controls.Add(Me.Button13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(2642, 1030)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "OTHER"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.Button67.BackColor = System.Drawing.Color.Gray
        Me.Button67.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button67.FlatAppearance.BorderSize = 0
        Me.Button67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button67.ForeColor = System.Drawing.Color.White
        Me.Button67.Location = New System.Drawing.Point(898, 683)
        Me.Button67.Margin = New System.Windows.Forms.Padding(4)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(147, 91)
        Me.Button67.TabIndex = 219
        Me.Button67.Text = "COMPRESS GOLD ITEMS IMAGES With HIGH STORAGE"
        Me.Button67.UseVisualStyleBackColor = True
        Me.Button66.BackColor = System.Drawing.Color.Gray
        Me.Button66.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button66.FlatAppearance.BorderSize = 0
        Me.Button66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button66.ForeColor = System.Drawing.Color.White
        Me.Button66.Location = New System.Drawing.Point(898, 568)
        Me.Button66.Margin = New System.Windows.Forms.Padding(4)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(147, 91)
        Me.Button66.TabIndex = 218
        Me.Button66.Text = "Compress Repair Images"
        Me.Button66.UseVisualStyleBackColor = True
        Me.Button65.BackColor = System.Drawing.Color.Gray
        Me.Button65.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button65.FlatAppearance.BorderSize = 0
        Me.Button65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button65.ForeColor = System.Drawing.Color.White
        Me.Button65.Location = New System.Drawing.Point(898, 457)
        Me.Button65.Margin = New System.Windows.Forms.Padding(4)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(147, 91)
        Me.Button65.TabIndex = 217
        Me.Button65.Text = "COMPRESS IMAGES With HIGH STORAGE by Tier"
        Me.Button65.UseVisualStyleBackColor = True
        Me.Button62.BackColor = System.Drawing.Color.Gray
        Me.Button62.ForeColor = System.Drawing.Color.Black
        Me.Button62.Location = New System.Drawing.Point(60, 789)
        Me.Button62.Margin = New System.Windows.Forms.Padding(4)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(359, 27)
        Me.Button62.TabIndex = 216
        Me.Button62.Text = "Extract MSG box Title"
        Me.Button62.UseVisualStyleBackColor = True
        Me.Button61.BackColor = System.Drawing.Color.Gray
        Me.Button61.ForeColor = System.Drawing.Color.Black
        Me.Button61.Location = New System.Drawing.Point(60, 754)
        Me.Button61.Margin = New System.Windows.Forms.Padding(4)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(359, 27)
        Me.Button61.TabIndex = 215
        Me.Button61.Text = "Extract MSG box text"
        Me.Button61.UseVisualStyleBackColor = True
        Me.Button60.BackColor = System.Drawing.Color.Gray
        Me.Button60.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button60.FlatAppearance.BorderSize = 0
        Me.Button60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button60.ForeColor = System.Drawing.Color.White
        Me.Button60.Location = New System.Drawing.Point(898, 346)
        Me.Button60.Margin = New System.Windows.Forms.Padding(4)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(147, 91)
        Me.Button60.TabIndex = 214
        Me.Button60.Text = "COMPRESS IMAGES With HIGH STORAGE"
        Me.Button60.UseVisualStyleBackColor = True
        Me.Button56.BackColor = System.Drawing.Color.Gray
        Me.Button56.ForeColor = System.Drawing.Color.Black
        Me.Button56.Location = New System.Drawing.Point(60, 719)
        Me.Button56.Margin = New System.Windows.Forms.Padding(4)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(359, 27)
        Me.Button56.TabIndex = 213
        Me.Button56.Text = "Extract All Names"
        Me.Button56.UseVisualStyleBackColor = True
        Me.B_View_Images.BackColor = System.Drawing.Color.Gray
        Me.B_View_Images.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_View_Images.ForeColor = System.Drawing.Color.White
        Me.B_View_Images.Location = New System.Drawing.Point(1202, 559)
        Me.B_View_Images.Margin = New System.Windows.Forms.Padding(4)
        Me.B_View_Images.Name = "B_View_Images"
        Me.B_View_Images.Size = New System.Drawing.Size(192, 91)
        Me.B_View_Images.TabIndex = 212
        Me.B_View_Images.Text = "View Inventory Images"
        Me.B_View_Images.UseVisualStyleBackColor = True
        Me.Button49.BackColor = System.Drawing.Color.Gray
        Me.Button49.ForeColor = System.Drawing.Color.White
        Me.Button49.Location = New System.Drawing.Point(1737, 259)
        Me.Button49.Margin = New System.Windows.Forms.Padding(4)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(125, 45)
        Me.Button49.TabIndex = 211
        Me.Button49.Text = "TEST INV PRINT"
        Me.Button49.UseVisualStyleBackColor = True
        Me.TabPage3.Controls.Add(Me.Button37)
        Me.TabPage3.Controls.Add(Me.L_Connection)
        Me.TabPage3.Controls.Add(Me.Button36)
        Me.TabPage3.Controls.Add(Me.Button35)
        Me.TabPage3.Controls.Add(Me.T_Weight)
        Me.TabPage3.Controls.Add(Me.Button33)
        Me.TabPage3.Controls.Add(Me.Button34)
        Me.TabPage3.Controls.Add(Me.T_PORT_READER)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(2642, 1030)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "My PORT READER"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.Button37.BackColor = System.Drawing.Color.Gray
        Me.Button37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button37.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button37.FlatAppearance.BorderSize = 0
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.White
        Me.Button37.Location = New System.Drawing.Point(1088, 127)
        Me.Button37.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(236, 48)
        Me.Button37.TabIndex = 18789
        Me.Button37.Text = "STOP READING ON PORT"
        Me.Button37.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button37.UseCompatibleTextRendering = True
        Me.Button37.UseVisualStyleBackColor = True
        Me.L_Connection.AutoSize = True
        Me.L_Connection.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Connection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Connection.Location = New System.Drawing.Point(679, 23)
        Me.L_Connection.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Connection.Name = "L_Connection"
        Me.L_Connection.Size = New System.Drawing.Size(139, 29)
        Me.L_Connection.TabIndex = 18788
        Me.L_Connection.Text = "Connected"
        Me.L_Connection.Visible = False
        Me.Button36.BackColor = System.Drawing.Color.Gray
        Me.Button36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button36.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button36.FlatAppearance.BorderSize = 0
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.ForeColor = System.Drawing.Color.White
        Me.Button36.Location = New System.Drawing.Point(1088, 61)
        Me.Button36.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(236, 48)
        Me.Button36.TabIndex = 18787
        Me.Button36.Text = "READ ALL ON PORT"
        Me.Button36.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button36.UseCompatibleTextRendering = True
        Me.Button36.UseVisualStyleBackColor = True
        Me.Button35.BackColor = System.Drawing.Color.Gray
        Me.Button35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button35.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button35.FlatAppearance.BorderSize = 0
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.ForeColor = System.Drawing.Color.White
        Me.Button35.Location = New System.Drawing.Point(1088, 4)
        Me.Button35.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(236, 48)
        Me.Button35.TabIndex = 18786
        Me.Button35.Text = "CREATE NEW CONNECTION"
        Me.Button35.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button35.UseCompatibleTextRendering = True
        Me.Button35.UseVisualStyleBackColor = True
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(772, 61)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Weight.Multiline = True
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(170, 40)
        Me.T_Weight.TabIndex = 18785
        Me.Button33.BackColor = System.Drawing.Color.Gray
        Me.Button33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button33.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button33.FlatAppearance.BorderSize = 0
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.ForeColor = System.Drawing.Color.White
        Me.Button33.Location = New System.Drawing.Point(294, 4)
        Me.Button33.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(236, 48)
        Me.Button33.TabIndex = 18784
        Me.Button33.Text = "STOP READING"
        Me.Button33.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button33.UseCompatibleTextRendering = True
        Me.Button33.UseVisualStyleBackColor = True
        Me.Button34.BackColor = System.Drawing.Color.Gray
        Me.Button34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button34.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button34.FlatAppearance.BorderSize = 0
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.ForeColor = System.Drawing.Color.White
        Me.Button34.Location = New System.Drawing.Point(28, 4)
        Me.Button34.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(236, 48)
        Me.Button34.TabIndex = 18782
        Me.Button34.Text = "READ ALL ON PORT"
        Me.Button34.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button34.UseCompatibleTextRendering = True
        Me.Button34.UseVisualStyleBackColor = True
        Me.T_PORT_READER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PORT_READER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PORT_READER.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PORT_READER.ForeColor = System.Drawing.Color.Black
        Me.T_PORT_READER.Location = New System.Drawing.Point(28, 61)
        Me.T_PORT_READER.Margin = New System.Windows.Forms.Padding(5)
        Me.T_PORT_READER.Multiline = True
        Me.T_PORT_READER.Name = "T_PORT_READER"
        Me.T_PORT_READER.Size = New System.Drawing.Size(735, 556)
        Me.T_PORT_READER.TabIndex = 6
        Me.TabPage4.Controls.Add(Me.CB_Website_Integration)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.T_Integration_URL)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.T_Integration_Secret)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.CB_Integration_Type)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.T_Integration_Key)
        Me.TabPage4.Controls.Add(Me.B_Website_Update)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(2642, 1030)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Website Integration"
        Me.TabPage4.UseVisualStyleBackColor = True
        Me.CB_Website_Integration.AutoSize = True
        Me.CB_Website_Integration.BackColor = System.Drawing.Color.Gray
        Me.CB_Website_Integration.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.8!)
        Me.CB_Website_Integration.ForeColor = System.Drawing.Color.White
        Me.CB_Website_Integration.Location = New System.Drawing.Point(36, 42)
        Me.CB_Website_Integration.Name = "CB_Website_Integration"
        Me.CB_Website_Integration.Size = New System.Drawing.Size(221, 30)
        Me.CB_Website_Integration.TabIndex = 18674
        Me.CB_Website_Integration.Text = "Website Integration"
        Me.CB_Website_Integration.UseVisualStyleBackColor = True
    End Sub
End Class
