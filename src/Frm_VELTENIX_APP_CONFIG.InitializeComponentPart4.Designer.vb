Partial Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.B_Invoice_Directory.Name = "B_Invoice_Directory"
        Me.B_Invoice_Directory.Size = New System.Drawing.Size(68, 28)
        Me.B_Invoice_Directory.TabIndex = 19513
        Me.B_Invoice_Directory.Text = "UPDATE"
        Me.B_Invoice_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Invoice_Directory.UseCompatibleTextRendering = True
        Me.B_Invoice_Directory.UseVisualStyleBackColor = True
        '
        'T_Invoice_Directory
        '
        Me.T_Invoice_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_Directory.Location = New System.Drawing.Point(635, 1571)
        Me.T_Invoice_Directory.Name = "T_Invoice_Directory"
        Me.T_Invoice_Directory.Size = New System.Drawing.Size(178, 20)
        Me.T_Invoice_Directory.TabIndex = 19512
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(419, 1573)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(106, 17)
        Me.Label122.TabIndex = 19511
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
        Me.B_Email_Password.Location = New System.Drawing.Point(825, 1532)
        Me.B_Email_Password.Name = "B_Email_Password"
        Me.B_Email_Password.Size = New System.Drawing.Size(68, 28)
        Me.B_Email_Password.TabIndex = 19510
        Me.B_Email_Password.Text = "UPDATE"
        Me.B_Email_Password.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Email_Password.UseCompatibleTextRendering = True
        Me.B_Email_Password.UseVisualStyleBackColor = True
        '
        'T_Email_Password
        '
        Me.T_Email_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Email_Password.Location = New System.Drawing.Point(635, 1536)
        Me.T_Email_Password.Name = "T_Email_Password"
        Me.T_Email_Password.Size = New System.Drawing.Size(178, 20)
        Me.T_Email_Password.TabIndex = 19509
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(419, 1538)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(100, 17)
        Me.Label121.TabIndex = 19508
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
        Me.B_Email_User.Location = New System.Drawing.Point(825, 1497)
        Me.B_Email_User.Name = "B_Email_User"
        Me.B_Email_User.Size = New System.Drawing.Size(68, 28)
        Me.B_Email_User.TabIndex = 19507
        Me.B_Email_User.Text = "UPDATE"
        Me.B_Email_User.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Email_User.UseCompatibleTextRendering = True
        Me.B_Email_User.UseVisualStyleBackColor = True
        '
        'T_Email_User
        '
        Me.T_Email_User.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Email_User.Location = New System.Drawing.Point(635, 1506)
        Me.T_Email_User.Name = "T_Email_User"
        Me.T_Email_User.Size = New System.Drawing.Size(178, 20)
        Me.T_Email_User.TabIndex = 19506
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(419, 1507)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(71, 17)
        Me.Label120.TabIndex = 19505
        Me.Label120.Text = "Email_User"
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
        Me.B_Google_Drive.Location = New System.Drawing.Point(409, 103)
        Me.B_Google_Drive.Name = "B_Google_Drive"
        Me.B_Google_Drive.Size = New System.Drawing.Size(68, 28)
        Me.B_Google_Drive.TabIndex = 19543
        Me.B_Google_Drive.Text = "UPDATE"
        Me.B_Google_Drive.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Google_Drive.UseCompatibleTextRendering = True
        Me.B_Google_Drive.UseVisualStyleBackColor = True
        '
        'T_Google_Drive
        '
        Me.T_Google_Drive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Google_Drive.Location = New System.Drawing.Point(219, 106)
        Me.T_Google_Drive.Name = "T_Google_Drive"
        Me.T_Google_Drive.Size = New System.Drawing.Size(178, 20)
        Me.T_Google_Drive.TabIndex = 19542
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(3, 108)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(86, 17)
        Me.Label185.TabIndex = 19541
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
        Me.B_MDF.Location = New System.Drawing.Point(409, 39)
        Me.B_MDF.Name = "B_MDF"
        Me.B_MDF.Size = New System.Drawing.Size(68, 28)
        Me.B_MDF.TabIndex = 19540
        Me.B_MDF.Text = "UPDATE"
        Me.B_MDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_MDF.UseCompatibleTextRendering = True
        Me.B_MDF.UseVisualStyleBackColor = True
        '
        'T_MDF
        '
        Me.T_MDF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MDF.Location = New System.Drawing.Point(219, 46)
        Me.T_MDF.Name = "T_MDF"
        Me.T_MDF.Size = New System.Drawing.Size(178, 20)
        Me.T_MDF.TabIndex = 19539
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(3, 48)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(35, 17)
        Me.Label184.TabIndex = 19538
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
        Me.B_LDF.Location = New System.Drawing.Point(409, 10)
        Me.B_LDF.Name = "B_LDF"
        Me.B_LDF.Size = New System.Drawing.Size(68, 28)
        Me.B_LDF.TabIndex = 19537
        Me.B_LDF.Text = "UPDATE"
        Me.B_LDF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_LDF.UseCompatibleTextRendering = True
        Me.B_LDF.UseVisualStyleBackColor = True
        '
        'T_LDF
        '
        Me.T_LDF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LDF.Location = New System.Drawing.Point(219, 15)
        Me.T_LDF.Name = "T_LDF"
        Me.T_LDF.Size = New System.Drawing.Size(178, 20)
        Me.T_LDF.TabIndex = 19536
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(3, 15)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(29, 17)
        Me.Label183.TabIndex = 19535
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
        Me.B_USB_Drive.Location = New System.Drawing.Point(409, 174)
        Me.B_USB_Drive.Name = "B_USB_Drive"
        Me.B_USB_Drive.Size = New System.Drawing.Size(68, 28)
        Me.B_USB_Drive.TabIndex = 19534
        Me.B_USB_Drive.Text = "UPDATE"
        Me.B_USB_Drive.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_USB_Drive.UseCompatibleTextRendering = True
        Me.B_USB_Drive.UseVisualStyleBackColor = True
        '
        'T_USB_Drive
        '
        Me.T_USB_Drive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_USB_Drive.Location = New System.Drawing.Point(219, 178)
        Me.T_USB_Drive.Name = "T_USB_Drive"
        Me.T_USB_Drive.Size = New System.Drawing.Size(178, 20)
        Me.T_USB_Drive.TabIndex = 19533
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(3, 179)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(66, 17)
        Me.Label176.TabIndex = 19532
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
        Me.B_Source.Location = New System.Drawing.Point(409, 70)
        Me.B_Source.Name = "B_Source"
        Me.B_Source.Size = New System.Drawing.Size(68, 28)
        Me.B_Source.TabIndex = 19531
        Me.B_Source.Text = "UPDATE"
        Me.B_Source.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Source.UseCompatibleTextRendering = True
        Me.B_Source.UseVisualStyleBackColor = True
        '
        'T_Source
        '
        Me.T_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Source.Location = New System.Drawing.Point(219, 72)
        Me.T_Source.Name = "T_Source"
        Me.T_Source.Size = New System.Drawing.Size(178, 20)
        Me.T_Source.TabIndex = 19530
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(3, 72)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(48, 17)
        Me.Label175.TabIndex = 19529
        Me.Label175.Text = "Source"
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
        Me.B_Default_Client_Country.Location = New System.Drawing.Point(825, 1727)
        Me.B_Default_Client_Country.Name = "B_Default_Client_Country"
        Me.B_Default_Client_Country.Size = New System.Drawing.Size(68, 28)
        Me.B_Default_Client_Country.TabIndex = 19528
        Me.B_Default_Client_Country.Text = "UPDATE"
        Me.B_Default_Client_Country.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Default_Client_Country.UseCompatibleTextRendering = True
        Me.B_Default_Client_Country.UseVisualStyleBackColor = True
        '
        'T_Default_Client_Country
        '
        Me.T_Default_Client_Country.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Client_Country.Location = New System.Drawing.Point(635, 1732)
        Me.T_Default_Client_Country.Name = "T_Default_Client_Country"
        Me.T_Default_Client_Country.Size = New System.Drawing.Size(178, 20)
        Me.T_Default_Client_Country.TabIndex = 19527
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(419, 1733)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(136, 17)
        Me.Label163.TabIndex = 19526
        Me.Label163.Text = "Default_Client_Country"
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
        Me.B_Update_Migrated_Inventory_ID.Location = New System.Drawing.Point(1113, 1502)
        Me.B_Update_Migrated_Inventory_ID.Name = "B_Update_Migrated_Inventory_ID"
        Me.B_Update_Migrated_Inventory_ID.Size = New System.Drawing.Size(68, 28)
        Me.B_Update_Migrated_Inventory_ID.TabIndex = 19567
        Me.B_Update_Migrated_Inventory_ID.Text = "UPDATE"
        Me.B_Update_Migrated_Inventory_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Migrated_Inventory_ID.UseCompatibleTextRendering = True
        Me.B_Update_Migrated_Inventory_ID.UseVisualStyleBackColor = True
        '
        'T_Update_Migrated_Inventory_ID
        '
        Me.T_Update_Migrated_Inventory_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Update_Migrated_Inventory_ID.Location = New System.Drawing.Point(1044, 1507)
        Me.T_Update_Migrated_Inventory_ID.Name = "T_Update_Migrated_Inventory_ID"
        Me.T_Update_Migrated_Inventory_ID.Size = New System.Drawing.Size(60, 20)
        Me.T_Update_Migrated_Inventory_ID.TabIndex = 19566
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
        Me.B_Target_DB.Location = New System.Drawing.Point(1116, 1628)
        Me.B_Target_DB.Name = "B_Target_DB"
        Me.B_Target_DB.Size = New System.Drawing.Size(68, 28)
        Me.B_Target_DB.TabIndex = 19565
        Me.B_Target_DB.Text = "UPDATE"
        Me.B_Target_DB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Target_DB.UseCompatibleTextRendering = True
        Me.B_Target_DB.UseVisualStyleBackColor = True
        '
        'T_Target_DB
        '
        Me.T_Target_DB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Target_DB.Location = New System.Drawing.Point(1014, 1632)
        Me.T_Target_DB.Name = "T_Target_DB"
        Me.T_Target_DB.Size = New System.Drawing.Size(94, 20)
        Me.T_Target_DB.TabIndex = 19564
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(908, 1633)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(104, 17)
        Me.Label84.TabIndex = 19563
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
        Me.B_Source_DB.Location = New System.Drawing.Point(1115, 1597)
        Me.B_Source_DB.Name = "B_Source_DB"
        Me.B_Source_DB.Size = New System.Drawing.Size(68, 28)
        Me.B_Source_DB.TabIndex = 19562
        Me.B_Source_DB.Text = "UPDATE"
        Me.B_Source_DB.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Source_DB.UseCompatibleTextRendering = True
        Me.B_Source_DB.UseVisualStyleBackColor = True
        '
        'T_Source_DB
        '
        Me.T_Source_DB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Source_DB.Location = New System.Drawing.Point(1014, 1602)
        Me.T_Source_DB.Name = "T_Source_DB"
        Me.T_Source_DB.Size = New System.Drawing.Size(94, 20)
        Me.T_Source_DB.TabIndex = 19561
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(908, 1603)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(107, 17)
        Me.Label83.TabIndex = 19560
        Me.Label83.Text = "Source DB Name"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(906, 1573)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(206, 17)
        Me.Label82.TabIndex = 19558
        Me.Label82.Text = "Export Warehouse Stock To Cloud"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(906, 1540)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(223, 17)
        Me.Label81.TabIndex = 19556
        Me.Label81.Text = "Import Warehouse Stock From Cloud"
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
        Me.B_SMS3_Name.Location = New System.Drawing.Point(266, 74)
        Me.B_SMS3_Name.Name = "B_SMS3_Name"
        Me.B_SMS3_Name.Size = New System.Drawing.Size(68, 28)
        Me.B_SMS3_Name.TabIndex = 19555
        Me.B_SMS3_Name.Text = "UPDATE"
        Me.B_SMS3_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS3_Name.UseCompatibleTextRendering = True
        Me.B_SMS3_Name.UseVisualStyleBackColor = True
        '
        'T_SMS3_Name
        '
        Me.T_SMS3_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS3_Name.Location = New System.Drawing.Point(104, 78)
        Me.T_SMS3_Name.Name = "T_SMS3_Name"
        Me.T_SMS3_Name.Size = New System.Drawing.Size(149, 20)
        Me.T_SMS3_Name.TabIndex = 19554
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(16, 80)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(80, 17)
        Me.Label67.TabIndex = 19553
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
        Me.B_SMS2_Name.Location = New System.Drawing.Point(266, 39)
        Me.B_SMS2_Name.Name = "B_SMS2_Name"
        Me.B_SMS2_Name.Size = New System.Drawing.Size(68, 28)
        Me.B_SMS2_Name.TabIndex = 19552
        Me.B_SMS2_Name.Text = "UPDATE"
        Me.B_SMS2_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS2_Name.UseCompatibleTextRendering = True
        Me.B_SMS2_Name.UseVisualStyleBackColor = True
        '
        'T_SMS2_Name
        '
        Me.T_SMS2_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS2_Name.Location = New System.Drawing.Point(104, 43)
        Me.T_SMS2_Name.Name = "T_SMS2_Name"
        Me.T_SMS2_Name.Size = New System.Drawing.Size(149, 20)
        Me.T_SMS2_Name.TabIndex = 19551
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(16, 45)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(80, 17)
        Me.Label66.TabIndex = 19550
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
        Me.B_SMS1_Name.Location = New System.Drawing.Point(266, 4)
        Me.B_SMS1_Name.Name = "B_SMS1_Name"
        Me.B_SMS1_Name.Size = New System.Drawing.Size(68, 28)
        Me.B_SMS1_Name.TabIndex = 19549
        Me.B_SMS1_Name.Text = "UPDATE"
        Me.B_SMS1_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS1_Name.UseCompatibleTextRendering = True
        Me.B_SMS1_Name.UseVisualStyleBackColor = True
        '
        'T_SMS1_Name
        '
        Me.T_SMS1_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS1_Name.Location = New System.Drawing.Point(104, 8)
        Me.T_SMS1_Name.Name = "T_SMS1_Name"
        Me.T_SMS1_Name.Size = New System.Drawing.Size(149, 20)
        Me.T_SMS1_Name.TabIndex = 19548
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(16, 10)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(80, 17)
        Me.Label65.TabIndex = 19547
        Me.Label65.Text = "SMS1 Name"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(904, 1507)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(138, 17)
        Me.Label26.TabIndex = 19546
        Me.Label26.Text = "Migration Inventory ID"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(906, 1476)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 17)
        Me.Label25.TabIndex = 19544
        Me.Label25.Text = "Migrated"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(10, 397)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(221, 17)
        Me.Label208.TabIndex = 19622
        Me.Label208.Text = "Diamond PO Stones Tag Show Prefix"
        '
        'B_Repair_Order_Directory
        '
        Me.B_Repair_Order_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Repair_Order_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Repair_Order_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Repair_Order_Directory.FlatAppearance.BorderSize = 0
        Me.B_Repair_Order_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Repair_Order_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Repair_Order_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Repair_Order_Directory.Location = New System.Drawing.Point(381, 578)
        Me.B_Repair_Order_Directory.Name = "B_Repair_Order_Directory"
        Me.B_Repair_Order_Directory.Size = New System.Drawing.Size(68, 28)
        Me.B_Repair_Order_Directory.TabIndex = 19621
        Me.B_Repair_Order_Directory.Text = "UPDATE"
        Me.B_Repair_Order_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Repair_Order_Directory.UseCompatibleTextRendering = True
        Me.B_Repair_Order_Directory.UseVisualStyleBackColor = True
        '
        'T_Repair_Order_Directory
        '
        Me.T_Repair_Order_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Repair_Order_Directory.Location = New System.Drawing.Point(170, 584)
        Me.T_Repair_Order_Directory.Name = "T_Repair_Order_Directory"
        Me.T_Repair_Order_Directory.Size = New System.Drawing.Size(193, 20)
        Me.T_Repair_Order_Directory.TabIndex = 19620
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(14, 583)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(144, 17)
        Me.Label206.TabIndex = 19619
        Me.Label206.Text = "Repair_Order_Directory"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(15, 1930)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(233, 17)
        Me.Label181.TabIndex = 19617
        Me.Label181.Text = "Load Grid After Inventory Maintenance"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(16, 1904)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(222, 17)
        Me.Label180.TabIndex = 19615
        Me.Label180.Text = "Invoice Contain Multiple Warehouses"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(15, 1879)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(72, 17)
        Me.Label179.TabIndex = 19613
        Me.Label179.Text = "Bill Repairs"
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
        Me.B_Diamond_PO_Ct_Tag_Prefix.Location = New System.Drawing.Point(366, 444)
        Me.B_Diamond_PO_Ct_Tag_Prefix.Name = "B_Diamond_PO_Ct_Tag_Prefix"
        Me.B_Diamond_PO_Ct_Tag_Prefix.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Ct_Tag_Prefix.TabIndex = 19606
        Me.B_Diamond_PO_Ct_Tag_Prefix.Text = "UPDATE"
        Me.B_Diamond_PO_Ct_Tag_Prefix.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Ct_Tag_Prefix.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Ct_Tag_Prefix.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Ct_Tag_Prefix
        '
        Me.T_Diamond_PO_Ct_Tag_Prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Ct_Tag_Prefix.Location = New System.Drawing.Point(202, 444)
        Me.T_Diamond_PO_Ct_Tag_Prefix.Name = "T_Diamond_PO_Ct_Tag_Prefix"
        Me.T_Diamond_PO_Ct_Tag_Prefix.Size = New System.Drawing.Size(156, 20)
        Me.T_Diamond_PO_Ct_Tag_Prefix.TabIndex = 19605
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(10, 449)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(163, 17)
        Me.Label171.TabIndex = 19604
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
        Me.B_Diamond_PO_Stones_Tag_Prefix.Location = New System.Drawing.Point(366, 420)
        Me.B_Diamond_PO_Stones_Tag_Prefix.Name = "B_Diamond_PO_Stones_Tag_Prefix"
        Me.B_Diamond_PO_Stones_Tag_Prefix.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Stones_Tag_Prefix.TabIndex = 19603
        Me.B_Diamond_PO_Stones_Tag_Prefix.Text = "UPDATE"
        Me.B_Diamond_PO_Stones_Tag_Prefix.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Stones_Tag_Prefix.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Stones_Tag_Prefix.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Stones_Tag_Prefix
        '
        Me.T_Diamond_PO_Stones_Tag_Prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Stones_Tag_Prefix.Location = New System.Drawing.Point(202, 420)
        Me.T_Diamond_PO_Stones_Tag_Prefix.Name = "T_Diamond_PO_Stones_Tag_Prefix"
        Me.T_Diamond_PO_Stones_Tag_Prefix.Size = New System.Drawing.Size(156, 20)
        Me.T_Diamond_PO_Stones_Tag_Prefix.TabIndex = 19602
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(10, 426)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(190, 17)
        Me.Label170.TabIndex = 19601
        Me.Label170.Text = "Diamond_PO_Stones_Tag_Prefix"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(10, 366)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(221, 17)
        Me.Label168.TabIndex = 19599
        Me.Label168.Text = "Diamond PO Gold Tag Prefix Display"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(10, 342)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(228, 17)
        Me.Label167.TabIndex = 19597
        Me.Label167.Text = "Diamond PO Stones Tag Show Stones"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(10, 313)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(223, 17)
        Me.Label166.TabIndex = 19595
        Me.Label166.Text = "Diamond PO Stones Tag Show Specs"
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
        Me.B_Diamond_PO_Stones_Tag_Display.Location = New System.Drawing.Point(366, 278)
        Me.B_Diamond_PO_Stones_Tag_Display.Name = "B_Diamond_PO_Stones_Tag_Display"
        Me.B_Diamond_PO_Stones_Tag_Display.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Stones_Tag_Display.TabIndex = 19594
        Me.B_Diamond_PO_Stones_Tag_Display.Text = "UPDATE"
        Me.B_Diamond_PO_Stones_Tag_Display.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Stones_Tag_Display.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Stones_Tag_Display.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Stones_Tag_Display
        '
        Me.T_Diamond_PO_Stones_Tag_Display.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Stones_Tag_Display.Location = New System.Drawing.Point(206, 278)
        Me.T_Diamond_PO_Stones_Tag_Display.Name = "T_Diamond_PO_Stones_Tag_Display"
        Me.T_Diamond_PO_Stones_Tag_Display.Size = New System.Drawing.Size(154, 20)
        Me.T_Diamond_PO_Stones_Tag_Display.TabIndex = 19593
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(10, 284)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(196, 17)
        Me.Label165.TabIndex = 19592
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
        Me.B_Diamond_PO_Gold_Tag_Display.Location = New System.Drawing.Point(366, 249)
        Me.B_Diamond_PO_Gold_Tag_Display.Name = "B_Diamond_PO_Gold_Tag_Display"
        Me.B_Diamond_PO_Gold_Tag_Display.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Gold_Tag_Display.TabIndex = 19591
        Me.B_Diamond_PO_Gold_Tag_Display.Text = "UPDATE"
        Me.B_Diamond_PO_Gold_Tag_Display.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Gold_Tag_Display.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Gold_Tag_Display.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Gold_Tag_Display
        '
        Me.T_Diamond_PO_Gold_Tag_Display.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Gold_Tag_Display.Location = New System.Drawing.Point(206, 249)
        Me.T_Diamond_PO_Gold_Tag_Display.Name = "T_Diamond_PO_Gold_Tag_Display"
        Me.T_Diamond_PO_Gold_Tag_Display.Size = New System.Drawing.Size(154, 20)
        Me.T_Diamond_PO_Gold_Tag_Display.TabIndex = 19590
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(10, 254)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(185, 17)
        Me.Label164.TabIndex = 19589
        Me.Label164.Text = "Diamond PO Gold Tag Display"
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
        Me.B_Diamond_PO_Other7.Location = New System.Drawing.Point(349, 218)
        Me.B_Diamond_PO_Other7.Name = "B_Diamond_PO_Other7"
        Me.B_Diamond_PO_Other7.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Other7.TabIndex = 19588
        Me.B_Diamond_PO_Other7.Text = "UPDATE"
        Me.B_Diamond_PO_Other7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Other7.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Other7.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Other7
        '
        Me.T_Diamond_PO_Other7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Other7.Location = New System.Drawing.Point(184, 222)
        Me.T_Diamond_PO_Other7.Name = "T_Diamond_PO_Other7"
        Me.T_Diamond_PO_Other7.Size = New System.Drawing.Size(153, 20)
        Me.T_Diamond_PO_Other7.TabIndex = 19587
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(23, 219)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(126, 17)
        Me.Label153.TabIndex = 19586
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
        Me.B_Diamond_PO_Other6.Location = New System.Drawing.Point(349, 187)
        Me.B_Diamond_PO_Other6.Name = "B_Diamond_PO_Other6"
        Me.B_Diamond_PO_Other6.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Other6.TabIndex = 19585
        Me.B_Diamond_PO_Other6.Text = "UPDATE"
        Me.B_Diamond_PO_Other6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Other6.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Other6.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Other6
        '
        Me.T_Diamond_PO_Other6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Other6.Location = New System.Drawing.Point(184, 190)
        Me.T_Diamond_PO_Other6.Name = "T_Diamond_PO_Other6"
        Me.T_Diamond_PO_Other6.Size = New System.Drawing.Size(153, 20)
        Me.T_Diamond_PO_Other6.TabIndex = 19584
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(23, 188)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(126, 17)
        Me.Label152.TabIndex = 19583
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
        Me.B_Diamond_PO_Other5.Location = New System.Drawing.Point(349, 154)
        Me.B_Diamond_PO_Other5.Name = "B_Diamond_PO_Other5"
        Me.B_Diamond_PO_Other5.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Other5.TabIndex = 19582
        Me.B_Diamond_PO_Other5.Text = "UPDATE"
        Me.B_Diamond_PO_Other5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Other5.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Other5.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Other5
        '
        Me.T_Diamond_PO_Other5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Other5.Location = New System.Drawing.Point(184, 158)
        Me.T_Diamond_PO_Other5.Name = "T_Diamond_PO_Other5"
        Me.T_Diamond_PO_Other5.Size = New System.Drawing.Size(153, 20)
        Me.T_Diamond_PO_Other5.TabIndex = 19581
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(23, 155)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(126, 17)
        Me.Label151.TabIndex = 19580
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
        Me.B_Diamond_PO_Other4.Location = New System.Drawing.Point(349, 122)
        Me.B_Diamond_PO_Other4.Name = "B_Diamond_PO_Other4"
        Me.B_Diamond_PO_Other4.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Other4.TabIndex = 19579
        Me.B_Diamond_PO_Other4.Text = "UPDATE"
        Me.B_Diamond_PO_Other4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Other4.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Other4.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Other4
        '
        Me.T_Diamond_PO_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Other4.Location = New System.Drawing.Point(184, 125)
        Me.T_Diamond_PO_Other4.Name = "T_Diamond_PO_Other4"
        Me.T_Diamond_PO_Other4.Size = New System.Drawing.Size(153, 20)
        Me.T_Diamond_PO_Other4.TabIndex = 19578
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(23, 123)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(126, 17)
        Me.Label150.TabIndex = 19577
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
        Me.B_Diamond_PO_Other3.Location = New System.Drawing.Point(349, 81)
        Me.B_Diamond_PO_Other3.Name = "B_Diamond_PO_Other3"
        Me.B_Diamond_PO_Other3.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Other3.TabIndex = 19576
        Me.B_Diamond_PO_Other3.Text = "UPDATE"
        Me.B_Diamond_PO_Other3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Other3.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Other3.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Other3
        '
        Me.T_Diamond_PO_Other3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Other3.Location = New System.Drawing.Point(184, 85)
        Me.T_Diamond_PO_Other3.Name = "T_Diamond_PO_Other3"
        Me.T_Diamond_PO_Other3.Size = New System.Drawing.Size(153, 20)
        Me.T_Diamond_PO_Other3.TabIndex = 19575
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(23, 84)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(126, 17)
        Me.Label149.TabIndex = 19574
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
        Me.B_Diamond_PO_Other2.Location = New System.Drawing.Point(349, 44)
        Me.B_Diamond_PO_Other2.Name = "B_Diamond_PO_Other2"
        Me.B_Diamond_PO_Other2.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Other2.TabIndex = 19573
        Me.B_Diamond_PO_Other2.Text = "UPDATE"
        Me.B_Diamond_PO_Other2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Other2.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Other2.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Other2
        '
        Me.T_Diamond_PO_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Other2.Location = New System.Drawing.Point(184, 47)
        Me.T_Diamond_PO_Other2.Name = "T_Diamond_PO_Other2"
        Me.T_Diamond_PO_Other2.Size = New System.Drawing.Size(153, 20)
        Me.T_Diamond_PO_Other2.TabIndex = 19572
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(23, 46)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(126, 17)
        Me.Label148.TabIndex = 19571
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
        Me.B_Diamond_PO_Other1.Location = New System.Drawing.Point(349, 6)
        Me.B_Diamond_PO_Other1.Name = "B_Diamond_PO_Other1"
        Me.B_Diamond_PO_Other1.Size = New System.Drawing.Size(68, 28)
        Me.B_Diamond_PO_Other1.TabIndex = 19570
        Me.B_Diamond_PO_Other1.Text = "UPDATE"
        Me.B_Diamond_PO_Other1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Diamond_PO_Other1.UseCompatibleTextRendering = True
        Me.B_Diamond_PO_Other1.UseVisualStyleBackColor = True
        '
        'T_Diamond_PO_Other1
        '
        Me.T_Diamond_PO_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Diamond_PO_Other1.Location = New System.Drawing.Point(184, 10)
        Me.T_Diamond_PO_Other1.Name = "T_Diamond_PO_Other1"
        Me.T_Diamond_PO_Other1.Size = New System.Drawing.Size(153, 20)
        Me.T_Diamond_PO_Other1.TabIndex = 19569
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(23, 8)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(126, 17)
        Me.Label147.TabIndex = 19568
        Me.Label147.Text = "Diamond PO Other1"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(16, 1852)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(126, 17)
        Me.Label207.TabIndex = 19667
        Me.Label207.Text = "Print_Double_Invoice"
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
        Me.B_PC_Drive.Location = New System.Drawing.Point(408, 139)
        Me.B_PC_Drive.Name = "B_PC_Drive"
        Me.B_PC_Drive.Size = New System.Drawing.Size(68, 28)
        Me.B_PC_Drive.TabIndex = 19663
        Me.B_PC_Drive.Text = "UPDATE"
        Me.B_PC_Drive.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_PC_Drive.UseCompatibleTextRendering = True
        Me.B_PC_Drive.UseVisualStyleBackColor = True
        '
        'T_PC_Drive
        '
        Me.T_PC_Drive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PC_Drive.Location = New System.Drawing.Point(218, 143)
        Me.T_PC_Drive.Name = "T_PC_Drive"
        Me.T_PC_Drive.Size = New System.Drawing.Size(178, 20)
        Me.T_PC_Drive.TabIndex = 19662
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(6, 141)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(58, 17)
        Me.Label195.TabIndex = 19661
        Me.Label195.Text = "PC_Drive"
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
        Me.B_Main_Image_Y_Axis.Location = New System.Drawing.Point(1232, 1132)
        Me.B_Main_Image_Y_Axis.Name = "B_Main_Image_Y_Axis"
        Me.B_Main_Image_Y_Axis.Size = New System.Drawing.Size(68, 28)
        Me.B_Main_Image_Y_Axis.TabIndex = 19660
        Me.B_Main_Image_Y_Axis.Text = "UPDATE"
        Me.B_Main_Image_Y_Axis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Main_Image_Y_Axis.UseCompatibleTextRendering = True
        Me.B_Main_Image_Y_Axis.UseVisualStyleBackColor = True
        '
        'T_Main_Image_Y_Axis
        '
        Me.T_Main_Image_Y_Axis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image_Y_Axis.Location = New System.Drawing.Point(1041, 1138)
        Me.T_Main_Image_Y_Axis.Name = "T_Main_Image_Y_Axis"
        Me.T_Main_Image_Y_Axis.Size = New System.Drawing.Size(178, 20)
        Me.T_Main_Image_Y_Axis.TabIndex = 19659
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(906, 1141)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(118, 17)
        Me.Label161.TabIndex = 19658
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
        Me.B_Main_Image_X_Axis.Location = New System.Drawing.Point(1232, 1098)
        Me.B_Main_Image_X_Axis.Name = "B_Main_Image_X_Axis"
        Me.B_Main_Image_X_Axis.Size = New System.Drawing.Size(68, 28)
        Me.B_Main_Image_X_Axis.TabIndex = 19657
        Me.B_Main_Image_X_Axis.Text = "UPDATE"
        Me.B_Main_Image_X_Axis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Main_Image_X_Axis.UseCompatibleTextRendering = True
        Me.B_Main_Image_X_Axis.UseVisualStyleBackColor = True
        '
        'T_Main_Image_X_Axis
        '
        Me.T_Main_Image_X_Axis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image_X_Axis.Location = New System.Drawing.Point(1041, 1106)
        Me.T_Main_Image_X_Axis.Name = "T_Main_Image_X_Axis"
        Me.T_Main_Image_X_Axis.Size = New System.Drawing.Size(178, 20)
        Me.T_Main_Image_X_Axis.TabIndex = 19656
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(906, 1107)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(119, 17)
        Me.Label160.TabIndex = 19655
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
        Me.B_Default_Sales_Source.Location = New System.Drawing.Point(826, 1463)
        Me.B_Default_Sales_Source.Name = "B_Default_Sales_Source"
        Me.B_Default_Sales_Source.Size = New System.Drawing.Size(68, 28)
        Me.B_Default_Sales_Source.TabIndex = 19654
        Me.B_Default_Sales_Source.Text = "UPDATE"
        Me.B_Default_Sales_Source.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Default_Sales_Source.UseCompatibleTextRendering = True
        Me.B_Default_Sales_Source.UseVisualStyleBackColor = True
        '
        'T_Default_Sales_Source
        '
        Me.T_Default_Sales_Source.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Sales_Source.Location = New System.Drawing.Point(633, 1469)
        Me.T_Default_Sales_Source.Name = "T_Default_Sales_Source"
        Me.T_Default_Sales_Source.Size = New System.Drawing.Size(179, 20)
        Me.T_Default_Sales_Source.TabIndex = 19653
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.Location = New System.Drawing.Point(422, 1474)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(129, 17)
        Me.Label159.TabIndex = 19652
        Me.Label159.Text = "Default_Sales_Source"
        '
        'B_Print_External_Location
        '
        Me.B_Print_External_Location.BackColor = System.Drawing.Color.Gray
        Me.B_Print_External_Location.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_External_Location.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Print_External_Location.FlatAppearance.BorderSize = 0
    End Sub

End Class
