Partial Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Maintenance_Production))
        Me.CB_Update_All_Warehouses.ForeColor = System.Drawing.Color.White
        Me.CB_Update_All_Warehouses.Location = New System.Drawing.Point(1172, 334)
        Me.CB_Update_All_Warehouses.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Update_All_Warehouses.Name = "CB_Update_All_Warehouses"
        Me.CB_Update_All_Warehouses.Size = New System.Drawing.Size(192, 24)
        Me.CB_Update_All_Warehouses.TabIndex = 18795
        Me.CB_Update_All_Warehouses.Text = "UPDATE ALL WAREHOUSES"
        Me.CB_Update_All_Warehouses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Update_All_Warehouses.UseVisualStyleBackColor = True
        '
        'T_Qty_Print
        '
        Me.T_Qty_Print.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Print.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Print.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Print.Location = New System.Drawing.Point(1372, 87)
        Me.T_Qty_Print.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(126, 22)
        Me.T_Qty_Print.TabIndex = 18793
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1376, 72)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 17)
        Me.Label10.TabIndex = 18794
        Me.Label10.Text = "QTY TO PRINT"
        '
        'P_Diamond_PO_Virtual_Cost
        '
        Me.P_Diamond_PO_Virtual_Cost.Controls.Add(Me.T_Virtual_Cost_Price)
        Me.P_Diamond_PO_Virtual_Cost.Controls.Add(Me.Label4)
        Me.P_Diamond_PO_Virtual_Cost.Controls.Add(Me.T_Virtual_Cost_Price_Increase)
        Me.P_Diamond_PO_Virtual_Cost.Controls.Add(Me.Label8)
        Me.P_Diamond_PO_Virtual_Cost.Location = New System.Drawing.Point(676, 414)
        Me.P_Diamond_PO_Virtual_Cost.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Diamond_PO_Virtual_Cost.Name = "P_Diamond_PO_Virtual_Cost"
        Me.P_Diamond_PO_Virtual_Cost.Size = New System.Drawing.Size(350, 45)
        Me.P_Diamond_PO_Virtual_Cost.TabIndex = 18792
        '
        'T_Virtual_Cost_Price
        '
        Me.T_Virtual_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Virtual_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Virtual_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Virtual_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Virtual_Cost_Price.Location = New System.Drawing.Point(178, 15)
        Me.T_Virtual_Cost_Price.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Virtual_Cost_Price.Name = "T_Virtual_Cost_Price"
        Me.T_Virtual_Cost_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Virtual_Cost_Price.TabIndex = 1940
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(175, -2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 17)
        Me.Label4.TabIndex = 1941
        Me.Label4.Text = "VIRTUAL COST PRICE"
        '
        'T_Virtual_Cost_Price_Increase
        '
        Me.T_Virtual_Cost_Price_Increase.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Virtual_Cost_Price_Increase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Virtual_Cost_Price_Increase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Virtual_Cost_Price_Increase.ForeColor = System.Drawing.Color.Black
        Me.T_Virtual_Cost_Price_Increase.Location = New System.Drawing.Point(1, 15)
        Me.T_Virtual_Cost_Price_Increase.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Virtual_Cost_Price_Increase.Name = "T_Virtual_Cost_Price_Increase"
        Me.T_Virtual_Cost_Price_Increase.Size = New System.Drawing.Size(162, 22)
        Me.T_Virtual_Cost_Price_Increase.TabIndex = 1940
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1, -2)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 17)
        Me.Label8.TabIndex = 1941
        Me.Label8.Text = "VIRTUAL COST % INC"
        '
        'B_Update_Image
        '
        Me.B_Update_Image.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update_Image.FlatAppearance.BorderSize = 0
        Me.B_Update_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.B_Update_Image.ForeColor = System.Drawing.Color.White
        Me.B_Update_Image.Location = New System.Drawing.Point(1372, 154)
        Me.B_Update_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Update_Image.Name = "B_Update_Image"
        Me.B_Update_Image.Size = New System.Drawing.Size(125, 37)
        Me.B_Update_Image.TabIndex = 18791
        Me.B_Update_Image.Text = "UPDATE IMAGE"
        Me.B_Update_Image.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Image.UseCompatibleTextRendering = True
        Me.B_Update_Image.UseVisualStyleBackColor = True
        '
        'L_WS_SELLING
        '
        Me.L_WS_SELLING.AutoSize = True
        Me.L_WS_SELLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WS_SELLING.ForeColor = System.Drawing.Color.Black
        Me.L_WS_SELLING.Location = New System.Drawing.Point(831, 296)
        Me.L_WS_SELLING.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_WS_SELLING.Name = "L_WS_SELLING"
        Me.L_WS_SELLING.Size = New System.Drawing.Size(178, 17)
        Me.L_WS_SELLING.TabIndex = 18789
        Me.L_WS_SELLING.Text = "WS FINAL SELLING PRICE"
        '
        'B_Print_All_Data_In_Grid
        '
        Me.B_Print_All_Data_In_Grid.BackColor = System.Drawing.Color.Gray
        Me.B_Print_All_Data_In_Grid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_All_Data_In_Grid.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Print_All_Data_In_Grid.FlatAppearance.BorderSize = 0
        Me.B_Print_All_Data_In_Grid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_All_Data_In_Grid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Print_All_Data_In_Grid.ForeColor = System.Drawing.Color.White
        Me.B_Print_All_Data_In_Grid.Location = New System.Drawing.Point(1051, 415)
        Me.B_Print_All_Data_In_Grid.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Print_All_Data_In_Grid.Name = "B_Print_All_Data_In_Grid"
        Me.B_Print_All_Data_In_Grid.Size = New System.Drawing.Size(158, 48)
        Me.B_Print_All_Data_In_Grid.TabIndex = 18765
        Me.B_Print_All_Data_In_Grid.Text = "PRINT ALL DATA IN THE GRID"
        Me.B_Print_All_Data_In_Grid.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Print_All_Data_In_Grid.UseCompatibleTextRendering = True
        Me.B_Print_All_Data_In_Grid.UseVisualStyleBackColor = True
        '
        'P_Production
        '
        Me.P_Production.Controls.Add(Me.Label16)
        Me.P_Production.Controls.Add(Me.Label17)
        Me.P_Production.Controls.Add(Me.Label18)
        Me.P_Production.Controls.Add(Me.Label19)
        Me.P_Production.Controls.Add(Me.Label20)
        Me.P_Production.Controls.Add(Me.Label22)
        Me.P_Production.Controls.Add(Me.T_Line6)
        Me.P_Production.Controls.Add(Me.T_Line5)
        Me.P_Production.Controls.Add(Me.T_Line4)
        Me.P_Production.Controls.Add(Me.T_Line3)
        Me.P_Production.Controls.Add(Me.T_Line2)
        Me.P_Production.Controls.Add(Me.T_Line1)
        Me.P_Production.Location = New System.Drawing.Point(27, 46)
        Me.P_Production.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P_Production.Name = "P_Production"
        Me.P_Production.Size = New System.Drawing.Size(641, 282)
        Me.P_Production.TabIndex = 18683
        Me.P_Production.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(14, 197)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 17)
        Me.Label16.TabIndex = 1946
        Me.Label16.Text = "LINE6"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(14, 171)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 17)
        Me.Label17.TabIndex = 1945
        Me.Label17.Text = "LINE5"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(14, 142)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 17)
        Me.Label18.TabIndex = 1944
        Me.Label18.Text = "LINE4"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(14, 102)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 17)
        Me.Label19.TabIndex = 1943
        Me.Label19.Text = "LINE3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(14, 68)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 17)
        Me.Label20.TabIndex = 1942
        Me.Label20.Text = "PRICE"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(14, 43)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 17)
        Me.Label22.TabIndex = 1941
        Me.Label22.Text = "BARCODE"
        '
        'T_Line6
        '
        Me.T_Line6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line6.ForeColor = System.Drawing.Color.Black
        Me.T_Line6.Location = New System.Drawing.Point(116, 194)
        Me.T_Line6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Line6.Name = "T_Line6"
        Me.T_Line6.Size = New System.Drawing.Size(204, 22)
        Me.T_Line6.TabIndex = 1940
        '
        'T_Line5
        '
        Me.T_Line5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line5.ForeColor = System.Drawing.Color.Black
        Me.T_Line5.Location = New System.Drawing.Point(116, 167)
        Me.T_Line5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Line5.Name = "T_Line5"
        Me.T_Line5.Size = New System.Drawing.Size(204, 22)
        Me.T_Line5.TabIndex = 1939
        '
        'T_Line4
        '
        Me.T_Line4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line4.ForeColor = System.Drawing.Color.Black
        Me.T_Line4.Location = New System.Drawing.Point(116, 138)
        Me.T_Line4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Line4.Name = "T_Line4"
        Me.T_Line4.Size = New System.Drawing.Size(204, 22)
        Me.T_Line4.TabIndex = 1938
        '
        'T_Line3
        '
        Me.T_Line3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line3.ForeColor = System.Drawing.Color.Black
        Me.T_Line3.Location = New System.Drawing.Point(116, 95)
        Me.T_Line3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Line3.Name = "T_Line3"
        Me.T_Line3.Size = New System.Drawing.Size(204, 22)
        Me.T_Line3.TabIndex = 1937
        '
        'T_Line2
        '
        Me.T_Line2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line2.ForeColor = System.Drawing.Color.Black
        Me.T_Line2.Location = New System.Drawing.Point(116, 67)
        Me.T_Line2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Line2.Name = "T_Line2"
        Me.T_Line2.Size = New System.Drawing.Size(204, 22)
        Me.T_Line2.TabIndex = 1936
        '
        'T_Line1
        '
        Me.T_Line1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line1.ForeColor = System.Drawing.Color.Black
        Me.T_Line1.Location = New System.Drawing.Point(116, 40)
        Me.T_Line1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Line1.Name = "T_Line1"
        Me.T_Line1.Size = New System.Drawing.Size(204, 22)
        Me.T_Line1.TabIndex = 1935
        '
        'L_WS_Margin
        '
        Me.L_WS_Margin.AutoSize = True
        Me.L_WS_Margin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WS_Margin.ForeColor = System.Drawing.Color.Black
        Me.L_WS_Margin.Location = New System.Drawing.Point(676, 296)
        Me.L_WS_Margin.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_WS_Margin.Name = "L_WS_Margin"
        Me.L_WS_Margin.Size = New System.Drawing.Size(158, 17)
        Me.L_WS_Margin.TabIndex = 18790
        Me.L_WS_Margin.Text = "WS MARGIN PROFIT %"
        '
        'T_P_Margin_Profit_WS
        '
        Me.T_P_Margin_Profit_WS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Margin_Profit_WS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Margin_Profit_WS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Margin_Profit_WS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Margin_Profit_WS.Location = New System.Drawing.Point(676, 315)
        Me.T_P_Margin_Profit_WS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_P_Margin_Profit_WS.Name = "T_P_Margin_Profit_WS"
        Me.T_P_Margin_Profit_WS.Size = New System.Drawing.Size(142, 22)
        Me.T_P_Margin_Profit_WS.TabIndex = 18787
        '
        'T_P_Selling_Price_WS
        '
        Me.T_P_Selling_Price_WS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Selling_Price_WS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Selling_Price_WS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Selling_Price_WS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Selling_Price_WS.Location = New System.Drawing.Point(830, 315)
        Me.T_P_Selling_Price_WS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_P_Selling_Price_WS.Name = "T_P_Selling_Price_WS"
        Me.T_P_Selling_Price_WS.Size = New System.Drawing.Size(188, 22)
        Me.T_P_Selling_Price_WS.TabIndex = 18788
        '
        'CB_Skip
        '
        Me.CB_Skip.BackColor = System.Drawing.Color.Gray
        Me.CB_Skip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Skip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Skip.ForeColor = System.Drawing.Color.White
        Me.CB_Skip.Location = New System.Drawing.Point(1172, 271)
        Me.CB_Skip.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Skip.Name = "CB_Skip"
        Me.CB_Skip.Size = New System.Drawing.Size(191, 24)
        Me.CB_Skip.TabIndex = 18784
        Me.CB_Skip.Text = "SKIP CALCULATIONS"
        Me.CB_Skip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Skip.UseVisualStyleBackColor = True
        Me.CB_Skip.Visible = False
        '
        'B_Print_Appraisal
        '
        Me.B_Print_Appraisal.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Appraisal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Appraisal.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Print_Appraisal.FlatAppearance.BorderSize = 0
        Me.B_Print_Appraisal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Appraisal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Print_Appraisal.ForeColor = System.Drawing.Color.White
        Me.B_Print_Appraisal.Location = New System.Drawing.Point(1366, 366)
        Me.B_Print_Appraisal.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Print_Appraisal.Name = "B_Print_Appraisal"
        Me.B_Print_Appraisal.Size = New System.Drawing.Size(132, 41)
        Me.B_Print_Appraisal.TabIndex = 18783
        Me.B_Print_Appraisal.Text = "PRINT APPRAISAL"
        Me.B_Print_Appraisal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Print_Appraisal.UseCompatibleTextRendering = True
        Me.B_Print_Appraisal.UseVisualStyleBackColor = True
        '
        'B_History
        '
        Me.B_History.BackColor = System.Drawing.Color.Gray
        Me.B_History.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_History.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_History.FlatAppearance.BorderSize = 0
        Me.B_History.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_History.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_History.ForeColor = System.Drawing.Color.Black
        Me.B_History.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.B_History.Location = New System.Drawing.Point(1372, 198)
        Me.B_History.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_History.Name = "B_History"
        Me.B_History.Size = New System.Drawing.Size(85, 47)
        Me.B_History.TabIndex = 18779
        Me.B_History.Text = "Item History"
        Me.B_History.UseVisualStyleBackColor = False
        '
        'T_COST_MARGING_PERCENTAGE_INCREASE
        '
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.ForeColor = System.Drawing.Color.Black
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Location = New System.Drawing.Point(768, 206)
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Name = "T_COST_MARGING_PERCENTAGE_INCREASE"
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Size = New System.Drawing.Size(113, 22)
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.TabIndex = 18777
        '
        'L_Margin_Increase
        '
        Me.L_Margin_Increase.AutoSize = True
        Me.L_Margin_Increase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Margin_Increase.ForeColor = System.Drawing.Color.Black
        Me.L_Margin_Increase.Location = New System.Drawing.Point(767, 188)
        Me.L_Margin_Increase.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Margin_Increase.Name = "L_Margin_Increase"
        Me.L_Margin_Increase.Size = New System.Drawing.Size(46, 17)
        Me.L_Margin_Increase.TabIndex = 18778
        Me.L_Margin_Increase.Text = "% INC"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1216, 418)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(129, 45)
        Me.Button1.TabIndex = 18691
        Me.Button1.Text = "CLOSE"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_P_TOTAL_COST_BEFORE_UPLIFT
        '
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.ForeColor = System.Drawing.Color.Black
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Location = New System.Drawing.Point(676, 206)
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Name = "T_P_TOTAL_COST_BEFORE_UPLIFT"
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Size = New System.Drawing.Size(76, 22)
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.TabIndex = 18775
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(676, 188)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(59, 17)
        Me.Label57.TabIndex = 18776
        Me.Label57.Text = "T.COST"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(891, 3)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(57, 17)
        Me.Label52.TabIndex = 18721
        Me.Label52.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Items.AddRange(New Object() {"White", "Gold", "Pink", "2 Colors", "3 Colors"})
        Me.CB_COLOR.Location = New System.Drawing.Point(890, 22)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(77, 24)
        Me.CB_COLOR.TabIndex = 18723
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Prices_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Prices_Secondary_Currency.Checked = True
        Me.CB_Prices_Secondary_Currency.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Prices_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Prices_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(1172, 301)
        Me.CB_Prices_Secondary_Currency.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(192, 24)
        Me.CB_Prices_Secondary_Currency.TabIndex = 18771
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN $"
        Me.CB_Prices_Secondary_Currency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Prices_Secondary_Currency.UseVisualStyleBackColor = True
        '
        'T_Variant_ID
        '
        Me.T_Variant_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Variant_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Variant_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Variant_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Variant_ID.Location = New System.Drawing.Point(806, 159)
        Me.T_Variant_ID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Variant_ID.Name = "T_Variant_ID"
        Me.T_Variant_ID.Size = New System.Drawing.Size(144, 23)
        Me.T_Variant_ID.TabIndex = 18773
        '
        'L_Shopify_V_ID
        '
        Me.L_Shopify_V_ID.AutoSize = True
        Me.L_Shopify_V_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.L_Shopify_V_ID.ForeColor = System.Drawing.Color.Black
        Me.L_Shopify_V_ID.Location = New System.Drawing.Point(802, 142)
        Me.L_Shopify_V_ID.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Shopify_V_ID.Name = "L_Shopify_V_ID"
        Me.L_Shopify_V_ID.Size = New System.Drawing.Size(147, 16)
        Me.L_Shopify_V_ID.TabIndex = 18774
        Me.L_Shopify_V_ID.Text = "WEBSITE VARIANT ID"
        '
        'T_Product_ID
        '
        Me.T_Product_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Product_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Product_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Product_ID.ForeColor = System.Drawing.Color.Black
        Me.T_Product_ID.Location = New System.Drawing.Point(676, 160)
        Me.T_Product_ID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Product_ID.Name = "T_Product_ID"
        Me.T_Product_ID.Size = New System.Drawing.Size(125, 23)
        Me.T_Product_ID.TabIndex = 18771
        '
        'L_Shopify_P_ID
        '
        Me.L_Shopify_P_ID.AutoSize = True
        Me.L_Shopify_P_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.L_Shopify_P_ID.ForeColor = System.Drawing.Color.Black
        Me.L_Shopify_P_ID.Location = New System.Drawing.Point(676, 144)
        Me.L_Shopify_P_ID.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Shopify_P_ID.Name = "L_Shopify_P_ID"
        Me.L_Shopify_P_ID.Size = New System.Drawing.Size(127, 16)
        Me.L_Shopify_P_ID.TabIndex = 18772
        Me.L_Shopify_P_ID.Text = "WEBSITE PROD ID"
        '
        'PB_Shopify
        '
        Me.PB_Shopify.BackgroundImage = CType(resources.GetObject("PB_Shopify.BackgroundImage"), System.Drawing.Image)
        Me.PB_Shopify.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Shopify.Location = New System.Drawing.Point(992, 148)
        Me.PB_Shopify.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Shopify.Name = "PB_Shopify"
        Me.PB_Shopify.Size = New System.Drawing.Size(34, 28)
        Me.PB_Shopify.TabIndex = 18765
        Me.PB_Shopify.TabStop = False
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(514, 22)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(137, 24)
        Me.CB_Collection.TabIndex = 18764
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(515, 3)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(95, 17)
        Me.Label45.TabIndex = 18763
        Me.Label45.Text = "COLLECTION"
        '
        'T_P_Overall_Selling
        '
        Me.T_P_Overall_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Overall_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Overall_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Overall_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_P_Overall_Selling.Location = New System.Drawing.Point(830, 115)
        Me.T_P_Overall_Selling.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_P_Overall_Selling.Name = "T_P_Overall_Selling"
        Me.T_P_Overall_Selling.Size = New System.Drawing.Size(155, 22)
        Me.T_P_Overall_Selling.TabIndex = 18761
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(830, 98)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(134, 17)
        Me.Label43.TabIndex = 18762
        Me.Label43.Text = "OVERALL SELLING"
        '
        'PB_QR_CODE
        '
        Me.PB_QR_CODE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_QR_CODE.Location = New System.Drawing.Point(1372, 250)
        Me.PB_QR_CODE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_QR_CODE.Name = "PB_QR_CODE"
        Me.PB_QR_CODE.Size = New System.Drawing.Size(70, 56)
        Me.PB_QR_CODE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_QR_CODE.TabIndex = 18699
        Me.PB_QR_CODE.TabStop = False
        '
        'CB_Show_In_Catalog
        '
        Me.CB_Show_In_Catalog.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_In_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_In_Catalog.Checked = True
        Me.CB_Show_In_Catalog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_In_Catalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Show_In_Catalog.ForeColor = System.Drawing.Color.White
        Me.CB_Show_In_Catalog.Location = New System.Drawing.Point(1172, 241)
        Me.CB_Show_In_Catalog.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Show_In_Catalog.Name = "CB_Show_In_Catalog"
        Me.CB_Show_In_Catalog.Size = New System.Drawing.Size(191, 24)
        Me.CB_Show_In_Catalog.TabIndex = 18760
        Me.CB_Show_In_Catalog.Text = "SHOW IN CATALOG"
        Me.CB_Show_In_Catalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Show_In_Catalog.UseVisualStyleBackColor = True
        '
        'T_External_URL
        '
        Me.T_External_URL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_URL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_URL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_URL.ForeColor = System.Drawing.Color.Black
        Me.T_External_URL.Location = New System.Drawing.Point(830, 68)
        Me.T_External_URL.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_External_URL.Name = "T_External_URL"
        Me.T_External_URL.Size = New System.Drawing.Size(155, 22)
        Me.T_External_URL.TabIndex = 18697
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(831, 50)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(113, 17)
        Me.Label30.TabIndex = 18698
        Me.Label30.Text = "EXTERNAL URL"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(676, 66)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(140, 22)
        Me.T_External_Ref_Number.TabIndex = 18695
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(676, 49)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 17)
        Me.Label31.TabIndex = 18696
        Me.Label31.Text = "EXTERNAL REF#"
        '
        'B_View_Details
        '
        Me.B_View_Details.BackColor = System.Drawing.Color.Gray
        Me.B_View_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_View_Details.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_View_Details.FlatAppearance.BorderSize = 0
        Me.B_View_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_View_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_View_Details.ForeColor = System.Drawing.Color.White
        Me.B_View_Details.Location = New System.Drawing.Point(990, -2)
        Me.B_View_Details.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_View_Details.Name = "B_View_Details"
        Me.B_View_Details.Size = New System.Drawing.Size(109, 45)
        Me.B_View_Details.TabIndex = 18694
        Me.B_View_Details.Text = "VIEW DETAILS"
        Me.B_View_Details.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_View_Details.UseCompatibleTextRendering = True
        Me.B_View_Details.UseVisualStyleBackColor = True
        Me.B_View_Details.Visible = False
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1050, 368)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(158, 45)
        Me.B_Update.TabIndex = 18693
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update.UseCompatibleTextRendering = True
        Me.B_Update.UseVisualStyleBackColor = True
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1366, 418)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(132, 45)
        Me.B_Delete.TabIndex = 18692
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Delete.UseCompatibleTextRendering = True
        Me.B_Delete.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(809, 3)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(38, 17)
        Me.Label42.TabIndex = 18701
        Me.Label42.Text = "SIZE"
        '
        'B_Print_Old_Tags
        '
        Me.B_Print_Old_Tags.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Old_Tags.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Old_Tags.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Print_Old_Tags.FlatAppearance.BorderSize = 0
        Me.B_Print_Old_Tags.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Old_Tags.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Print_Old_Tags.ForeColor = System.Drawing.Color.White
        Me.B_Print_Old_Tags.Location = New System.Drawing.Point(1108, -2)
        Me.B_Print_Old_Tags.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Print_Old_Tags.Name = "B_Print_Old_Tags"
        Me.B_Print_Old_Tags.Size = New System.Drawing.Size(109, 45)
        Me.B_Print_Old_Tags.TabIndex = 18690
        Me.B_Print_Old_Tags.Text = "PRINT OLD TAGS"
        Me.B_Print_Old_Tags.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Print_Old_Tags.UseCompatibleTextRendering = True
        Me.B_Print_Old_Tags.UseVisualStyleBackColor = True
        Me.B_Print_Old_Tags.Visible = False
        '
        'T_Size
        '
        Me.T_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Size.ForeColor = System.Drawing.Color.Black
        Me.T_Size.Location = New System.Drawing.Point(806, 22)
        Me.T_Size.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Size.Name = "T_Size"
        Me.T_Size.Size = New System.Drawing.Size(69, 22)
        Me.T_Size.TabIndex = 18700
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(676, 3)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse.TabIndex = 18688
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(676, 22)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(107, 24)
        Me.CB_Warehouse.TabIndex = 18689
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(676, 367)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(342, 42)
        Me.T_Remarks.TabIndex = 18686
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(676, 348)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 17)
        Me.Label29.TabIndex = 18687
        Me.Label29.Text = "REMARKS"
        '
        'P_Add_Deduct
        '
        Me.P_Add_Deduct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Add_Deduct.Controls.Add(Me.B_Gold_Details)
        Me.P_Add_Deduct.Controls.Add(Me.B_Stone_Details)
        Me.P_Add_Deduct.Controls.Add(Me.B_Deduct_Qty)
        Me.P_Add_Deduct.Controls.Add(Me.B_Add_QTY)
        Me.P_Add_Deduct.Controls.Add(Me.T_Modified_Qty)
        Me.P_Add_Deduct.Controls.Add(Me.Label23)
        Me.P_Add_Deduct.Location = New System.Drawing.Point(0, 392)
        Me.P_Add_Deduct.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_Add_Deduct.Name = "P_Add_Deduct"
        Me.P_Add_Deduct.Size = New System.Drawing.Size(673, 58)
        Me.P_Add_Deduct.TabIndex = 18685
        '
        'B_Gold_Details
        '
        Me.B_Gold_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Details.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Details.FlatAppearance.BorderSize = 0
        Me.B_Gold_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Gold_Details.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Details.Location = New System.Drawing.Point(566, 3)
        Me.B_Gold_Details.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Gold_Details.Name = "B_Gold_Details"
        Me.B_Gold_Details.Size = New System.Drawing.Size(90, 45)
        Me.B_Gold_Details.TabIndex = 18690
        Me.B_Gold_Details.Text = "GOLD"
        Me.B_Gold_Details.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Gold_Details.UseCompatibleTextRendering = True
        Me.B_Gold_Details.UseVisualStyleBackColor = True
        '
        'B_Stone_Details
        '
        Me.B_Stone_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Stone_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Stone_Details.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Stone_Details.FlatAppearance.BorderSize = 0
        Me.B_Stone_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Stone_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Stone_Details.ForeColor = System.Drawing.Color.White
        Me.B_Stone_Details.Location = New System.Drawing.Point(394, 3)
        Me.B_Stone_Details.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Stone_Details.Name = "B_Stone_Details"
        Me.B_Stone_Details.Size = New System.Drawing.Size(166, 45)
        Me.B_Stone_Details.TabIndex = 18689
        Me.B_Stone_Details.Text = "STONE && OTHER DETAILS"
        Me.B_Stone_Details.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Stone_Details.UseCompatibleTextRendering = True
        Me.B_Stone_Details.UseVisualStyleBackColor = True
        '
        'B_Deduct_Qty
        '
        Me.B_Deduct_Qty.BackColor = System.Drawing.Color.Gray
        Me.B_Deduct_Qty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Deduct_Qty.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Deduct_Qty.FlatAppearance.BorderSize = 0
        Me.B_Deduct_Qty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Deduct_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Deduct_Qty.ForeColor = System.Drawing.Color.White
        Me.B_Deduct_Qty.Location = New System.Drawing.Point(295, 3)
        Me.B_Deduct_Qty.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Deduct_Qty.Name = "B_Deduct_Qty"
        Me.B_Deduct_Qty.Size = New System.Drawing.Size(90, 45)
        Me.B_Deduct_Qty.TabIndex = 18688
        Me.B_Deduct_Qty.Text = "DEDUCT QTY"
        Me.B_Deduct_Qty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Deduct_Qty.UseCompatibleTextRendering = True
        Me.B_Deduct_Qty.UseVisualStyleBackColor = True
        '
        'B_Add_QTY
        '
        Me.B_Add_QTY.BackColor = System.Drawing.Color.Gray
        Me.B_Add_QTY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_QTY.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Add_QTY.FlatAppearance.BorderSize = 0
        Me.B_Add_QTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Add_QTY.ForeColor = System.Drawing.Color.White
        Me.B_Add_QTY.Location = New System.Drawing.Point(194, 3)
        Me.B_Add_QTY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Add_QTY.Name = "B_Add_QTY"
        Me.B_Add_QTY.Size = New System.Drawing.Size(92, 45)
        Me.B_Add_QTY.TabIndex = 18686
        Me.B_Add_QTY.Text = "ADD QTY"
        Me.B_Add_QTY.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Add_QTY.UseCompatibleTextRendering = True
        Me.B_Add_QTY.UseVisualStyleBackColor = True
        '
        'T_Modified_Qty
        '
        Me.T_Modified_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Modified_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Modified_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Modified_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Modified_Qty.Location = New System.Drawing.Point(9, 24)
        Me.T_Modified_Qty.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Modified_Qty.Name = "T_Modified_Qty"
        Me.T_Modified_Qty.Size = New System.Drawing.Size(162, 22)
        Me.T_Modified_Qty.TabIndex = 18687
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(5, 4)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 17)
        Me.Label23.TabIndex = 18686
        Me.Label23.Text = "Modified QTY"
        '
        'B_Revoke
        '
        Me.B_Revoke.BackColor = System.Drawing.Color.Gray
        Me.B_Revoke.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Revoke.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Revoke.FlatAppearance.BorderSize = 0
        Me.B_Revoke.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Revoke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Revoke.ForeColor = System.Drawing.Color.White
        Me.B_Revoke.Location = New System.Drawing.Point(1372, 110)
        Me.B_Revoke.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Revoke.Name = "B_Revoke"
        Me.B_Revoke.Size = New System.Drawing.Size(125, 37)
        Me.B_Revoke.TabIndex = 18684
        Me.B_Revoke.Text = "REVOKE"
        Me.B_Revoke.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Revoke.UseCompatibleTextRendering = True
        Me.B_Revoke.UseVisualStyleBackColor = True
        Me.B_Revoke.Visible = False
        '
        'CB_Fixed_Cost_Price
        '
        Me.CB_Fixed_Cost_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Cost_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Fixed_Cost_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(1172, 186)
        Me.CB_Fixed_Cost_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(191, 24)
        Me.CB_Fixed_Cost_Price.TabIndex = 18669
        Me.CB_Fixed_Cost_Price.Text = "FIXED COST PRICE"
        Me.CB_Fixed_Cost_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Fixed_Cost_Price.UseVisualStyleBackColor = True
        '
        'CB_Fixed_Selling_Price
        '
        Me.CB_Fixed_Selling_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Fixed_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Selling_Price.Location = New System.Drawing.Point(1172, 214)
        Me.CB_Fixed_Selling_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Fixed_Selling_Price.Name = "CB_Fixed_Selling_Price"
        Me.CB_Fixed_Selling_Price.Size = New System.Drawing.Size(191, 24)
        Me.CB_Fixed_Selling_Price.TabIndex = 18670
        Me.CB_Fixed_Selling_Price.Text = "FIXED SELLING PRICE"
        Me.CB_Fixed_Selling_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Fixed_Selling_Price.UseVisualStyleBackColor = True
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1176, 50)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(111, 85)
        Me.PB_Gallery1.TabIndex = 18675
        Me.PB_Gallery1.TabStop = False
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Capture_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(1296, 46)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(32, 37)
        Me.BP_Capture_Image.TabIndex = 18677
        Me.BP_Capture_Image.UseVisualStyleBackColor = False
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Upload_Image.BackgroundImage = CType(resources.GetObject("BP_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(1296, 93)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(32, 37)
        Me.BP_Upload_Image.TabIndex = 18676
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(830, 239)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(152, 17)
        Me.Label47.TabIndex = 18661
        Me.Label47.Text = "FINAL SELLING PRICE"
        '
        'T_P_Overall_Cost
        '
        Me.T_P_Overall_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Overall_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Overall_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Overall_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_P_Overall_Cost.Location = New System.Drawing.Point(676, 115)
        Me.T_P_Overall_Cost.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_P_Overall_Cost.Name = "T_P_Overall_Cost"
        Me.T_P_Overall_Cost.Size = New System.Drawing.Size(140, 22)
        Me.T_P_Overall_Cost.TabIndex = 18662
        '
        'T_P_Margin_Profit
        '
        Me.T_P_Margin_Profit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Margin_Profit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Margin_Profit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Margin_Profit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Margin_Profit.Location = New System.Drawing.Point(676, 258)
        Me.T_P_Margin_Profit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_P_Margin_Profit.Name = "T_P_Margin_Profit"
        Me.T_P_Margin_Profit.Size = New System.Drawing.Size(142, 22)
        Me.T_P_Margin_Profit.TabIndex = 18659
        '
        'T_P_Total_Cost
        '
        Me.T_P_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Total_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Total_Cost.Location = New System.Drawing.Point(894, 206)
        Me.T_P_Total_Cost.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_P_Total_Cost.Name = "T_P_Total_Cost"
        Me.T_P_Total_Cost.Size = New System.Drawing.Size(124, 22)
        Me.T_P_Total_Cost.TabIndex = 18664
        '
        'L_MarginProfit
        '
        Me.L_MarginProfit.AutoSize = True
    End Sub

End Class
