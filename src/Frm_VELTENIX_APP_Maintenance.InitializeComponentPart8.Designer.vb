Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.B_Margin_Profit.Size = New System.Drawing.Size(90, 34)
        Me.B_Margin_Profit.TabIndex = 18857
        Me.B_Margin_Profit.Text = "UPDATE"
        Me.B_Margin_Profit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Margin_Profit.UseCompatibleTextRendering = True
        Me.B_Margin_Profit.UseVisualStyleBackColor = True
        '
        'T_Margin_Profit
        '
        Me.T_Margin_Profit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Margin_Profit.Location = New System.Drawing.Point(1030, 432)
        Me.T_Margin_Profit.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Margin_Profit.Name = "T_Margin_Profit"
        Me.T_Margin_Profit.Size = New System.Drawing.Size(198, 22)
        Me.T_Margin_Profit.TabIndex = 18856
        '
        'B_ExportCSV
        '
        Me.B_ExportCSV.BackColor = System.Drawing.Color.Gray
        Me.B_ExportCSV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_ExportCSV.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_ExportCSV.FlatAppearance.BorderSize = 0
        Me.B_ExportCSV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ExportCSV.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_ExportCSV.ForeColor = System.Drawing.Color.White
        Me.B_ExportCSV.Location = New System.Drawing.Point(2103, 38)
        Me.B_ExportCSV.Margin = New System.Windows.Forms.Padding(4)
        Me.B_ExportCSV.Name = "B_ExportCSV"
        Me.B_ExportCSV.Size = New System.Drawing.Size(90, 34)
        Me.B_ExportCSV.TabIndex = 18855
        Me.B_ExportCSV.Text = "UPDATE"
        Me.B_ExportCSV.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_ExportCSV.UseCompatibleTextRendering = True
        Me.B_ExportCSV.UseVisualStyleBackColor = True
        '
        'T_Export_CSV
        '
        Me.T_Export_CSV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Export_CSV.Location = New System.Drawing.Point(1788, 39)
        Me.T_Export_CSV.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Export_CSV.Name = "T_Export_CSV"
        Me.T_Export_CSV.Size = New System.Drawing.Size(292, 22)
        Me.T_Export_CSV.TabIndex = 18854
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(1540, 41)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(169, 23)
        Me.Label51.TabIndex = 18853
        Me.Label51.Text = "Export CSV Directory"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(1540, 87)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(95, 23)
        Me.Label50.TabIndex = 18851
        Me.Label50.Text = "Export CSV"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(877, 434)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(110, 23)
        Me.Label47.TabIndex = 18845
        Me.Label47.Text = "Margin Profit"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(876, 393)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(164, 23)
        Me.Label45.TabIndex = 18843
        Me.Label45.Text = "Fixed Selling Default"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(876, 347)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(148, 23)
        Me.Label46.TabIndex = 18841
        Me.Label46.Text = "Fixed Cost Default"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(406, 872)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(111, 23)
        Me.Label43.TabIndex = 18837
        Me.Label43.Text = "End Day SMS"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(882, 924)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(128, 23)
        Me.Label42.TabIndex = 18835
        Me.Label42.Text = "Print Certificate"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(406, 794)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(140, 23)
        Me.Label41.TabIndex = 18833
        Me.Label41.Text = "Existing Barcode "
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
        Me.B_Add.Location = New System.Drawing.Point(1245, 305)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(90, 34)
        Me.B_Add.TabIndex = 18832
        Me.B_Add.Text = "UPDATE"
        Me.B_Add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Add.UseCompatibleTextRendering = True
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'T_Add
        '
        Me.T_Add.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Add.Location = New System.Drawing.Point(1165, 310)
        Me.T_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Add.Name = "T_Add"
        Me.T_Add.Size = New System.Drawing.Size(72, 22)
        Me.T_Add.TabIndex = 18831
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(876, 310)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(251, 23)
        Me.Label39.TabIndex = 18830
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
        Me.B_Mult.Location = New System.Drawing.Point(1245, 263)
        Me.B_Mult.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Mult.Name = "B_Mult"
        Me.B_Mult.Size = New System.Drawing.Size(90, 34)
        Me.B_Mult.TabIndex = 18829
        Me.B_Mult.Text = "UPDATE"
        Me.B_Mult.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Mult.UseCompatibleTextRendering = True
        Me.B_Mult.UseVisualStyleBackColor = True
        '
        'T_Mult
        '
        Me.T_Mult.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mult.Location = New System.Drawing.Point(1165, 268)
        Me.T_Mult.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Mult.Name = "T_Mult"
        Me.T_Mult.Size = New System.Drawing.Size(72, 22)
        Me.T_Mult.TabIndex = 18828
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(876, 268)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(245, 23)
        Me.Label40.TabIndex = 18827
        Me.Label40.Text = "Gold Purchase Labor Multiplier"
        '
        'B_SMS_Sales
        '
        Me.B_SMS_Sales.BackColor = System.Drawing.Color.Gray
        Me.B_SMS_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS_Sales.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS_Sales.FlatAppearance.BorderSize = 0
        Me.B_SMS_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS_Sales.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS_Sales.ForeColor = System.Drawing.Color.White
        Me.B_SMS_Sales.Location = New System.Drawing.Point(748, 531)
        Me.B_SMS_Sales.Margin = New System.Windows.Forms.Padding(4)
        Me.B_SMS_Sales.Name = "B_SMS_Sales"
        Me.B_SMS_Sales.Size = New System.Drawing.Size(90, 34)
        Me.B_SMS_Sales.TabIndex = 18826
        Me.B_SMS_Sales.Text = "UPDATE"
        Me.B_SMS_Sales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS_Sales.UseCompatibleTextRendering = True
        Me.B_SMS_Sales.UseVisualStyleBackColor = True
        '
        'T_SMS_Sales
        '
        Me.T_SMS_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS_Sales.Location = New System.Drawing.Point(604, 536)
        Me.T_SMS_Sales.Margin = New System.Windows.Forms.Padding(4)
        Me.T_SMS_Sales.Name = "T_SMS_Sales"
        Me.T_SMS_Sales.Size = New System.Drawing.Size(126, 22)
        Me.T_SMS_Sales.TabIndex = 18825
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(406, 537)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(203, 23)
        Me.Label37.TabIndex = 18824
        Me.Label37.Text = "Send SMS Sales Template"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(406, 752)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(86, 23)
        Me.Label36.TabIndex = 18822
        Me.Label36.Text = "Client 995"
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
        Me.B_Prefix_Production.Location = New System.Drawing.Point(2909, 282)
        Me.B_Prefix_Production.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Prefix_Production.Name = "B_Prefix_Production"
        Me.B_Prefix_Production.Size = New System.Drawing.Size(90, 34)
        Me.B_Prefix_Production.TabIndex = 18821
        Me.B_Prefix_Production.Text = "UPDATE"
        Me.B_Prefix_Production.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Prefix_Production.UseCompatibleTextRendering = True
        Me.B_Prefix_Production.UseVisualStyleBackColor = True
        '
        'T_Prefix_Production
        '
        Me.T_Prefix_Production.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix_Production.Location = New System.Drawing.Point(2829, 287)
        Me.T_Prefix_Production.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Prefix_Production.Name = "T_Prefix_Production"
        Me.T_Prefix_Production.Size = New System.Drawing.Size(72, 22)
        Me.T_Prefix_Production.TabIndex = 18820
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(2692, 289)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(141, 23)
        Me.Label35.TabIndex = 18819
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
        Me.B_Prefix_Diamond.Location = New System.Drawing.Point(2909, 240)
        Me.B_Prefix_Diamond.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Prefix_Diamond.Name = "B_Prefix_Diamond"
        Me.B_Prefix_Diamond.Size = New System.Drawing.Size(90, 34)
        Me.B_Prefix_Diamond.TabIndex = 18818
        Me.B_Prefix_Diamond.Text = "UPDATE"
        Me.B_Prefix_Diamond.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Prefix_Diamond.UseCompatibleTextRendering = True
        Me.B_Prefix_Diamond.UseVisualStyleBackColor = True
        '
        'T_Prefix_Diamond
        '
        Me.T_Prefix_Diamond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix_Diamond.Location = New System.Drawing.Point(2829, 246)
        Me.T_Prefix_Diamond.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Prefix_Diamond.Name = "T_Prefix_Diamond"
        Me.T_Prefix_Diamond.Size = New System.Drawing.Size(72, 22)
        Me.T_Prefix_Diamond.TabIndex = 18817
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(2692, 247)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(127, 23)
        Me.Label34.TabIndex = 18816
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
        Me.B_Prefix_Gold.Location = New System.Drawing.Point(2909, 195)
        Me.B_Prefix_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Prefix_Gold.Name = "B_Prefix_Gold"
        Me.B_Prefix_Gold.Size = New System.Drawing.Size(90, 34)
        Me.B_Prefix_Gold.TabIndex = 18815
        Me.B_Prefix_Gold.Text = "UPDATE"
        Me.B_Prefix_Gold.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Prefix_Gold.UseCompatibleTextRendering = True
        Me.B_Prefix_Gold.UseVisualStyleBackColor = True
        '
        'T_Prefix_Gold
        '
        Me.T_Prefix_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix_Gold.Location = New System.Drawing.Point(2828, 200)
        Me.T_Prefix_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Prefix_Gold.Name = "T_Prefix_Gold"
        Me.T_Prefix_Gold.Size = New System.Drawing.Size(72, 22)
        Me.T_Prefix_Gold.TabIndex = 18814
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(2692, 202)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(93, 23)
        Me.Label33.TabIndex = 18813
        Me.Label33.Text = "Prefix Gold"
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
        Me.B_Polish_Image_Directory.Location = New System.Drawing.Point(1389, 143)
        Me.B_Polish_Image_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Polish_Image_Directory.Name = "B_Polish_Image_Directory"
        Me.B_Polish_Image_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Polish_Image_Directory.TabIndex = 18812
        Me.B_Polish_Image_Directory.Text = "UPDATE"
        Me.B_Polish_Image_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Polish_Image_Directory.UseCompatibleTextRendering = True
        Me.B_Polish_Image_Directory.UseVisualStyleBackColor = True
        '
        'T_Polish_Image
        '
        Me.T_Polish_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Polish_Image.Location = New System.Drawing.Point(1069, 145)
        Me.T_Polish_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Polish_Image.Name = "T_Polish_Image"
        Me.T_Polish_Image.Size = New System.Drawing.Size(311, 22)
        Me.T_Polish_Image.TabIndex = 18811
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(871, 153)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(181, 23)
        Me.Label32.TabIndex = 18810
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
        Me.B_Update_Return.Location = New System.Drawing.Point(1389, 94)
        Me.B_Update_Return.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update_Return.Name = "B_Update_Return"
        Me.B_Update_Return.Size = New System.Drawing.Size(90, 34)
        Me.B_Update_Return.TabIndex = 18809
        Me.B_Update_Return.Text = "UPDATE"
        Me.B_Update_Return.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Return.UseCompatibleTextRendering = True
        Me.B_Update_Return.UseVisualStyleBackColor = True
        '
        'T_Return
        '
        Me.T_Return.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Return.Location = New System.Drawing.Point(1069, 95)
        Me.T_Return.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Return.Name = "T_Return"
        Me.T_Return.Size = New System.Drawing.Size(311, 22)
        Me.T_Return.TabIndex = 18808
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(871, 103)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(173, 23)
        Me.Label31.TabIndex = 18807
        Me.Label31.Text = "Barcode Label Return"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(882, 963)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 23)
        Me.Label30.TabIndex = 18805
        Me.Label30.Text = "Barcode Exchange"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(406, 667)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(136, 23)
        Me.Label29.TabIndex = 18803
        Me.Label29.Text = "Send Email Auto"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(406, 619)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(128, 23)
        Me.Label28.TabIndex = 18801
        Me.Label28.Text = "Send SMS Auto"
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
        Me.Button51.Location = New System.Drawing.Point(1389, 41)
        Me.Button51.Margin = New System.Windows.Forms.Padding(4)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(90, 34)
        Me.Button51.TabIndex = 18800
        Me.Button51.Text = "UPDATE"
        Me.Button51.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button51.UseCompatibleTextRendering = True
        Me.Button51.UseVisualStyleBackColor = True
        '
        'T_Crystal_Reports
        '
        Me.T_Crystal_Reports.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Crystal_Reports.Location = New System.Drawing.Point(1069, 38)
        Me.T_Crystal_Reports.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Crystal_Reports.Name = "T_Crystal_Reports"
        Me.T_Crystal_Reports.Size = New System.Drawing.Size(311, 22)
        Me.T_Crystal_Reports.TabIndex = 18799
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(871, 46)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(191, 23)
        Me.Label27.TabIndex = 18798
        Me.Label27.Text = "Crystal Report Directory"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(2226, 240)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(183, 23)
        Me.Label26.TabIndex = 18796
        Me.Label26.Text = "Migration Inventory ID"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(2228, 201)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 23)
        Me.Label25.TabIndex = 18794
        Me.Label25.Text = "Migrated"
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.Gray
        Me.Button54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button54.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button54.FlatAppearance.BorderSize = 0
        Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button54.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button54.ForeColor = System.Drawing.Color.White
        Me.Button54.Location = New System.Drawing.Point(748, 486)
        Me.Button54.Margin = New System.Windows.Forms.Padding(4)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(90, 34)
        Me.Button54.TabIndex = 18789
        Me.Button54.Text = "UPDATE"
        Me.Button54.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button54.UseCompatibleTextRendering = True
        Me.Button54.UseVisualStyleBackColor = True
        '
        'T_Name
        '
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Location = New System.Drawing.Point(504, 490)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(225, 22)
        Me.T_Name.TabIndex = 18788
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(407, 491)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 23)
        Me.Label21.TabIndex = 18787
        Me.Label21.Text = "Name"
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
        Me.Button53.Location = New System.Drawing.Point(748, 425)
        Me.Button53.Margin = New System.Windows.Forms.Padding(4)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(90, 34)
        Me.Button53.TabIndex = 18786
        Me.Button53.Text = "UPDATE"
        Me.Button53.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button53.UseCompatibleTextRendering = True
        Me.Button53.UseVisualStyleBackColor = True
        '
        'T_Main_Image_Height
        '
        Me.T_Main_Image_Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image_Height.Location = New System.Drawing.Point(580, 430)
        Me.T_Main_Image_Height.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Main_Image_Height.Name = "T_Main_Image_Height"
        Me.T_Main_Image_Height.Size = New System.Drawing.Size(150, 22)
        Me.T_Main_Image_Height.TabIndex = 18785
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(407, 431)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(157, 23)
        Me.Label20.TabIndex = 18784
        Me.Label20.Text = "Main Image Height"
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
        Me.Button52.Location = New System.Drawing.Point(748, 371)
        Me.Button52.Margin = New System.Windows.Forms.Padding(4)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(90, 34)
        Me.Button52.TabIndex = 18783
        Me.Button52.Text = "UPDATE"
        Me.Button52.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button52.UseCompatibleTextRendering = True
        Me.Button52.UseVisualStyleBackColor = True
        '
        'T_Main_Image_Width
        '
        Me.T_Main_Image_Width.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image_Width.Location = New System.Drawing.Point(580, 376)
        Me.T_Main_Image_Width.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Main_Image_Width.Name = "T_Main_Image_Width"
        Me.T_Main_Image_Width.Size = New System.Drawing.Size(150, 22)
        Me.T_Main_Image_Width.TabIndex = 18782
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(407, 377)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(152, 23)
        Me.Label19.TabIndex = 18781
        Me.Label19.Text = "Main Image Width"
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
        Me.B_Main_Image.Location = New System.Drawing.Point(748, 318)
        Me.B_Main_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Main_Image.Name = "B_Main_Image"
        Me.B_Main_Image.Size = New System.Drawing.Size(90, 34)
        Me.B_Main_Image.TabIndex = 18780
        Me.B_Main_Image.Text = "UPDATE"
        Me.B_Main_Image.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Main_Image.UseCompatibleTextRendering = True
        Me.B_Main_Image.UseVisualStyleBackColor = True
        '
        'T_Main_Image
        '
        Me.T_Main_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image.Location = New System.Drawing.Point(504, 322)
        Me.T_Main_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Main_Image.Name = "T_Main_Image"
        Me.T_Main_Image.Size = New System.Drawing.Size(225, 22)
        Me.T_Main_Image.TabIndex = 18779
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(407, 324)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 23)
        Me.Label18.TabIndex = 18778
        Me.Label18.Text = "Main Image"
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
        Me.B_Password.Location = New System.Drawing.Point(748, 262)
        Me.B_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Password.Name = "B_Password"
        Me.B_Password.Size = New System.Drawing.Size(90, 34)
        Me.B_Password.TabIndex = 18777
        Me.B_Password.Text = "UPDATE"
        Me.B_Password.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Password.UseCompatibleTextRendering = True
        Me.B_Password.UseVisualStyleBackColor = True
        '
        'T_Password
        '
        Me.T_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Password.Location = New System.Drawing.Point(504, 266)
        Me.T_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Password.Name = "T_Password"
        Me.T_Password.Size = New System.Drawing.Size(225, 22)
        Me.T_Password.TabIndex = 18776
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(407, 267)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 23)
        Me.Label17.TabIndex = 18775
        Me.Label17.Text = "Password"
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
        Me.B_User_Name.Location = New System.Drawing.Point(748, 208)
        Me.B_User_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.B_User_Name.Name = "B_User_Name"
        Me.B_User_Name.Size = New System.Drawing.Size(90, 34)
        Me.B_User_Name.TabIndex = 18774
        Me.B_User_Name.Text = "UPDATE"
        Me.B_User_Name.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_User_Name.UseCompatibleTextRendering = True
        Me.B_User_Name.UseVisualStyleBackColor = True
        '
        'T_User_Name
        '
        Me.T_User_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_User_Name.Location = New System.Drawing.Point(504, 214)
        Me.T_User_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_User_Name.Name = "T_User_Name"
        Me.T_User_Name.Size = New System.Drawing.Size(225, 22)
        Me.T_User_Name.TabIndex = 18773
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(407, 214)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 23)
        Me.Label16.TabIndex = 18772
        Me.Label16.Text = "User Name"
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
        Me.B_Sender_ID.Location = New System.Drawing.Point(748, 155)
        Me.B_Sender_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Sender_ID.Name = "B_Sender_ID"
        Me.B_Sender_ID.Size = New System.Drawing.Size(90, 34)
        Me.B_Sender_ID.TabIndex = 18769
        Me.B_Sender_ID.Text = "UPDATE"
        Me.B_Sender_ID.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Sender_ID.UseCompatibleTextRendering = True
        Me.B_Sender_ID.UseVisualStyleBackColor = True
        '
        'T_Sender_ID
        '
        Me.T_Sender_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sender_ID.Location = New System.Drawing.Point(504, 160)
        Me.T_Sender_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Sender_ID.Name = "T_Sender_ID"
        Me.T_Sender_ID.Size = New System.Drawing.Size(225, 22)
        Me.T_Sender_ID.TabIndex = 18768
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(407, 161)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 23)
        Me.Label22.TabIndex = 18767
        Me.Label22.Text = "Sender ID"
        '
        'TG_Simplify_Cash_RV_PV_Screens
        '
        Me.TG_Simplify_Cash_RV_PV_Screens.Checked = False
        Me.TG_Simplify_Cash_RV_PV_Screens.Location = New System.Drawing.Point(636, 832)
        Me.TG_Simplify_Cash_RV_PV_Screens.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Simplify_Cash_RV_PV_Screens.Name = "TG_Simplify_Cash_RV_PV_Screens"
        Me.TG_Simplify_Cash_RV_PV_Screens.Size = New System.Drawing.Size(56, 25)
        Me.TG_Simplify_Cash_RV_PV_Screens.TabIndex = 19006
        '
        'TG_Sales_Order_Auto_Add
        '
        Me.TG_Sales_Order_Auto_Add.Checked = False
        Me.TG_Sales_Order_Auto_Add.Location = New System.Drawing.Point(636, 711)
        Me.TG_Sales_Order_Auto_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Sales_Order_Auto_Add.Name = "TG_Sales_Order_Auto_Add"
        Me.TG_Sales_Order_Auto_Add.Size = New System.Drawing.Size(56, 25)
        Me.TG_Sales_Order_Auto_Add.TabIndex = 19004
        '
        'TG_Print_All_Data_In_The_Grid
        '
        Me.TG_Print_All_Data_In_The_Grid.Checked = False
        Me.TG_Print_All_Data_In_The_Grid.Location = New System.Drawing.Point(1132, 1078)
        Me.TG_Print_All_Data_In_The_Grid.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_All_Data_In_The_Grid.Name = "TG_Print_All_Data_In_The_Grid"
        Me.TG_Print_All_Data_In_The_Grid.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_All_Data_In_The_Grid.TabIndex = 18991
        '
        'TG_Order_Return_Lookup_Visible
        '
        Me.TG_Order_Return_Lookup_Visible.Checked = False
        Me.TG_Order_Return_Lookup_Visible.Location = New System.Drawing.Point(636, 910)
        Me.TG_Order_Return_Lookup_Visible.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Order_Return_Lookup_Visible.Name = "TG_Order_Return_Lookup_Visible"
        Me.TG_Order_Return_Lookup_Visible.Size = New System.Drawing.Size(56, 25)
        Me.TG_Order_Return_Lookup_Visible.TabIndex = 18982
        '
        'TG_Discount_Sales_Enabled
        '
        Me.TG_Discount_Sales_Enabled.Checked = False
        Me.TG_Discount_Sales_Enabled.Location = New System.Drawing.Point(632, 1217)
        Me.TG_Discount_Sales_Enabled.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Discount_Sales_Enabled.Name = "TG_Discount_Sales_Enabled"
        Me.TG_Discount_Sales_Enabled.Size = New System.Drawing.Size(56, 25)
        Me.TG_Discount_Sales_Enabled.TabIndex = 18974
        '
        'TG_Client_PV
        '
        Me.TG_Client_PV.Checked = False
        Me.TG_Client_PV.Location = New System.Drawing.Point(635, 1296)
        Me.TG_Client_PV.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Client_PV.Name = "TG_Client_PV"
        Me.TG_Client_PV.Size = New System.Drawing.Size(56, 25)
        Me.TG_Client_PV.TabIndex = 18966
        '
        'TG_Print_Old_Tags
        '
        Me.TG_Print_Old_Tags.Checked = False
        Me.TG_Print_Old_Tags.Location = New System.Drawing.Point(635, 1255)
        Me.TG_Print_Old_Tags.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_Old_Tags.Name = "TG_Print_Old_Tags"
        Me.TG_Print_Old_Tags.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_Old_Tags.TabIndex = 18955
        '
        'TG_Export_Stock
        '
        Me.TG_Export_Stock.Checked = False
        Me.TG_Export_Stock.Location = New System.Drawing.Point(2539, 318)
        Me.TG_Export_Stock.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Export_Stock.Name = "TG_Export_Stock"
        Me.TG_Export_Stock.Size = New System.Drawing.Size(56, 25)
        Me.TG_Export_Stock.TabIndex = 18939
        '
        'TG_Import_Stock
        '
        Me.TG_Import_Stock.Checked = False
        Me.TG_Import_Stock.Location = New System.Drawing.Point(2539, 278)
        Me.TG_Import_Stock.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Import_Stock.Name = "TG_Import_Stock"
        Me.TG_Import_Stock.Size = New System.Drawing.Size(56, 25)
        Me.TG_Import_Stock.TabIndex = 18937
        '
        'TG_Print_Payment_Voucher
        '
        Me.TG_Print_Payment_Voucher.Checked = False
        Me.TG_Print_Payment_Voucher.Location = New System.Drawing.Point(1132, 1033)
        Me.TG_Print_Payment_Voucher.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_Payment_Voucher.Name = "TG_Print_Payment_Voucher"
        Me.TG_Print_Payment_Voucher.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_Payment_Voucher.TabIndex = 18932
        '
        'TG_Skip_Price_Calculation
        '
        Me.TG_Skip_Price_Calculation.Checked = False
        Me.TG_Skip_Price_Calculation.Location = New System.Drawing.Point(635, 1176)
        Me.TG_Skip_Price_Calculation.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Skip_Price_Calculation.Name = "TG_Skip_Price_Calculation"
        Me.TG_Skip_Price_Calculation.Size = New System.Drawing.Size(56, 25)
        Me.TG_Skip_Price_Calculation.TabIndex = 18924
        '
        'TG_Auto_RV
        '
        Me.TG_Auto_RV.Checked = False
        Me.TG_Auto_RV.Location = New System.Drawing.Point(635, 1136)
        Me.TG_Auto_RV.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Auto_RV.Name = "TG_Auto_RV"
        Me.TG_Auto_RV.Size = New System.Drawing.Size(56, 25)
        Me.TG_Auto_RV.TabIndex = 18889
        '
        'TG_Labor_Null
        '
        Me.TG_Labor_Null.Checked = False
        Me.TG_Labor_Null.Location = New System.Drawing.Point(635, 1092)
        Me.TG_Labor_Null.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Labor_Null.Name = "TG_Labor_Null"
        Me.TG_Labor_Null.Size = New System.Drawing.Size(56, 25)
        Me.TG_Labor_Null.TabIndex = 18884
        '
        'TG_Attendance_Management
        '
        Me.TG_Attendance_Management.Checked = False
        Me.TG_Attendance_Management.Location = New System.Drawing.Point(635, 1052)
        Me.TG_Attendance_Management.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Attendance_Management.Name = "TG_Attendance_Management"
        Me.TG_Attendance_Management.Size = New System.Drawing.Size(56, 25)
        Me.TG_Attendance_Management.TabIndex = 18868
        '
        'Toggle9
        '
        Me.Toggle9.Checked = False
        Me.Toggle9.Location = New System.Drawing.Point(636, 1019)
        Me.Toggle9.Margin = New System.Windows.Forms.Padding(4)
        Me.Toggle9.Name = "Toggle9"
        Me.Toggle9.Size = New System.Drawing.Size(56, 25)
        Me.Toggle9.TabIndex = 18866
        '
        'TG_Repair_Serial_Mandatory
        '
        Me.TG_Repair_Serial_Mandatory.Checked = False
        Me.TG_Repair_Serial_Mandatory.Location = New System.Drawing.Point(636, 985)
        Me.TG_Repair_Serial_Mandatory.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Repair_Serial_Mandatory.Name = "TG_Repair_Serial_Mandatory"
        Me.TG_Repair_Serial_Mandatory.Size = New System.Drawing.Size(56, 25)
        Me.TG_Repair_Serial_Mandatory.TabIndex = 18864
        '
        'TG_Repair_Service_Enabled
        '
        Me.TG_Repair_Service_Enabled.Checked = False
        Me.TG_Repair_Service_Enabled.Location = New System.Drawing.Point(635, 945)
        Me.TG_Repair_Service_Enabled.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Repair_Service_Enabled.Name = "TG_Repair_Service_Enabled"
        Me.TG_Repair_Service_Enabled.Size = New System.Drawing.Size(56, 25)
        Me.TG_Repair_Service_Enabled.TabIndex = 18862
        '
        'TG_Print_Receipt
        '
        Me.TG_Print_Receipt.Checked = False
        Me.TG_Print_Receipt.Location = New System.Drawing.Point(1132, 1114)
        Me.TG_Print_Receipt.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_Receipt.Name = "TG_Print_Receipt"
        Me.TG_Print_Receipt.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_Receipt.TabIndex = 18860
        '
        'TG_Export_CSV
        '
        Me.TG_Export_CSV.Checked = False
        Me.TG_Export_CSV.Location = New System.Drawing.Point(1670, 87)
        Me.TG_Export_CSV.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Export_CSV.Name = "TG_Export_CSV"
        Me.TG_Export_CSV.Size = New System.Drawing.Size(56, 25)
        Me.TG_Export_CSV.TabIndex = 18852
        '
        'TG_Fixed_Selling
        '
        Me.TG_Fixed_Selling.Checked = False
        Me.TG_Fixed_Selling.Location = New System.Drawing.Point(1063, 391)
        Me.TG_Fixed_Selling.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Fixed_Selling.Name = "TG_Fixed_Selling"
        Me.TG_Fixed_Selling.Size = New System.Drawing.Size(56, 25)
        Me.TG_Fixed_Selling.TabIndex = 18844
        '
        'TG_Fixed_Cost
        '
        Me.TG_Fixed_Cost.Checked = False
        Me.TG_Fixed_Cost.Location = New System.Drawing.Point(1063, 345)
        Me.TG_Fixed_Cost.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Fixed_Cost.Name = "TG_Fixed_Cost"
        Me.TG_Fixed_Cost.Size = New System.Drawing.Size(56, 25)
        Me.TG_Fixed_Cost.TabIndex = 18842
        '
        'TG_End_Day_SMS
        '
        Me.TG_End_Day_SMS.Checked = False
        Me.TG_End_Day_SMS.Location = New System.Drawing.Point(635, 872)
        Me.TG_End_Day_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_End_Day_SMS.Name = "TG_End_Day_SMS"
        Me.TG_End_Day_SMS.Size = New System.Drawing.Size(56, 25)
        Me.TG_End_Day_SMS.TabIndex = 18838
        '
        'TG_Print_Certificate
        '
        Me.TG_Print_Certificate.Checked = False
        Me.TG_Print_Certificate.Location = New System.Drawing.Point(1132, 922)
        Me.TG_Print_Certificate.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_Certificate.Name = "TG_Print_Certificate"
        Me.TG_Print_Certificate.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_Certificate.TabIndex = 18836
        '
        'TG_Exsting_Barcode
        '
        Me.TG_Exsting_Barcode.Checked = False
        Me.TG_Exsting_Barcode.Location = New System.Drawing.Point(632, 794)
        Me.TG_Exsting_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Exsting_Barcode.Name = "TG_Exsting_Barcode"
        Me.TG_Exsting_Barcode.Size = New System.Drawing.Size(56, 25)
        Me.TG_Exsting_Barcode.TabIndex = 18834
        '
        'TG_Client995
        '
        Me.TG_Client995.Checked = False
        Me.TG_Client995.Location = New System.Drawing.Point(635, 752)
        Me.TG_Client995.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Client995.Name = "TG_Client995"
        Me.TG_Client995.Size = New System.Drawing.Size(56, 25)
        Me.TG_Client995.TabIndex = 18823
        '
        'TG_Exchange
        '
        Me.TG_Exchange.Checked = False
        Me.TG_Exchange.Location = New System.Drawing.Point(1132, 963)
        Me.TG_Exchange.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Exchange.Name = "TG_Exchange"
        Me.TG_Exchange.Size = New System.Drawing.Size(56, 25)
        Me.TG_Exchange.TabIndex = 18806
        '
        'TG_Email_Auto
        '
        Me.TG_Email_Auto.Checked = False
        Me.TG_Email_Auto.Location = New System.Drawing.Point(635, 667)
        Me.TG_Email_Auto.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Email_Auto.Name = "TG_Email_Auto"
        Me.TG_Email_Auto.Size = New System.Drawing.Size(56, 25)
        Me.TG_Email_Auto.TabIndex = 18804
        '
        'TG_Auto_SMS
        '
        Me.TG_Auto_SMS.Checked = False
        Me.TG_Auto_SMS.Location = New System.Drawing.Point(635, 619)
        Me.TG_Auto_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Auto_SMS.Name = "TG_Auto_SMS"
        Me.TG_Auto_SMS.Size = New System.Drawing.Size(56, 25)
        Me.TG_Auto_SMS.TabIndex = 18802
        '
        'Toggle1
        '
        Me.Toggle1.Checked = False
        Me.Toggle1.Location = New System.Drawing.Point(2123, 95)
        Me.Toggle1.Margin = New System.Windows.Forms.Padding(4)
        Me.Toggle1.Name = "Toggle1"
        Me.Toggle1.Size = New System.Drawing.Size(56, 25)
        Me.Toggle1.TabIndex = 18797
        '
        'TG_Migrated
        '
        Me.TG_Migrated.Checked = False
        Me.TG_Migrated.Location = New System.Drawing.Point(2536, 195)
        Me.TG_Migrated.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Migrated.Name = "TG_Migrated"
        Me.TG_Migrated.Size = New System.Drawing.Size(56, 25)
        Me.TG_Migrated.TabIndex = 18795
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 140
        '
        'TG_Production_Module3
        '
        Me.TG_Production_Module3.Checked = False
        Me.TG_Production_Module3.Location = New System.Drawing.Point(266, 520)
        Me.TG_Production_Module3.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Production_Module3.Name = "TG_Production_Module3"
        Me.TG_Production_Module3.Size = New System.Drawing.Size(56, 25)
        Me.TG_Production_Module3.TabIndex = 18839
        '
        'Label209
        '
        Me.Label209.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.Location = New System.Drawing.Point(34, 520)
        Me.Label209.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(224, 25)
        Me.Label209.TabIndex = 18838
        Me.Label209.Text = "Production Module 3"
        '
        'Frm_VELTENIX_APP_Maintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1710, 840)
        Me.Controls.Add(Me.T_Config_File)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_VELTENIX_APP_Maintenance"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FAT Maintenance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.T_Config_File.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.VELTENIX_CONFIG.ResumeLayout(False)
        Me.VELTENIX_CONFIG.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
