Partial Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.B_Print_External_Location.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_External_Location.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Print_External_Location.ForeColor = System.Drawing.Color.White
        Me.B_Print_External_Location.Location = New System.Drawing.Point(381, 613)
        Me.B_Print_External_Location.Name = "B_Print_External_Location"
        Me.B_Print_External_Location.Size = New System.Drawing.Size(68, 28)
        Me.B_Print_External_Location.TabIndex = 19651
        Me.B_Print_External_Location.Text = "UPDATE"
        Me.B_Print_External_Location.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Print_External_Location.UseCompatibleTextRendering = True
        Me.B_Print_External_Location.UseVisualStyleBackColor = True
        '
        'T_Print_External_Location
        '
        Me.T_Print_External_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Print_External_Location.Location = New System.Drawing.Point(170, 620)
        Me.T_Print_External_Location.Name = "T_Print_External_Location"
        Me.T_Print_External_Location.Size = New System.Drawing.Size(193, 20)
        Me.T_Print_External_Location.TabIndex = 19650
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(13, 622)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(139, 17)
        Me.Label158.TabIndex = 19649
        Me.Label158.Text = "Print_External_Location"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.Location = New System.Drawing.Point(906, 966)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(85, 17)
        Me.Label157.TabIndex = 19647
        Me.Label157.Text = "Print_External"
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
        Me.B_Barcode_Print_From.Location = New System.Drawing.Point(366, 496)
        Me.B_Barcode_Print_From.Name = "B_Barcode_Print_From"
        Me.B_Barcode_Print_From.Size = New System.Drawing.Size(68, 28)
        Me.B_Barcode_Print_From.TabIndex = 19646
        Me.B_Barcode_Print_From.Text = "UPDATE"
        Me.B_Barcode_Print_From.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Print_From.UseCompatibleTextRendering = True
        Me.B_Barcode_Print_From.UseVisualStyleBackColor = True
        '
        'T_Barcode_Print_From
        '
        Me.T_Barcode_Print_From.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Print_From.Location = New System.Drawing.Point(173, 496)
        Me.T_Barcode_Print_From.Name = "T_Barcode_Print_From"
        Me.T_Barcode_Print_From.Size = New System.Drawing.Size(186, 20)
        Me.T_Barcode_Print_From.TabIndex = 19645
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(10, 501)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(122, 17)
        Me.Label156.TabIndex = 19644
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
        Me.B_Barcode_Print_Mode.Location = New System.Drawing.Point(366, 468)
        Me.B_Barcode_Print_Mode.Name = "B_Barcode_Print_Mode"
        Me.B_Barcode_Print_Mode.Size = New System.Drawing.Size(68, 28)
        Me.B_Barcode_Print_Mode.TabIndex = 19643
        Me.B_Barcode_Print_Mode.Text = "UPDATE"
        Me.B_Barcode_Print_Mode.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Print_Mode.UseCompatibleTextRendering = True
        Me.B_Barcode_Print_Mode.UseVisualStyleBackColor = True
        '
        'T_Barcode_Print_Mode
        '
        Me.T_Barcode_Print_Mode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Print_Mode.Location = New System.Drawing.Point(173, 472)
        Me.T_Barcode_Print_Mode.Name = "T_Barcode_Print_Mode"
        Me.T_Barcode_Print_Mode.Size = New System.Drawing.Size(186, 20)
        Me.T_Barcode_Print_Mode.TabIndex = 19642
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(10, 477)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(127, 17)
        Me.Label155.TabIndex = 19641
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
        Me.B_Main_Gold_Fund_Type.Location = New System.Drawing.Point(1232, 1170)
        Me.B_Main_Gold_Fund_Type.Name = "B_Main_Gold_Fund_Type"
        Me.B_Main_Gold_Fund_Type.Size = New System.Drawing.Size(68, 28)
        Me.B_Main_Gold_Fund_Type.TabIndex = 19640
        Me.B_Main_Gold_Fund_Type.Text = "UPDATE"
        Me.B_Main_Gold_Fund_Type.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Main_Gold_Fund_Type.UseCompatibleTextRendering = True
        Me.B_Main_Gold_Fund_Type.UseVisualStyleBackColor = True
        '
        'T_Main_Gold_Fund_Type
        '
        Me.T_Main_Gold_Fund_Type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Gold_Fund_Type.Location = New System.Drawing.Point(1041, 1177)
        Me.T_Main_Gold_Fund_Type.Name = "T_Main_Gold_Fund_Type"
        Me.T_Main_Gold_Fund_Type.Size = New System.Drawing.Size(176, 20)
        Me.T_Main_Gold_Fund_Type.TabIndex = 19639
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(906, 1178)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(135, 17)
        Me.Label154.TabIndex = 19638
        Me.Label154.Text = "Main_Gold_Fund_Type"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(906, 1003)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(205, 17)
        Me.Label146.TabIndex = 19636
        Me.Label146.Text = "Inventory_PO_Secondary_Currency"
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
        Me.B_Barcode_Label_Repairs.Location = New System.Drawing.Point(366, 225)
        Me.B_Barcode_Label_Repairs.Name = "B_Barcode_Label_Repairs"
        Me.B_Barcode_Label_Repairs.Size = New System.Drawing.Size(68, 28)
        Me.B_Barcode_Label_Repairs.TabIndex = 19635
        Me.B_Barcode_Label_Repairs.Text = "UPDATE"
        Me.B_Barcode_Label_Repairs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Barcode_Label_Repairs.UseCompatibleTextRendering = True
        Me.B_Barcode_Label_Repairs.UseVisualStyleBackColor = True
        '
        'T_Barcode_Label_Repairs
        '
        Me.T_Barcode_Label_Repairs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Label_Repairs.Location = New System.Drawing.Point(173, 225)
        Me.T_Barcode_Label_Repairs.Name = "T_Barcode_Label_Repairs"
        Me.T_Barcode_Label_Repairs.Size = New System.Drawing.Size(186, 20)
        Me.T_Barcode_Label_Repairs.TabIndex = 19634
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(10, 231)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(141, 17)
        Me.Label145.TabIndex = 19633
        Me.Label145.Text = "Barcode_Label_Repairs"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(906, 940)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(166, 17)
        Me.Label144.TabIndex = 19631
        Me.Label144.Text = "Repair_Print_Tag_Automatic"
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
        Me.B_Images_Location.Location = New System.Drawing.Point(381, 542)
        Me.B_Images_Location.Name = "B_Images_Location"
        Me.B_Images_Location.Size = New System.Drawing.Size(68, 28)
        Me.B_Images_Location.TabIndex = 19630
        Me.B_Images_Location.Text = "UPDATE"
        Me.B_Images_Location.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Images_Location.UseCompatibleTextRendering = True
        Me.B_Images_Location.UseVisualStyleBackColor = True
        '
        'T_Images_Location
        '
        Me.T_Images_Location.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Images_Location.Location = New System.Drawing.Point(169, 548)
        Me.T_Images_Location.Name = "T_Images_Location"
        Me.T_Images_Location.Size = New System.Drawing.Size(193, 20)
        Me.T_Images_Location.TabIndex = 19629
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(14, 549)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(104, 17)
        Me.Label142.TabIndex = 19628
        Me.Label142.Text = "Images_Location"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(906, 905)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(205, 17)
        Me.Label141.TabIndex = 19626
        Me.Label141.Text = "Production_Multiple_Qty_Handling"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(906, 873)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(175, 17)
        Me.Label140.TabIndex = 19624
        Me.Label140.Text = "Repair_Auto_Supp_Gold_Calc"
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
        Me.B_Client_Report.Location = New System.Drawing.Point(256, 576)
        Me.B_Client_Report.Name = "B_Client_Report"
        Me.B_Client_Report.Size = New System.Drawing.Size(68, 28)
        Me.B_Client_Report.TabIndex = 19695
        Me.B_Client_Report.Text = "UPDATE"
        Me.B_Client_Report.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Client_Report.UseCompatibleTextRendering = True
        Me.B_Client_Report.UseVisualStyleBackColor = True
        '
        'T_Client_Report
        '
        Me.T_Client_Report.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Report.Location = New System.Drawing.Point(93, 574)
        Me.T_Client_Report.Multiline = True
        Me.T_Client_Report.Name = "T_Client_Report"
        Me.T_Client_Report.Size = New System.Drawing.Size(149, 60)
        Me.T_Client_Report.TabIndex = 19694
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(5, 576)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(84, 17)
        Me.Label100.TabIndex = 19693
        Me.Label100.Text = "Client Report"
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
        Me.B_Settings_SMS.Location = New System.Drawing.Point(256, 504)
        Me.B_Settings_SMS.Name = "B_Settings_SMS"
        Me.B_Settings_SMS.Size = New System.Drawing.Size(68, 28)
        Me.B_Settings_SMS.TabIndex = 19692
        Me.B_Settings_SMS.Text = "UPDATE"
        Me.B_Settings_SMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Settings_SMS.UseCompatibleTextRendering = True
        Me.B_Settings_SMS.UseVisualStyleBackColor = True
        '
        'T_Settings_SMS
        '
        Me.T_Settings_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Settings_SMS.Location = New System.Drawing.Point(92, 503)
        Me.T_Settings_SMS.Multiline = True
        Me.T_Settings_SMS.Name = "T_Settings_SMS"
        Me.T_Settings_SMS.Size = New System.Drawing.Size(149, 60)
        Me.T_Settings_SMS.TabIndex = 19691
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(4, 512)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(84, 17)
        Me.Label74.TabIndex = 19690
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
        Me.B_Polsih_SMS.Location = New System.Drawing.Point(256, 438)
        Me.B_Polsih_SMS.Name = "B_Polsih_SMS"
        Me.B_Polsih_SMS.Size = New System.Drawing.Size(68, 28)
        Me.B_Polsih_SMS.TabIndex = 19689
        Me.B_Polsih_SMS.Text = "UPDATE"
        Me.B_Polsih_SMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Polsih_SMS.UseCompatibleTextRendering = True
        Me.B_Polsih_SMS.UseVisualStyleBackColor = True
        '
        'T_Polish_SMS
        '
        Me.T_Polish_SMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish_SMS.Location = New System.Drawing.Point(92, 436)
        Me.T_Polish_SMS.Multiline = True
        Me.T_Polish_SMS.Name = "T_Polish_SMS"
        Me.T_Polish_SMS.Size = New System.Drawing.Size(149, 60)
        Me.T_Polish_SMS.TabIndex = 19688
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(4, 446)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 17)
        Me.Label73.TabIndex = 19687
        Me.Label73.Text = "Polish SMS"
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
        Me.B_SMS3.Location = New System.Drawing.Point(254, 365)
        Me.B_SMS3.Name = "B_SMS3"
        Me.B_SMS3.Size = New System.Drawing.Size(68, 28)
        Me.B_SMS3.TabIndex = 19686
        Me.B_SMS3.Text = "UPDATE"
        Me.B_SMS3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS3.UseCompatibleTextRendering = True
        Me.B_SMS3.UseVisualStyleBackColor = True
        '
        'T_SMS3
        '
        Me.T_SMS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS3.Location = New System.Drawing.Point(92, 362)
        Me.T_SMS3.Multiline = True
        Me.T_SMS3.Name = "T_SMS3"
        Me.T_SMS3.Size = New System.Drawing.Size(149, 60)
        Me.T_SMS3.TabIndex = 19685
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(28, 365)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(41, 17)
        Me.Label70.TabIndex = 19684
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
        Me.B_SMS2.Location = New System.Drawing.Point(254, 297)
        Me.B_SMS2.Name = "B_SMS2"
        Me.B_SMS2.Size = New System.Drawing.Size(68, 28)
        Me.B_SMS2.TabIndex = 19683
        Me.B_SMS2.Text = "UPDATE"
        Me.B_SMS2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS2.UseCompatibleTextRendering = True
        Me.B_SMS2.UseVisualStyleBackColor = True
        '
        'T_SMS2
        '
        Me.T_SMS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS2.Location = New System.Drawing.Point(92, 293)
        Me.T_SMS2.Multiline = True
        Me.T_SMS2.Name = "T_SMS2"
        Me.T_SMS2.Size = New System.Drawing.Size(149, 60)
        Me.T_SMS2.TabIndex = 19682
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(28, 297)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(41, 17)
        Me.Label69.TabIndex = 19681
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
        Me.B_SMS1.Location = New System.Drawing.Point(254, 228)
        Me.B_SMS1.Name = "B_SMS1"
        Me.B_SMS1.Size = New System.Drawing.Size(68, 28)
        Me.B_SMS1.TabIndex = 19680
        Me.B_SMS1.Text = "UPDATE"
        Me.B_SMS1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS1.UseCompatibleTextRendering = True
        Me.B_SMS1.UseVisualStyleBackColor = True
        '
        'T_SMS1
        '
        Me.T_SMS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS1.Location = New System.Drawing.Point(90, 226)
        Me.T_SMS1.Multiline = True
        Me.T_SMS1.Name = "T_SMS1"
        Me.T_SMS1.Size = New System.Drawing.Size(149, 60)
        Me.T_SMS1.TabIndex = 19679
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(28, 228)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(41, 17)
        Me.Label68.TabIndex = 19678
        Me.Label68.Text = "SMS1"
        '
        'B_Prefix_Production
        '
        Me.B_Prefix_Production.BackColor = System.Drawing.Color.Gray
        Me.B_Prefix_Production.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Prefix_Production.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Prefix_Production.FlatAppearance.BorderSize = 0
        Me.B_Prefix_Production.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Prefix_Production.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Prefix_Production.ForeColor = System.Drawing.Color.White
        Me.B_Prefix_Production.Location = New System.Drawing.Point(177, 175)
        Me.B_Prefix_Production.Name = "B_Prefix_Production"
        Me.B_Prefix_Production.Size = New System.Drawing.Size(68, 28)
        Me.B_Prefix_Production.TabIndex = 19677
        Me.B_Prefix_Production.Text = "UPDATE"
        Me.B_Prefix_Production.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Prefix_Production.UseCompatibleTextRendering = True
        Me.B_Prefix_Production.UseVisualStyleBackColor = True
        '
        'T_Prefix_Production
        '
        Me.T_Prefix_Production.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix_Production.Location = New System.Drawing.Point(117, 179)
        Me.T_Prefix_Production.Name = "T_Prefix_Production"
        Me.T_Prefix_Production.Size = New System.Drawing.Size(54, 20)
        Me.T_Prefix_Production.TabIndex = 19676
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(14, 180)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(107, 17)
        Me.Label35.TabIndex = 19675
        Me.Label35.Text = "Prefix Production"
        '
        'B_Prefix_Diamond
        '
        Me.B_Prefix_Diamond.BackColor = System.Drawing.Color.Gray
        Me.B_Prefix_Diamond.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Prefix_Diamond.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Prefix_Diamond.FlatAppearance.BorderSize = 0
        Me.B_Prefix_Diamond.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Prefix_Diamond.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Prefix_Diamond.ForeColor = System.Drawing.Color.White
        Me.B_Prefix_Diamond.Location = New System.Drawing.Point(177, 141)
        Me.B_Prefix_Diamond.Name = "B_Prefix_Diamond"
        Me.B_Prefix_Diamond.Size = New System.Drawing.Size(68, 28)
        Me.B_Prefix_Diamond.TabIndex = 19674
        Me.B_Prefix_Diamond.Text = "UPDATE"
        Me.B_Prefix_Diamond.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Prefix_Diamond.UseCompatibleTextRendering = True
        Me.B_Prefix_Diamond.UseVisualStyleBackColor = True
        '
        'T_Prefix_Diamond
        '
        Me.T_Prefix_Diamond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix_Diamond.Location = New System.Drawing.Point(117, 145)
        Me.T_Prefix_Diamond.Name = "T_Prefix_Diamond"
        Me.T_Prefix_Diamond.Size = New System.Drawing.Size(54, 20)
        Me.T_Prefix_Diamond.TabIndex = 19673
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(14, 147)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 17)
        Me.Label34.TabIndex = 19672
        Me.Label34.Text = "Prefix Diamond"
        '
        'B_Prefix_Gold
        '
        Me.B_Prefix_Gold.BackColor = System.Drawing.Color.Gray
        Me.B_Prefix_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Prefix_Gold.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Prefix_Gold.FlatAppearance.BorderSize = 0
        Me.B_Prefix_Gold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Prefix_Gold.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Prefix_Gold.ForeColor = System.Drawing.Color.White
        Me.B_Prefix_Gold.Location = New System.Drawing.Point(177, 104)
        Me.B_Prefix_Gold.Name = "B_Prefix_Gold"
        Me.B_Prefix_Gold.Size = New System.Drawing.Size(68, 28)
        Me.B_Prefix_Gold.TabIndex = 19671
        Me.B_Prefix_Gold.Text = "UPDATE"
        Me.B_Prefix_Gold.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Prefix_Gold.UseCompatibleTextRendering = True
        Me.B_Prefix_Gold.UseVisualStyleBackColor = True
        '
        'T_Prefix_Gold
        '
        Me.T_Prefix_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix_Gold.Location = New System.Drawing.Point(116, 108)
        Me.T_Prefix_Gold.Name = "T_Prefix_Gold"
        Me.T_Prefix_Gold.Size = New System.Drawing.Size(54, 20)
        Me.T_Prefix_Gold.TabIndex = 19670
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(14, 110)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 17)
        Me.Label33.TabIndex = 19669
        Me.Label33.Text = "Prefix Gold"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label183)
        Me.Panel2.Controls.Add(Me.Label175)
        Me.Panel2.Controls.Add(Me.T_Source)
        Me.Panel2.Controls.Add(Me.B_Source)
        Me.Panel2.Controls.Add(Me.Label176)
        Me.Panel2.Controls.Add(Me.T_USB_Drive)
        Me.Panel2.Controls.Add(Me.B_USB_Drive)
        Me.Panel2.Controls.Add(Me.T_LDF)
        Me.Panel2.Controls.Add(Me.B_LDF)
        Me.Panel2.Controls.Add(Me.Label184)
        Me.Panel2.Controls.Add(Me.T_MDF)
        Me.Panel2.Controls.Add(Me.B_MDF)
        Me.Panel2.Controls.Add(Me.Label185)
        Me.Panel2.Controls.Add(Me.T_Google_Drive)
        Me.Panel2.Controls.Add(Me.B_Google_Drive)
        Me.Panel2.Controls.Add(Me.Label195)
        Me.Panel2.Controls.Add(Me.T_PC_Drive)
        Me.Panel2.Controls.Add(Me.B_PC_Drive)
        Me.Panel2.Location = New System.Drawing.Point(23, 2259)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(491, 233)
        Me.Panel2.TabIndex = 19696
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.T_Margin_Profit)
        Me.Panel3.Controls.Add(Me.B_Margin_Profit)
        Me.Panel3.Controls.Add(Me.Label129)
        Me.Panel3.Controls.Add(Me.TG_Sales_VAT_Calculations)
        Me.Panel3.Controls.Add(Me.Label182)
        Me.Panel3.Controls.Add(Me.TG_Secondary_Currency_Feature)
        Me.Panel3.Controls.Add(Me.Label128)
        Me.Panel3.Controls.Add(Me.T_Secondary_Currency_Label)
        Me.Panel3.Controls.Add(Me.B_Secondary_Currency_Label)
        Me.Panel3.Controls.Add(Me.Label130)
        Me.Panel3.Controls.Add(Me.T_Main_Currency_Label)
        Me.Panel3.Controls.Add(Me.B_Main_Currency_Label)
        Me.Panel3.Controls.Add(Me.Label131)
        Me.Panel3.Controls.Add(Me.T_Currency_Control)
        Me.Panel3.Controls.Add(Me.B_Currency_Control)
        Me.Panel3.Controls.Add(Me.Label137)
        Me.Panel3.Controls.Add(Me.T_VAT_Type)
        Me.Panel3.Controls.Add(Me.B_VAT_Type)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.TG_Fixed_Cost)
        Me.Panel3.Controls.Add(Me.T_Mult)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.T_Add)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.Label45)
        Me.Panel3.Controls.Add(Me.TG_Fixed_Selling)
        Me.Panel3.Controls.Add(Me.B_Mult)
        Me.Panel3.Controls.Add(Me.B_Add)
        Me.Panel3.Location = New System.Drawing.Point(20, 2066)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(857, 188)
        Me.Panel3.TabIndex = 19697
        '
        'TG_Sales_VAT_Calculations
        '
        Me.TG_Sales_VAT_Calculations.Checked = False
        Me.TG_Sales_VAT_Calculations.Location = New System.Drawing.Point(572, 126)
        Me.TG_Sales_VAT_Calculations.Name = "TG_Sales_VAT_Calculations"
        Me.TG_Sales_VAT_Calculations.Size = New System.Drawing.Size(42, 20)
        Me.TG_Sales_VAT_Calculations.TabIndex = 19415
        '
        'TG_Secondary_Currency_Feature
        '
        Me.TG_Secondary_Currency_Feature.Checked = False
        Me.TG_Secondary_Currency_Feature.Location = New System.Drawing.Point(572, 7)
        Me.TG_Secondary_Currency_Feature.Name = "TG_Secondary_Currency_Feature"
        Me.TG_Secondary_Currency_Feature.Size = New System.Drawing.Size(42, 20)
        Me.TG_Secondary_Currency_Feature.TabIndex = 19492
        '
        'TG_Fixed_Cost
        '
        Me.TG_Fixed_Cost.Checked = False
        Me.TG_Fixed_Cost.Location = New System.Drawing.Point(280, 76)
        Me.TG_Fixed_Cost.Name = "TG_Fixed_Cost"
        Me.TG_Fixed_Cost.Size = New System.Drawing.Size(42, 20)
        Me.TG_Fixed_Cost.TabIndex = 19330
        '
        'TG_Fixed_Selling
        '
        Me.TG_Fixed_Selling.Checked = False
        Me.TG_Fixed_Selling.Location = New System.Drawing.Point(280, 114)
        Me.TG_Fixed_Selling.Name = "TG_Fixed_Selling"
        Me.TG_Fixed_Selling.Size = New System.Drawing.Size(42, 20)
        Me.TG_Fixed_Selling.TabIndex = 19332
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.B_Print_External_Location)
        Me.Panel4.Controls.Add(Me.T_Print_External_Location)
        Me.Panel4.Controls.Add(Me.Label158)
        Me.Panel4.Controls.Add(Me.B_Images_Location)
        Me.Panel4.Controls.Add(Me.T_Images_Location)
        Me.Panel4.Controls.Add(Me.Label142)
        Me.Panel4.Controls.Add(Me.B_Repair_Order_Directory)
        Me.Panel4.Controls.Add(Me.T_Repair_Order_Directory)
        Me.Panel4.Controls.Add(Me.Label206)
        Me.Panel4.Controls.Add(Me.B_Single_Tag)
        Me.Panel4.Controls.Add(Me.T_Single_Tag)
        Me.Panel4.Controls.Add(Me.Label106)
        Me.Panel4.Controls.Add(Me.B_Manufacturing_Directory)
        Me.Panel4.Controls.Add(Me.T_Manufacturing_Directory)
        Me.Panel4.Controls.Add(Me.Label105)
        Me.Panel4.Controls.Add(Me.Button57)
        Me.Panel4.Controls.Add(Me.T_Client_Image_Directory)
        Me.Panel4.Controls.Add(Me.Label93)
        Me.Panel4.Controls.Add(Me.B_Sync_Directory)
        Me.Panel4.Controls.Add(Me.T_Sync_Directory)
        Me.Panel4.Controls.Add(Me.Label85)
        Me.Panel4.Controls.Add(Me.B_Settings_Image_Directory)
        Me.Panel4.Controls.Add(Me.T_Settings_Image_Directory)
        Me.Panel4.Controls.Add(Me.Label72)
        Me.Panel4.Controls.Add(Me.B_Special_Order)
        Me.Panel4.Controls.Add(Me.T_Special_Order_Directory)
        Me.Panel4.Controls.Add(Me.Label59)
        Me.Panel4.Controls.Add(Me.B_User_Directory)
        Me.Panel4.Controls.Add(Me.T_User_Directory)
        Me.Panel4.Controls.Add(Me.Label57)
        Me.Panel4.Controls.Add(Me.B_ExportCSV)
        Me.Panel4.Controls.Add(Me.T_Export_CSV)
        Me.Panel4.Controls.Add(Me.Label51)
        Me.Panel4.Controls.Add(Me.B_Stock_Directory)
        Me.Panel4.Controls.Add(Me.T_Stock_Directory)
        Me.Panel4.Controls.Add(Me.Label205)
        Me.Panel4.Controls.Add(Me.B_Monture_Directory)
        Me.Panel4.Controls.Add(Me.T_Monture_Directory)
        Me.Panel4.Controls.Add(Me.Label204)
        Me.Panel4.Controls.Add(Me.B_Stones_Directory)
        Me.Panel4.Controls.Add(Me.T_Stones_Directory)
        Me.Panel4.Controls.Add(Me.Label203)
        Me.Panel4.Controls.Add(Me.B_PO_Directory)
        Me.Panel4.Controls.Add(Me.T_PO_Directory)
        Me.Panel4.Controls.Add(Me.Label202)
        Me.Panel4.Controls.Add(Me.B_Production_Order_Directory)
        Me.Panel4.Controls.Add(Me.T_Production_Order_Directory)
        Me.Panel4.Controls.Add(Me.Label201)
        Me.Panel4.Controls.Add(Me.B_Polish_Image_Directory)
        Me.Panel4.Controls.Add(Me.T_Polish_Image)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.T_Crystal_Reports)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.TG_Export_CSV)
        Me.Panel4.Controls.Add(Me.Button51)
        Me.Panel4.Location = New System.Drawing.Point(380, 16)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(471, 670)
        Me.Panel4.TabIndex = 19698
        '
        'TG_Export_CSV
        '
        Me.TG_Export_CSV.Checked = False
        Me.TG_Export_CSV.Location = New System.Drawing.Point(113, 646)
        Me.TG_Export_CSV.Name = "TG_Export_CSV"
        Me.TG_Export_CSV.Size = New System.Drawing.Size(42, 20)
        Me.TG_Export_CSV.TabIndex = 19448
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.B_Barcode_Print_From)
        Me.Panel5.Controls.Add(Me.T_Barcode_Print_From)
        Me.Panel5.Controls.Add(Me.Label156)
        Me.Panel5.Controls.Add(Me.B_Barcode_Print_Mode)
        Me.Panel5.Controls.Add(Me.T_Barcode_Print_Mode)
        Me.Panel5.Controls.Add(Me.Label155)
        Me.Panel5.Controls.Add(Me.B_Barcode_Label_Repairs)
        Me.Panel5.Controls.Add(Me.T_Barcode_Label_Repairs)
        Me.Panel5.Controls.Add(Me.Label145)
        Me.Panel5.Controls.Add(Me.Label208)
        Me.Panel5.Controls.Add(Me.TG_Diamond_PO_Stones_Tag_Show_Prefix)
        Me.Panel5.Controls.Add(Me.B_Diamond_PO_Ct_Tag_Prefix)
        Me.Panel5.Controls.Add(Me.T_Diamond_PO_Ct_Tag_Prefix)
        Me.Panel5.Controls.Add(Me.Label171)
        Me.Panel5.Controls.Add(Me.B_Diamond_PO_Stones_Tag_Prefix)
        Me.Panel5.Controls.Add(Me.T_Diamond_PO_Stones_Tag_Prefix)
        Me.Panel5.Controls.Add(Me.Label170)
        Me.Panel5.Controls.Add(Me.Label168)
        Me.Panel5.Controls.Add(Me.tg_Diamond_PO_Gold_Tag_Prefix_Display)
        Me.Panel5.Controls.Add(Me.Label167)
        Me.Panel5.Controls.Add(Me.TG_Diamond_PO_Stones_Tag_Show_Stones)
        Me.Panel5.Controls.Add(Me.Label166)
        Me.Panel5.Controls.Add(Me.TG_Diamond_PO_Stones_Tag_Show_Specs)
        Me.Panel5.Controls.Add(Me.B_Diamond_PO_Stones_Tag_Display)
        Me.Panel5.Controls.Add(Me.T_Diamond_PO_Stones_Tag_Display)
        Me.Panel5.Controls.Add(Me.Label165)
        Me.Panel5.Controls.Add(Me.B_Diamond_PO_Gold_Tag_Display)
        Me.Panel5.Controls.Add(Me.T_Diamond_PO_Gold_Tag_Display)
        Me.Panel5.Controls.Add(Me.Label164)
        Me.Panel5.Controls.Add(Me.B_Barcode_Label_Production)
        Me.Panel5.Controls.Add(Me.T_Barcode_Label_Production)
        Me.Panel5.Controls.Add(Me.Label200)
        Me.Panel5.Controls.Add(Me.B_Barcode_Label_Diamond2)
        Me.Panel5.Controls.Add(Me.T_Barcode_Label_Diamond2)
        Me.Panel5.Controls.Add(Me.Label199)
        Me.Panel5.Controls.Add(Me.B_Barcode_Label_Diamond)
        Me.Panel5.Controls.Add(Me.T_Barcode_Label_Diamond)
        Me.Panel5.Controls.Add(Me.Label198)
        Me.Panel5.Controls.Add(Me.B_Barcode_Label_Stone)
        Me.Panel5.Controls.Add(Me.T_Barcode_Label_Stone)
        Me.Panel5.Controls.Add(Me.Label197)
        Me.Panel5.Controls.Add(Me.B_Barcode_Label)
        Me.Panel5.Controls.Add(Me.T_Barcode_Label)
        Me.Panel5.Controls.Add(Me.Label196)
        Me.Panel5.Controls.Add(Me.B_Polish_Label)
        Me.Panel5.Controls.Add(Me.T_Polish_Label)
        Me.Panel5.Controls.Add(Me.Label97)
        Me.Panel5.Controls.Add(Me.B_Update_Return)
        Me.Panel5.Controls.Add(Me.T_Return)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Location = New System.Drawing.Point(410, 720)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(448, 556)
        Me.Panel5.TabIndex = 19699
        '
        'TG_Diamond_PO_Stones_Tag_Show_Prefix
        '
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Checked = False
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Location = New System.Drawing.Point(376, 394)
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Name = "TG_Diamond_PO_Stones_Tag_Show_Prefix"
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Size = New System.Drawing.Size(42, 20)
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.TabIndex = 19623
        '
        'tg_Diamond_PO_Gold_Tag_Prefix_Display
        '
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Checked = False
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Location = New System.Drawing.Point(376, 366)
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Name = "tg_Diamond_PO_Gold_Tag_Prefix_Display"
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.Size = New System.Drawing.Size(42, 20)
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display.TabIndex = 19600
        '
        'TG_Diamond_PO_Stones_Tag_Show_Stones
        '
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Checked = False
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Location = New System.Drawing.Point(376, 340)
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Name = "TG_Diamond_PO_Stones_Tag_Show_Stones"
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.Size = New System.Drawing.Size(42, 20)
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones.TabIndex = 19598
        '
        'TG_Diamond_PO_Stones_Tag_Show_Specs
        '
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Checked = False
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Location = New System.Drawing.Point(376, 312)
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Name = "TG_Diamond_PO_Stones_Tag_Show_Specs"
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.Size = New System.Drawing.Size(42, 20)
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs.TabIndex = 19596
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.B_Diamond_PO_Other7)
        Me.Panel6.Controls.Add(Me.T_Diamond_PO_Other7)
        Me.Panel6.Controls.Add(Me.B_Diamond_PO_Other6)
        Me.Panel6.Controls.Add(Me.T_Diamond_PO_Other6)
        Me.Panel6.Controls.Add(Me.B_Diamond_PO_Other5)
        Me.Panel6.Controls.Add(Me.T_Diamond_PO_Other5)
        Me.Panel6.Controls.Add(Me.B_Diamond_PO_Other4)
        Me.Panel6.Controls.Add(Me.T_Diamond_PO_Other4)
        Me.Panel6.Controls.Add(Me.B_Diamond_PO_Other3)
        Me.Panel6.Controls.Add(Me.T_Diamond_PO_Other3)
        Me.Panel6.Controls.Add(Me.B_Diamond_PO_Other2)
        Me.Panel6.Controls.Add(Me.T_Diamond_PO_Other2)
        Me.Panel6.Controls.Add(Me.B_Diamond_PO_Other1)
        Me.Panel6.Controls.Add(Me.T_Diamond_PO_Other1)
        Me.Panel6.Controls.Add(Me.Label147)
        Me.Panel6.Controls.Add(Me.Label148)
        Me.Panel6.Controls.Add(Me.Label149)
        Me.Panel6.Controls.Add(Me.Label150)
        Me.Panel6.Controls.Add(Me.Label151)
        Me.Panel6.Controls.Add(Me.Label152)
        Me.Panel6.Controls.Add(Me.Label153)
        Me.Panel6.Location = New System.Drawing.Point(884, 566)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(499, 266)
        Me.Panel6.TabIndex = 19700
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.B_Client_Report)
        Me.Panel7.Controls.Add(Me.T_Client_Report)
        Me.Panel7.Controls.Add(Me.Label100)
        Me.Panel7.Controls.Add(Me.B_Settings_SMS)
        Me.Panel7.Controls.Add(Me.T_Settings_SMS)
        Me.Panel7.Controls.Add(Me.Label74)
        Me.Panel7.Controls.Add(Me.B_Polsih_SMS)
        Me.Panel7.Controls.Add(Me.T_Polish_SMS)
        Me.Panel7.Controls.Add(Me.Label73)
        Me.Panel7.Controls.Add(Me.B_SMS3)
        Me.Panel7.Controls.Add(Me.T_SMS3)
        Me.Panel7.Controls.Add(Me.Label70)
        Me.Panel7.Controls.Add(Me.B_SMS2)
        Me.Panel7.Controls.Add(Me.T_SMS2)
        Me.Panel7.Controls.Add(Me.Label69)
        Me.Panel7.Controls.Add(Me.B_SMS1)
        Me.Panel7.Controls.Add(Me.T_SMS1)
        Me.Panel7.Controls.Add(Me.Label68)
        Me.Panel7.Controls.Add(Me.B_Prefix_Production)
        Me.Panel7.Controls.Add(Me.T_Prefix_Production)
        Me.Panel7.Controls.Add(Me.Label35)
        Me.Panel7.Controls.Add(Me.B_Prefix_Diamond)
        Me.Panel7.Controls.Add(Me.T_Prefix_Diamond)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.B_Prefix_Gold)
        Me.Panel7.Controls.Add(Me.T_Prefix_Gold)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Controls.Add(Me.B_SMS3_Name)
        Me.Panel7.Controls.Add(Me.T_SMS3_Name)
        Me.Panel7.Controls.Add(Me.Label67)
        Me.Panel7.Controls.Add(Me.B_SMS2_Name)
        Me.Panel7.Controls.Add(Me.T_SMS2_Name)
        Me.Panel7.Controls.Add(Me.Label66)
        Me.Panel7.Controls.Add(Me.B_SMS1_Name)
        Me.Panel7.Controls.Add(Me.T_SMS1_Name)
        Me.Panel7.Controls.Add(Me.Label65)
        Me.Panel7.Controls.Add(Me.T_SMS_Body_Production_Order)
        Me.Panel7.Controls.Add(Me.Label186)
        Me.Panel7.Controls.Add(Me.B_SMS_Body_Production_Order)
        Me.Panel7.Location = New System.Drawing.Point(897, 1666)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(412, 749)
        Me.Panel7.TabIndex = 19701
        '
        'B_Row_Template_Height
        '
        Me.B_Row_Template_Height.BackColor = System.Drawing.Color.Gray
        Me.B_Row_Template_Height.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Row_Template_Height.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Row_Template_Height.FlatAppearance.BorderSize = 0
        Me.B_Row_Template_Height.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Row_Template_Height.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Row_Template_Height.ForeColor = System.Drawing.Color.White
        Me.B_Row_Template_Height.Location = New System.Drawing.Point(1232, 1442)
        Me.B_Row_Template_Height.Name = "B_Row_Template_Height"
        Me.B_Row_Template_Height.Size = New System.Drawing.Size(68, 28)
        Me.B_Row_Template_Height.TabIndex = 19704
        Me.B_Row_Template_Height.Text = "UPDATE"
        Me.B_Row_Template_Height.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Row_Template_Height.UseCompatibleTextRendering = True
        Me.B_Row_Template_Height.UseVisualStyleBackColor = True
        '
        'T_Row_Template_Height
        '
        Me.T_Row_Template_Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Row_Template_Height.Location = New System.Drawing.Point(1040, 1444)
        Me.T_Row_Template_Height.Name = "T_Row_Template_Height"
        Me.T_Row_Template_Height.Size = New System.Drawing.Size(178, 20)
        Me.T_Row_Template_Height.TabIndex = 19703
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(905, 1446)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 17)
        Me.Label1.TabIndex = 19702
        Me.Label1.Text = "Row Template Height"
        '
        'T_Search
        '
        Me.T_Search.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.T_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Search.Location = New System.Drawing.Point(914, 63)
        Me.T_Search.Name = "T_Search"
        Me.T_Search.Size = New System.Drawing.Size(270, 20)
        Me.T_Search.TabIndex = 19652
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1192, 55)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(68, 28)
        Me.B_Search.TabIndex = 19652
        Me.B_Search.Text = "SERACH"
        Me.B_Search.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Search.UseCompatibleTextRendering = True
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(911, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 17)
        Me.Label2.TabIndex = 19705
        Me.Label2.Text = "Search Configuration Here.."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 1961)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 17)
        Me.Label3.TabIndex = 19706
        Me.Label3.Text = "Auto Download Images"
        '
        'T_Menu_Ready_Made_Gold_Label
        '
        Me.T_Menu_Ready_Made_Gold_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Menu_Ready_Made_Gold_Label.Location = New System.Drawing.Point(528, 2266)
        Me.T_Menu_Ready_Made_Gold_Label.Name = "T_Menu_Ready_Made_Gold_Label"
        Me.T_Menu_Ready_Made_Gold_Label.Size = New System.Drawing.Size(201, 20)
        Me.T_Menu_Ready_Made_Gold_Label.TabIndex = 19664
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(734, 2260)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 28)
        Me.Button1.TabIndex = 19665
        Me.Button1.Text = "Ready made Gold"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_Menu_Ready_Made_Gold_Predefined
        '
        Me.T_Menu_Ready_Made_Gold_Predefined.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Menu_Ready_Made_Gold_Predefined.Location = New System.Drawing.Point(528, 2297)
        Me.T_Menu_Ready_Made_Gold_Predefined.Name = "T_Menu_Ready_Made_Gold_Predefined"
        Me.T_Menu_Ready_Made_Gold_Predefined.Size = New System.Drawing.Size(201, 20)
        Me.T_Menu_Ready_Made_Gold_Predefined.TabIndex = 19708
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(734, 2291)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(152, 28)
        Me.Button2.TabIndex = 19709
        Me.Button2.Text = "Gold Predefined"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'T_Menu_Ready_Made_Diamond
        '
        Me.T_Menu_Ready_Made_Diamond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Menu_Ready_Made_Diamond.Location = New System.Drawing.Point(528, 2328)
        Me.T_Menu_Ready_Made_Diamond.Name = "T_Menu_Ready_Made_Diamond"
        Me.T_Menu_Ready_Made_Diamond.Size = New System.Drawing.Size(201, 20)
        Me.T_Menu_Ready_Made_Diamond.TabIndex = 19710
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(734, 2322)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(152, 28)
        Me.Button3.TabIndex = 19711
        Me.Button3.Text = "Ready made Diamond"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TG_Auto_Download_Images
        '
        Me.TG_Auto_Download_Images.Checked = False
        Me.TG_Auto_Download_Images.Location = New System.Drawing.Point(268, 1959)
        Me.TG_Auto_Download_Images.Name = "TG_Auto_Download_Images"
        Me.TG_Auto_Download_Images.Size = New System.Drawing.Size(42, 20)
        Me.TG_Auto_Download_Images.TabIndex = 19707
        '
        'TG_Print_Double_Invoice
        '
        Me.TG_Print_Double_Invoice.Checked = False
        Me.TG_Print_Double_Invoice.Location = New System.Drawing.Point(245, 1850)
        Me.TG_Print_Double_Invoice.Name = "TG_Print_Double_Invoice"
        Me.TG_Print_Double_Invoice.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_Double_Invoice.TabIndex = 19668
        '
        'TG_Print_External
        '
        Me.TG_Print_External.Checked = False
        Me.TG_Print_External.Location = New System.Drawing.Point(1148, 965)
        Me.TG_Print_External.Name = "TG_Print_External"
        Me.TG_Print_External.Size = New System.Drawing.Size(42, 20)
        Me.TG_Print_External.TabIndex = 19648
        '
        'TG_Inventory_PO_Secondary_Currency
        '
        Me.TG_Inventory_PO_Secondary_Currency.Checked = False
        Me.TG_Inventory_PO_Secondary_Currency.Location = New System.Drawing.Point(1148, 1001)
        Me.TG_Inventory_PO_Secondary_Currency.Name = "TG_Inventory_PO_Secondary_Currency"
        Me.TG_Inventory_PO_Secondary_Currency.Size = New System.Drawing.Size(42, 20)
        Me.TG_Inventory_PO_Secondary_Currency.TabIndex = 19637
        '
        'TG_Repair_Print_Tag_Automatic
        '
        Me.TG_Repair_Print_Tag_Automatic.Checked = False
        Me.TG_Repair_Print_Tag_Automatic.Location = New System.Drawing.Point(1148, 938)
        Me.TG_Repair_Print_Tag_Automatic.Name = "TG_Repair_Print_Tag_Automatic"
        Me.TG_Repair_Print_Tag_Automatic.Size = New System.Drawing.Size(42, 20)
        Me.TG_Repair_Print_Tag_Automatic.TabIndex = 19632
        '
        'TG_Production_Multiple_Qty_Handling
        '
        Me.TG_Production_Multiple_Qty_Handling.Checked = False
        Me.TG_Production_Multiple_Qty_Handling.Location = New System.Drawing.Point(1148, 904)
        Me.TG_Production_Multiple_Qty_Handling.Name = "TG_Production_Multiple_Qty_Handling"
        Me.TG_Production_Multiple_Qty_Handling.Size = New System.Drawing.Size(42, 20)
        Me.TG_Production_Multiple_Qty_Handling.TabIndex = 19627
        '
        'TG_Repair_Auto_Supp_Gold_Calc
        '
        Me.TG_Repair_Auto_Supp_Gold_Calc.Checked = False
        Me.TG_Repair_Auto_Supp_Gold_Calc.Location = New System.Drawing.Point(1148, 871)
        Me.TG_Repair_Auto_Supp_Gold_Calc.Name = "TG_Repair_Auto_Supp_Gold_Calc"
        Me.TG_Repair_Auto_Supp_Gold_Calc.Size = New System.Drawing.Size(42, 20)
        Me.TG_Repair_Auto_Supp_Gold_Calc.TabIndex = 19625
        '
        'TG_Load_Grid_After_Inventory_Maintenance
        '
        Me.TG_Load_Grid_After_Inventory_Maintenance.Checked = False
        Me.TG_Load_Grid_After_Inventory_Maintenance.Location = New System.Drawing.Point(268, 1928)
        Me.TG_Load_Grid_After_Inventory_Maintenance.Name = "TG_Load_Grid_After_Inventory_Maintenance"
        Me.TG_Load_Grid_After_Inventory_Maintenance.Size = New System.Drawing.Size(42, 20)
        Me.TG_Load_Grid_After_Inventory_Maintenance.TabIndex = 19618
        '
        'TG_Inv_Contain_Multiple_Wwarehouses
        '
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Checked = False
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Location = New System.Drawing.Point(268, 1902)
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Name = "TG_Inv_Contain_Multiple_Wwarehouses"
        Me.TG_Inv_Contain_Multiple_Wwarehouses.Size = New System.Drawing.Size(42, 20)
        Me.TG_Inv_Contain_Multiple_Wwarehouses.TabIndex = 19616
    End Sub
End Class
