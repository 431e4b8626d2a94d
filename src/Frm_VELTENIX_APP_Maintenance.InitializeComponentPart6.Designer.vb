Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.TG_Client_Voucher_Extra_Copy.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Client_Voucher_Extra_Copy.Name = "TG_Client_Voucher_Extra_Copy"
        Me.TG_Client_Voucher_Extra_Copy.Size = New System.Drawing.Size(56, 25)
        Me.TG_Client_Voucher_Extra_Copy.TabIndex = 19062
        '
        'B_Supplier_Image_Directory
        '
        Me.B_Supplier_Image_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Supplier_Image_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Supplier_Image_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Supplier_Image_Directory.FlatAppearance.BorderSize = 0
        Me.B_Supplier_Image_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Supplier_Image_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Supplier_Image_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Supplier_Image_Directory.Location = New System.Drawing.Point(2025, 1354)
        Me.B_Supplier_Image_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Supplier_Image_Directory.Name = "B_Supplier_Image_Directory"
        Me.B_Supplier_Image_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Supplier_Image_Directory.TabIndex = 19060
        Me.B_Supplier_Image_Directory.Text = "UPDATE"
        Me.B_Supplier_Image_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Supplier_Image_Directory.UseCompatibleTextRendering = True
        Me.B_Supplier_Image_Directory.UseVisualStyleBackColor = True
        '
        'T_Supplier_Image_Directory
        '
        Me.T_Supplier_Image_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Image_Directory.Location = New System.Drawing.Point(1772, 1359)
        Me.T_Supplier_Image_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_Image_Directory.Name = "T_Supplier_Image_Directory"
        Me.T_Supplier_Image_Directory.Size = New System.Drawing.Size(236, 22)
        Me.T_Supplier_Image_Directory.TabIndex = 19059
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(1484, 1361)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(203, 23)
        Me.Label125.TabIndex = 19058
        Me.Label125.Text = "Supplier_Image_Directory"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(406, 1422)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(171, 23)
        Me.Label124.TabIndex = 19056
        Me.Label124.Text = "Certificate No Layout"
        '
        'TG_Certificate_No_Layout
        '
        Me.TG_Certificate_No_Layout.Checked = False
        Me.TG_Certificate_No_Layout.Location = New System.Drawing.Point(633, 1419)
        Me.TG_Certificate_No_Layout.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Certificate_No_Layout.Name = "TG_Certificate_No_Layout"
        Me.TG_Certificate_No_Layout.Size = New System.Drawing.Size(56, 25)
        Me.TG_Certificate_No_Layout.TabIndex = 19057
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(406, 1380)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(196, 23)
        Me.Label123.TabIndex = 19054
        Me.Label123.Text = "Override_Exchange_Rate"
        '
        'TG_Override_Exchange_Rate
        '
        Me.TG_Override_Exchange_Rate.Checked = False
        Me.TG_Override_Exchange_Rate.Location = New System.Drawing.Point(633, 1378)
        Me.TG_Override_Exchange_Rate.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Override_Exchange_Rate.Name = "TG_Override_Exchange_Rate"
        Me.TG_Override_Exchange_Rate.Size = New System.Drawing.Size(56, 25)
        Me.TG_Override_Exchange_Rate.TabIndex = 19055
        '
        'B_Invoice_Directory
        '
        Me.B_Invoice_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Invoice_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Invoice_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Invoice_Directory.FlatAppearance.BorderSize = 0
        Me.B_Invoice_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Invoice_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Invoice_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Invoice_Directory.Location = New System.Drawing.Point(2025, 1310)
        Me.B_Invoice_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Invoice_Directory.Name = "B_Invoice_Directory"
        Me.B_Invoice_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Invoice_Directory.TabIndex = 19053
        Me.B_Invoice_Directory.Text = "UPDATE"
        Me.B_Invoice_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Invoice_Directory.UseCompatibleTextRendering = True
        Me.B_Invoice_Directory.UseVisualStyleBackColor = True
        '
        'T_Invoice_Directory
        '
        Me.T_Invoice_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_Directory.Location = New System.Drawing.Point(1772, 1314)
        Me.T_Invoice_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Invoice_Directory.Name = "T_Invoice_Directory"
        Me.T_Invoice_Directory.Size = New System.Drawing.Size(236, 22)
        Me.T_Invoice_Directory.TabIndex = 19052
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(1484, 1316)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(140, 23)
        Me.Label122.TabIndex = 19051
        Me.Label122.Text = "Invoice_Directory"
        '
        'B_Email_Password
        '
        Me.B_Email_Password.BackColor = System.Drawing.Color.Gray
        Me.B_Email_Password.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Email_Password.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Email_Password.FlatAppearance.BorderSize = 0
        Me.B_Email_Password.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Email_Password.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Email_Password.ForeColor = System.Drawing.Color.White
        Me.B_Email_Password.Location = New System.Drawing.Point(2025, 1266)
        Me.B_Email_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Email_Password.Name = "B_Email_Password"
        Me.B_Email_Password.Size = New System.Drawing.Size(90, 34)
        Me.B_Email_Password.TabIndex = 19050
        Me.B_Email_Password.Text = "UPDATE"
        Me.B_Email_Password.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Email_Password.UseCompatibleTextRendering = True
        Me.B_Email_Password.UseVisualStyleBackColor = True
        '
        'T_Email_Password
        '
        Me.T_Email_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Email_Password.Location = New System.Drawing.Point(1772, 1271)
        Me.T_Email_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Email_Password.Name = "T_Email_Password"
        Me.T_Email_Password.Size = New System.Drawing.Size(236, 22)
        Me.T_Email_Password.TabIndex = 19049
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(1484, 1273)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(128, 23)
        Me.Label121.TabIndex = 19048
        Me.Label121.Text = "Email_Password"
        '
        'B_Email_User
        '
        Me.B_Email_User.BackColor = System.Drawing.Color.Gray
        Me.B_Email_User.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Email_User.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Email_User.FlatAppearance.BorderSize = 0
        Me.B_Email_User.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Email_User.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Email_User.ForeColor = System.Drawing.Color.White
        Me.B_Email_User.Location = New System.Drawing.Point(2025, 1222)
        Me.B_Email_User.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Email_User.Name = "B_Email_User"
        Me.B_Email_User.Size = New System.Drawing.Size(90, 34)
        Me.B_Email_User.TabIndex = 19047
        Me.B_Email_User.Text = "UPDATE"
        Me.B_Email_User.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Email_User.UseCompatibleTextRendering = True
        Me.B_Email_User.UseVisualStyleBackColor = True
        '
        'T_Email_User
        '
        Me.T_Email_User.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Email_User.Location = New System.Drawing.Point(1772, 1233)
        Me.T_Email_User.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Email_User.Name = "T_Email_User"
        Me.T_Email_User.Size = New System.Drawing.Size(236, 22)
        Me.T_Email_User.TabIndex = 19046
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(1484, 1235)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(92, 23)
        Me.Label120.TabIndex = 19045
        Me.Label120.Text = "Email_User"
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
        Me.B_SMTP_Port.Location = New System.Drawing.Point(1300, 1371)
        Me.B_SMTP_Port.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMTP_Port.Name = "B_SMTP_Port"
        Me.B_SMTP_Port.Size = New System.Drawing.Size(90, 34)
        Me.B_SMTP_Port.TabIndex = 19044
        Me.B_SMTP_Port.Text = "UPDATE"
        Me.B_SMTP_Port.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMTP_Port.UseCompatibleTextRendering = True
        Me.B_SMTP_Port.UseVisualStyleBackColor = True
        '
        'T_SMTP_Port
        '
        Me.T_SMTP_Port.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMTP_Port.Location = New System.Drawing.Point(1046, 1376)
        Me.T_SMTP_Port.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMTP_Port.Name = "T_SMTP_Port"
        Me.T_SMTP_Port.Size = New System.Drawing.Size(236, 22)
        Me.T_SMTP_Port.TabIndex = 19043
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(866, 1378)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(91, 23)
        Me.Label119.TabIndex = 19042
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
        Me.B_SMTP_Server.Location = New System.Drawing.Point(1300, 1340)
        Me.B_SMTP_Server.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMTP_Server.Name = "B_SMTP_Server"
        Me.B_SMTP_Server.Size = New System.Drawing.Size(90, 34)
        Me.B_SMTP_Server.TabIndex = 19041
        Me.B_SMTP_Server.Text = "UPDATE"
        Me.B_SMTP_Server.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMTP_Server.UseCompatibleTextRendering = True
        Me.B_SMTP_Server.UseVisualStyleBackColor = True
        '
        'T_SMTP_Server
        '
        Me.T_SMTP_Server.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMTP_Server.Location = New System.Drawing.Point(1046, 1345)
        Me.T_SMTP_Server.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMTP_Server.Name = "T_SMTP_Server"
        Me.T_SMTP_Server.Size = New System.Drawing.Size(236, 22)
        Me.T_SMTP_Server.TabIndex = 19040
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(866, 1347)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(107, 23)
        Me.Label118.TabIndex = 19039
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
        Me.Button55.Location = New System.Drawing.Point(1300, 1310)
        Me.Button55.Margin = New System.Windows.Forms.Padding(4)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(90, 34)
        Me.Button55.TabIndex = 19038
        Me.Button55.Text = "UPDATE"
        Me.Button55.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button55.UseCompatibleTextRendering = True
        Me.Button55.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(1046, 1315)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(236, 22)
        Me.TextBox2.TabIndex = 19037
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(866, 1318)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(107, 23)
        Me.Label117.TabIndex = 19036
        Me.Label117.Text = "Gem_Shapes"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(407, 1925)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(125, 23)
        Me.Label116.TabIndex = 19034
        Me.Label116.Text = "Payroll_Module"
        '
        'TG_Payroll_Module
        '
        Me.TG_Payroll_Module.Checked = False
        Me.TG_Payroll_Module.Location = New System.Drawing.Point(635, 1924)
        Me.TG_Payroll_Module.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Payroll_Module.Name = "TG_Payroll_Module"
        Me.TG_Payroll_Module.Size = New System.Drawing.Size(56, 25)
        Me.TG_Payroll_Module.TabIndex = 19035
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(407, 1896)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(168, 23)
        Me.Label115.TabIndex = 19032
        Me.Label115.Text = "Sales_Client_Supplier"
        '
        'TG_Sales_Client_Supplier
        '
        Me.TG_Sales_Client_Supplier.Checked = False
        Me.TG_Sales_Client_Supplier.Location = New System.Drawing.Point(635, 1894)
        Me.TG_Sales_Client_Supplier.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Client_Supplier.Name = "TG_Sales_Client_Supplier"
        Me.TG_Sales_Client_Supplier.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Client_Supplier.TabIndex = 19033
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(407, 1339)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(219, 23)
        Me.Label114.TabIndex = 19030
        Me.Label114.Text = "Future_Payments_Reminder"
        '
        'TG_Future_Payments_Reminder
        '
        Me.TG_Future_Payments_Reminder.Checked = False
        Me.TG_Future_Payments_Reminder.Location = New System.Drawing.Point(635, 1337)
        Me.TG_Future_Payments_Reminder.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Future_Payments_Reminder.Name = "TG_Future_Payments_Reminder"
        Me.TG_Future_Payments_Reminder.Size = New System.Drawing.Size(56, 25)
        Me.TG_Future_Payments_Reminder.TabIndex = 19031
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
        Me.B_Rappaprt_Password.Location = New System.Drawing.Point(1300, 1233)
        Me.B_Rappaprt_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Rappaprt_Password.Name = "B_Rappaprt_Password"
        Me.B_Rappaprt_Password.Size = New System.Drawing.Size(90, 34)
        Me.B_Rappaprt_Password.TabIndex = 19029
        Me.B_Rappaprt_Password.Text = "UPDATE"
        Me.B_Rappaprt_Password.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Rappaprt_Password.UseCompatibleTextRendering = True
        Me.B_Rappaprt_Password.UseVisualStyleBackColor = True
        '
        'T_Rappaprt_Password
        '
        Me.T_Rappaprt_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Rappaprt_Password.Location = New System.Drawing.Point(1046, 1238)
        Me.T_Rappaprt_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Rappaprt_Password.Name = "T_Rappaprt_Password"
        Me.T_Rappaprt_Password.Size = New System.Drawing.Size(236, 22)
        Me.T_Rappaprt_Password.TabIndex = 19028
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(866, 1240)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(155, 23)
        Me.Label113.TabIndex = 19027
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
        Me.B_Rappaprt_User_Name.Location = New System.Drawing.Point(1300, 1196)
        Me.B_Rappaprt_User_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Rappaprt_User_Name.Name = "B_Rappaprt_User_Name"
        Me.B_Rappaprt_User_Name.Size = New System.Drawing.Size(90, 34)
        Me.B_Rappaprt_User_Name.TabIndex = 19026
        Me.B_Rappaprt_User_Name.Text = "UPDATE"
        Me.B_Rappaprt_User_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Rappaprt_User_Name.UseCompatibleTextRendering = True
        Me.B_Rappaprt_User_Name.UseVisualStyleBackColor = True
        '
        'T_Rappaprt_User_Name
        '
        Me.T_Rappaprt_User_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Rappaprt_User_Name.Location = New System.Drawing.Point(1046, 1201)
        Me.T_Rappaprt_User_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Rappaprt_User_Name.Name = "T_Rappaprt_User_Name"
        Me.T_Rappaprt_User_Name.Size = New System.Drawing.Size(236, 22)
        Me.T_Rappaprt_User_Name.TabIndex = 19025
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(866, 1203)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(172, 23)
        Me.Label112.TabIndex = 19024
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
        Me.B_Gem_Shapes.Location = New System.Drawing.Point(1300, 1166)
        Me.B_Gem_Shapes.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Gem_Shapes.Name = "B_Gem_Shapes"
        Me.B_Gem_Shapes.Size = New System.Drawing.Size(90, 34)
        Me.B_Gem_Shapes.TabIndex = 19023
        Me.B_Gem_Shapes.Text = "UPDATE"
        Me.B_Gem_Shapes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gem_Shapes.UseCompatibleTextRendering = True
        Me.B_Gem_Shapes.UseVisualStyleBackColor = True
        '
        'T_Gem_Shapes
        '
        Me.T_Gem_Shapes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gem_Shapes.Location = New System.Drawing.Point(1046, 1171)
        Me.T_Gem_Shapes.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gem_Shapes.Name = "T_Gem_Shapes"
        Me.T_Gem_Shapes.Size = New System.Drawing.Size(236, 22)
        Me.T_Gem_Shapes.TabIndex = 19022
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(866, 1174)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(107, 23)
        Me.Label111.TabIndex = 19021
        Me.Label111.Text = "Gem_Shapes"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(866, 1279)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(313, 23)
        Me.Label104.TabIndex = 19019
        Me.Label104.Text = "Retrieve_Rappaport_Price_Automatically"
        '
        'TG_Retrieve_Rappaport_Price_Automatically
        '
        Me.TG_Retrieve_Rappaport_Price_Automatically.Checked = False
        Me.TG_Retrieve_Rappaport_Price_Automatically.Location = New System.Drawing.Point(1195, 1278)
        Me.TG_Retrieve_Rappaport_Price_Automatically.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Retrieve_Rappaport_Price_Automatically.Name = "TG_Retrieve_Rappaport_Price_Automatically"
        Me.TG_Retrieve_Rappaport_Price_Automatically.Size = New System.Drawing.Size(56, 25)
        Me.TG_Retrieve_Rappaport_Price_Automatically.TabIndex = 19020
        '
        'B_Update_Migrated_Inventory_ID
        '
        Me.B_Update_Migrated_Inventory_ID.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Migrated_Inventory_ID.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Migrated_Inventory_ID.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update_Migrated_Inventory_ID.FlatAppearance.BorderSize = 0
        Me.B_Update_Migrated_Inventory_ID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Migrated_Inventory_ID.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Update_Migrated_Inventory_ID.ForeColor = System.Drawing.Color.White
        Me.B_Update_Migrated_Inventory_ID.Location = New System.Drawing.Point(2504, 233)
        Me.B_Update_Migrated_Inventory_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update_Migrated_Inventory_ID.Name = "B_Update_Migrated_Inventory_ID"
        Me.B_Update_Migrated_Inventory_ID.Size = New System.Drawing.Size(90, 34)
        Me.B_Update_Migrated_Inventory_ID.TabIndex = 19018
        Me.B_Update_Migrated_Inventory_ID.Text = "UPDATE"
        Me.B_Update_Migrated_Inventory_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Migrated_Inventory_ID.UseCompatibleTextRendering = True
        Me.B_Update_Migrated_Inventory_ID.UseVisualStyleBackColor = True
        '
        'T_Update_Migrated_Inventory_ID
        '
        Me.T_Update_Migrated_Inventory_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Update_Migrated_Inventory_ID.Location = New System.Drawing.Point(2412, 240)
        Me.T_Update_Migrated_Inventory_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Update_Migrated_Inventory_ID.Name = "T_Update_Migrated_Inventory_ID"
        Me.T_Update_Migrated_Inventory_ID.Size = New System.Drawing.Size(79, 22)
        Me.T_Update_Migrated_Inventory_ID.TabIndex = 19017
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TG_Services_Module)
        Me.Panel1.Controls.Add(Me.Label143)
        Me.Panel1.Controls.Add(Me.TG_Quotation)
        Me.Panel1.Controls.Add(Me.Label136)
        Me.Panel1.Controls.Add(Me.TG_Manufacturing)
        Me.Panel1.Controls.Add(Me.T)
        Me.Panel1.Controls.Add(Me.Toggle13)
        Me.Panel1.Controls.Add(Me.Label101)
        Me.Panel1.Controls.Add(Me.TG_Wholesale)
        Me.Panel1.Controls.Add(Me.Label99)
        Me.Panel1.Controls.Add(Me.TG_Dashboard)
        Me.Panel1.Controls.Add(Me.Label87)
        Me.Panel1.Controls.Add(Me.TG_Special_Order)
        Me.Panel1.Controls.Add(Me.Label58)
        Me.Panel1.Controls.Add(Me.TG_Settings)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Controls.Add(Me.TG_Polish)
        Me.Panel1.Controls.Add(Me.Label48)
        Me.Panel1.Controls.Add(Me.TG_Consignment)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.TG_Gold_Purchase)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.TG_Production)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.TG_Repairs)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Location = New System.Drawing.Point(1404, 762)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(869, 280)
        Me.Panel1.TabIndex = 19016
        '
        'TG_Services_Module
        '
        Me.TG_Services_Module.Checked = False
        Me.TG_Services_Module.Location = New System.Drawing.Point(813, 23)
        Me.TG_Services_Module.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Services_Module.Name = "TG_Services_Module"
        Me.TG_Services_Module.Size = New System.Drawing.Size(56, 25)
        Me.TG_Services_Module.TabIndex = 19000
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(614, 23)
        Me.Label143.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(135, 23)
        Me.Label143.TabIndex = 18999
        Me.Label143.Text = "Services_Module"
        '
        'TG_Quotation
        '
        Me.TG_Quotation.Checked = False
        Me.TG_Quotation.Location = New System.Drawing.Point(537, 239)
        Me.TG_Quotation.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Quotation.Name = "TG_Quotation"
        Me.TG_Quotation.Size = New System.Drawing.Size(56, 25)
        Me.TG_Quotation.TabIndex = 18998
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(337, 239)
        Me.Label136.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(88, 23)
        Me.Label136.TabIndex = 18997
        Me.Label136.Text = "Quotation"
        '
        'TG_Manufacturing
        '
        Me.TG_Manufacturing.Checked = False
        Me.TG_Manufacturing.Location = New System.Drawing.Point(537, 205)
        Me.TG_Manufacturing.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Manufacturing.Name = "TG_Manufacturing"
        Me.TG_Manufacturing.Size = New System.Drawing.Size(56, 25)
        Me.TG_Manufacturing.TabIndex = 18996
        '
        'T
        '
        Me.T.AutoSize = True
        Me.T.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T.Location = New System.Drawing.Point(337, 205)
        Me.T.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.T.Name = "T"
        Me.T.Size = New System.Drawing.Size(122, 23)
        Me.T.TabIndex = 18995
        Me.T.Text = "Manufacturing"
        '
        'Toggle13
        '
        Me.Toggle13.Checked = False
        Me.Toggle13.Location = New System.Drawing.Point(537, 157)
        Me.Toggle13.Margin = New System.Windows.Forms.Padding(4)
        Me.Toggle13.Name = "Toggle13"
        Me.Toggle13.Size = New System.Drawing.Size(56, 25)
        Me.Toggle13.TabIndex = 18989
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(337, 157)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(163, 23)
        Me.Label101.TabIndex = 18988
        Me.Label101.Text = "Gold Purchase Sales"
        '
        'TG_Wholesale
        '
        Me.TG_Wholesale.Checked = False
        Me.TG_Wholesale.Location = New System.Drawing.Point(537, 106)
        Me.TG_Wholesale.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Wholesale.Name = "TG_Wholesale"
        Me.TG_Wholesale.Size = New System.Drawing.Size(56, 25)
        Me.TG_Wholesale.TabIndex = 18984
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(337, 106)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(189, 23)
        Me.Label99.TabIndex = 18983
        Me.Label99.Text = "WholeSale Transactions"
        '
        'TG_Dashboard
        '
        Me.TG_Dashboard.Checked = False
        Me.TG_Dashboard.Location = New System.Drawing.Point(537, 59)
        Me.TG_Dashboard.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Dashboard.Name = "TG_Dashboard"
        Me.TG_Dashboard.Size = New System.Drawing.Size(56, 25)
        Me.TG_Dashboard.TabIndex = 18953
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(337, 59)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(93, 23)
        Me.Label87.TabIndex = 18952
        Me.Label87.Text = "Dashboard"
        '
        'TG_Special_Order
        '
        Me.TG_Special_Order.Checked = False
        Me.TG_Special_Order.Location = New System.Drawing.Point(537, 21)
        Me.TG_Special_Order.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Special_Order.Name = "TG_Special_Order"
        Me.TG_Special_Order.Size = New System.Drawing.Size(56, 25)
        Me.TG_Special_Order.TabIndex = 18873
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(337, 21)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(112, 23)
        Me.Label58.TabIndex = 18872
        Me.Label58.Text = "Special Order"
        '
        'TG_Settings
        '
        Me.TG_Settings.Checked = False
        Me.TG_Settings.Location = New System.Drawing.Point(241, 239)
        Me.TG_Settings.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Settings.Name = "TG_Settings"
        Me.TG_Settings.Size = New System.Drawing.Size(56, 25)
        Me.TG_Settings.TabIndex = 18850
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(40, 239)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(71, 23)
        Me.Label49.TabIndex = 18849
        Me.Label49.Text = "Settings"
        '
        'TG_Polish
        '
        Me.TG_Polish.Checked = False
        Me.TG_Polish.Location = New System.Drawing.Point(240, 197)
        Me.TG_Polish.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Polish.Name = "TG_Polish"
        Me.TG_Polish.Size = New System.Drawing.Size(56, 25)
        Me.TG_Polish.TabIndex = 18848
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(40, 197)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(54, 23)
        Me.Label48.TabIndex = 18847
        Me.Label48.Text = "Polish"
        '
        'TG_Consignment
        '
        Me.TG_Consignment.Checked = False
        Me.TG_Consignment.Location = New System.Drawing.Point(240, 21)
        Me.TG_Consignment.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Consignment.Name = "TG_Consignment"
        Me.TG_Consignment.Size = New System.Drawing.Size(56, 25)
        Me.TG_Consignment.TabIndex = 18840
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(40, 23)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(112, 23)
        Me.Label44.TabIndex = 18839
        Me.Label44.Text = "Consignment"
        '
        'TG_Gold_Purchase
        '
        Me.TG_Gold_Purchase.Checked = False
        Me.TG_Gold_Purchase.Location = New System.Drawing.Point(240, 153)
        Me.TG_Gold_Purchase.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Gold_Purchase.Name = "TG_Gold_Purchase"
        Me.TG_Gold_Purchase.Size = New System.Drawing.Size(56, 25)
        Me.TG_Gold_Purchase.TabIndex = 18793
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(40, 155)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 23)
        Me.Label24.TabIndex = 18792
        Me.Label24.Text = "Gold Purchase"
        '
        'TG_Production
        '
        Me.TG_Production.Checked = False
        Me.TG_Production.Location = New System.Drawing.Point(240, 111)
        Me.TG_Production.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Production.Name = "TG_Production"
        Me.TG_Production.Size = New System.Drawing.Size(56, 25)
        Me.TG_Production.TabIndex = 18791
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(40, 113)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 23)
        Me.Label23.TabIndex = 18790
        Me.Label23.Text = "Production"
        '
        'TG_Repairs
        '
        Me.TG_Repairs.Checked = False
        Me.TG_Repairs.Location = New System.Drawing.Point(240, 65)
        Me.TG_Repairs.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Repairs.Name = "TG_Repairs"
        Me.TG_Repairs.Size = New System.Drawing.Size(56, 25)
        Me.TG_Repairs.TabIndex = 18771
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(40, 72)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 23)
        Me.Label15.TabIndex = 18770
        Me.Label15.Text = "Repairs"
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.Gray
        Me.Button59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button59.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button59.FlatAppearance.BorderSize = 0
        Me.Button59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button59.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button59.ForeColor = System.Drawing.Color.White
        Me.Button59.Location = New System.Drawing.Point(1772, 721)
        Me.Button59.Margin = New System.Windows.Forms.Padding(4)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(90, 34)
        Me.Button59.TabIndex = 19015
        Me.Button59.Text = "UPDATE"
        Me.Button59.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button59.UseCompatibleTextRendering = True
        Me.Button59.UseVisualStyleBackColor = True
        '
        'T_Inv_Report_Print_Template
        '
        Me.T_Inv_Report_Print_Template.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Inv_Report_Print_Template.Location = New System.Drawing.Point(1607, 726)
        Me.T_Inv_Report_Print_Template.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Inv_Report_Print_Template.Name = "T_Inv_Report_Print_Template"
        Me.T_Inv_Report_Print_Template.Size = New System.Drawing.Size(146, 22)
        Me.T_Inv_Report_Print_Template.TabIndex = 19014
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(1403, 728)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(204, 23)
        Me.Label110.TabIndex = 19013
        Me.Label110.Text = "Inv Report Print Template"
        '
        'Button58
        '
        Me.Button58.BackColor = System.Drawing.Color.Gray
        Me.Button58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button58.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button58.FlatAppearance.BorderSize = 0
        Me.Button58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button58.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button58.ForeColor = System.Drawing.Color.White
        Me.Button58.Location = New System.Drawing.Point(1771, 674)
        Me.Button58.Margin = New System.Windows.Forms.Padding(4)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(90, 34)
        Me.Button58.TabIndex = 19012
        Me.Button58.Text = "UPDATE"
        Me.Button58.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button58.UseCompatibleTextRendering = True
        Me.Button58.UseVisualStyleBackColor = True
        '
        'T_Default_Main_Screen
        '
        Me.T_Default_Main_Screen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Main_Screen.Location = New System.Drawing.Point(1606, 679)
        Me.T_Default_Main_Screen.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Default_Main_Screen.Name = "T_Default_Main_Screen"
        Me.T_Default_Main_Screen.Size = New System.Drawing.Size(146, 22)
        Me.T_Default_Main_Screen.TabIndex = 19011
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(1403, 681)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(164, 23)
        Me.Label109.TabIndex = 19010
        Me.Label109.Text = "Default Main Screen"
        '
        'B_Screen_Resolution
        '
        Me.B_Screen_Resolution.BackColor = System.Drawing.Color.Gray
        Me.B_Screen_Resolution.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Screen_Resolution.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Screen_Resolution.FlatAppearance.BorderSize = 0
        Me.B_Screen_Resolution.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Screen_Resolution.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Screen_Resolution.ForeColor = System.Drawing.Color.White
        Me.B_Screen_Resolution.Location = New System.Drawing.Point(1771, 631)
        Me.B_Screen_Resolution.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Screen_Resolution.Name = "B_Screen_Resolution"
        Me.B_Screen_Resolution.Size = New System.Drawing.Size(90, 34)
        Me.B_Screen_Resolution.TabIndex = 19009
        Me.B_Screen_Resolution.Text = "UPDATE"
        Me.B_Screen_Resolution.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Screen_Resolution.UseCompatibleTextRendering = True
        Me.B_Screen_Resolution.UseVisualStyleBackColor = True
        '
        'T_Screen_Resolution
        '
        Me.T_Screen_Resolution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Screen_Resolution.Location = New System.Drawing.Point(1606, 636)
        Me.T_Screen_Resolution.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Screen_Resolution.Name = "T_Screen_Resolution"
        Me.T_Screen_Resolution.Size = New System.Drawing.Size(146, 22)
        Me.T_Screen_Resolution.TabIndex = 19008
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(1403, 638)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(146, 23)
        Me.Label108.TabIndex = 19007
        Me.Label108.Text = "Screen Resolution"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(406, 832)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(226, 23)
        Me.Label107.TabIndex = 19005
        Me.Label107.Text = "Simplify Cash RV PV Screens"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(409, 713)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(175, 23)
        Me.Label71.TabIndex = 19003
        Me.Label71.Text = "Sales Order Auto Add"
        '
        'B_Single_Tag
        '
        Me.B_Single_Tag.BackColor = System.Drawing.Color.Gray
        Me.B_Single_Tag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Single_Tag.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Single_Tag.FlatAppearance.BorderSize = 0
        Me.B_Single_Tag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Single_Tag.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Single_Tag.ForeColor = System.Drawing.Color.White
        Me.B_Single_Tag.Location = New System.Drawing.Point(2103, 417)
        Me.B_Single_Tag.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Single_Tag.Name = "B_Single_Tag"
        Me.B_Single_Tag.Size = New System.Drawing.Size(90, 34)
        Me.B_Single_Tag.TabIndex = 19002
        Me.B_Single_Tag.Text = "UPDATE"
        Me.B_Single_Tag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Single_Tag.UseCompatibleTextRendering = True
        Me.B_Single_Tag.UseVisualStyleBackColor = True
        '
        'T_Single_Tag
        '
        Me.T_Single_Tag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Single_Tag.Location = New System.Drawing.Point(1788, 419)
        Me.T_Single_Tag.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Single_Tag.Name = "T_Single_Tag"
        Me.T_Single_Tag.Size = New System.Drawing.Size(292, 22)
        Me.T_Single_Tag.TabIndex = 19001
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(1535, 423)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(87, 23)
        Me.Label106.TabIndex = 19000
        Me.Label106.Text = "Single Tag"
        '
        'B_Manufacturing_Directory
        '
        Me.B_Manufacturing_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Manufacturing_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Manufacturing_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Manufacturing_Directory.FlatAppearance.BorderSize = 0
        Me.B_Manufacturing_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Manufacturing_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Manufacturing_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Manufacturing_Directory.Location = New System.Drawing.Point(2103, 374)
        Me.B_Manufacturing_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Manufacturing_Directory.Name = "B_Manufacturing_Directory"
        Me.B_Manufacturing_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Manufacturing_Directory.TabIndex = 18999
        Me.B_Manufacturing_Directory.Text = "UPDATE"
        Me.B_Manufacturing_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Manufacturing_Directory.UseCompatibleTextRendering = True
        Me.B_Manufacturing_Directory.UseVisualStyleBackColor = True
        '
        'T_Manufacturing_Directory
        '
        Me.T_Manufacturing_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Manufacturing_Directory.Location = New System.Drawing.Point(1788, 375)
        Me.T_Manufacturing_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Manufacturing_Directory.Name = "T_Manufacturing_Directory"
        Me.T_Manufacturing_Directory.Size = New System.Drawing.Size(292, 22)
        Me.T_Manufacturing_Directory.TabIndex = 18998
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(1535, 379)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(245, 23)
        Me.Label105.TabIndex = 18997
        Me.Label105.Text = "Manufacturing Order Directory"
        '
        'B_Invoice_Layout
        '
        Me.B_Invoice_Layout.BackColor = System.Drawing.Color.Gray
        Me.B_Invoice_Layout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Invoice_Layout.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Invoice_Layout.FlatAppearance.BorderSize = 0
        Me.B_Invoice_Layout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Invoice_Layout.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Invoice_Layout.ForeColor = System.Drawing.Color.White
        Me.B_Invoice_Layout.Location = New System.Drawing.Point(1768, 545)
        Me.B_Invoice_Layout.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Invoice_Layout.Name = "B_Invoice_Layout"
        Me.B_Invoice_Layout.Size = New System.Drawing.Size(90, 34)
        Me.B_Invoice_Layout.TabIndex = 18994
        Me.B_Invoice_Layout.Text = "UPDATE"
        Me.B_Invoice_Layout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Invoice_Layout.UseCompatibleTextRendering = True
        Me.B_Invoice_Layout.UseVisualStyleBackColor = True
        '
        'T_Invoice_Layout
        '
        Me.T_Invoice_Layout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_Layout.Location = New System.Drawing.Point(1684, 550)
        Me.T_Invoice_Layout.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Invoice_Layout.Name = "T_Invoice_Layout"
        Me.T_Invoice_Layout.Size = New System.Drawing.Size(67, 22)
        Me.T_Invoice_Layout.TabIndex = 18993
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(1400, 552)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(120, 23)
        Me.Label103.TabIndex = 18992
        Me.Label103.Text = "Invoice Layout"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(882, 1079)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(201, 23)
        Me.Label102.TabIndex = 18990
        Me.Label102.Text = "Print All Data In The Grid"
        '
        'B_Client_Report
        '
        Me.B_Client_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Client_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Client_Report.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Client_Report.FlatAppearance.BorderSize = 0
        Me.B_Client_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Client_Report.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Client_Report.ForeColor = System.Drawing.Color.White
        Me.B_Client_Report.Location = New System.Drawing.Point(3015, 776)
        Me.B_Client_Report.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Client_Report.Name = "B_Client_Report"
        Me.B_Client_Report.Size = New System.Drawing.Size(90, 34)
        Me.B_Client_Report.TabIndex = 18987
        Me.B_Client_Report.Text = "UPDATE"
        Me.B_Client_Report.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Client_Report.UseCompatibleTextRendering = True
        Me.B_Client_Report.UseVisualStyleBackColor = True
        '
        'T_Client_Report
        '
        Me.T_Client_Report.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Report.Location = New System.Drawing.Point(2797, 774)
        Me.T_Client_Report.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client_Report.Multiline = True
        Me.T_Client_Report.Name = "T_Client_Report"
        Me.T_Client_Report.Size = New System.Drawing.Size(198, 73)
        Me.T_Client_Report.TabIndex = 18986
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(2680, 776)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(110, 23)
        Me.Label100.TabIndex = 18985
        Me.Label100.Text = "Client Report"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(404, 911)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(225, 23)
        Me.Label98.TabIndex = 18981
        Me.Label98.Text = "Order Return Lookup Visible"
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
        Me.B_Polish_Label.Location = New System.Drawing.Point(1389, 192)
        Me.B_Polish_Label.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Polish_Label.Name = "B_Polish_Label"
        Me.B_Polish_Label.Size = New System.Drawing.Size(90, 34)
        Me.B_Polish_Label.TabIndex = 18980
        Me.B_Polish_Label.Text = "UPDATE"
        Me.B_Polish_Label.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Polish_Label.UseCompatibleTextRendering = True
        Me.B_Polish_Label.UseVisualStyleBackColor = True
        '
        'T_Polish_Label
        '
        Me.T_Polish_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish_Label.Location = New System.Drawing.Point(1069, 194)
        Me.T_Polish_Label.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Polish_Label.Name = "T_Polish_Label"
        Me.T_Polish_Label.Size = New System.Drawing.Size(311, 22)
        Me.T_Polish_Label.TabIndex = 18979
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(871, 202)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(99, 23)
        Me.Label97.TabIndex = 18978
        Me.Label97.Text = "Polish Label"
        '
        'B_Repair_Receipt_Copies
        '
        Me.B_Repair_Receipt_Copies.BackColor = System.Drawing.Color.Gray
        Me.B_Repair_Receipt_Copies.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Repair_Receipt_Copies.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Repair_Receipt_Copies.FlatAppearance.BorderSize = 0
        Me.B_Repair_Receipt_Copies.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Repair_Receipt_Copies.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Repair_Receipt_Copies.ForeColor = System.Drawing.Color.White
        Me.B_Repair_Receipt_Copies.Location = New System.Drawing.Point(1768, 499)
        Me.B_Repair_Receipt_Copies.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Repair_Receipt_Copies.Name = "B_Repair_Receipt_Copies"
        Me.B_Repair_Receipt_Copies.Size = New System.Drawing.Size(90, 34)
        Me.B_Repair_Receipt_Copies.TabIndex = 18977
        Me.B_Repair_Receipt_Copies.Text = "UPDATE"
        Me.B_Repair_Receipt_Copies.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Repair_Receipt_Copies.UseCompatibleTextRendering = True
        Me.B_Repair_Receipt_Copies.UseVisualStyleBackColor = True
        '
        'T_Repair_Receipt_Copies
        '
        Me.T_Repair_Receipt_Copies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Repair_Receipt_Copies.Location = New System.Drawing.Point(1684, 504)
        Me.T_Repair_Receipt_Copies.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Repair_Receipt_Copies.Name = "T_Repair_Receipt_Copies"
        Me.T_Repair_Receipt_Copies.Size = New System.Drawing.Size(67, 22)
        Me.T_Repair_Receipt_Copies.TabIndex = 18976
        '
        'Label96
        '
        Me.Label96.AutoSize = True
    End Sub
End Class
