Partial Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.T_P_Polish.Location = New System.Drawing.Point(2, 62)
        Me.T_P_Polish.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Polish.Name = "T_P_Polish"
        Me.T_P_Polish.Size = New System.Drawing.Size(88, 21)
        Me.T_P_Polish.TabIndex = 18707
        '
        'T_P_Total_Labor
        '
        Me.T_P_Total_Labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Labor.Location = New System.Drawing.Point(112, 15)
        Me.T_P_Total_Labor.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Total_Labor.Name = "T_P_Total_Labor"
        Me.T_P_Total_Labor.Size = New System.Drawing.Size(99, 21)
        Me.T_P_Total_Labor.TabIndex = 18703
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(114, -2)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(68, 17)
        Me.Label48.TabIndex = 18705
        Me.Label48.Text = "T.LABOR"
        '
        'T_P_Other7
        '
        Me.T_P_Other7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Other7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other7.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other7.Location = New System.Drawing.Point(110, 150)
        Me.T_P_Other7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Other7.Name = "T_P_Other7"
        Me.T_P_Other7.ReadOnly = True
        Me.T_P_Other7.Size = New System.Drawing.Size(100, 21)
        Me.T_P_Other7.TabIndex = 18778
        '
        'T_P_Other2
        '
        Me.T_P_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other2.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other2.Location = New System.Drawing.Point(224, 62)
        Me.T_P_Other2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Other2.Name = "T_P_Other2"
        Me.T_P_Other2.Size = New System.Drawing.Size(86, 21)
        Me.T_P_Other2.TabIndex = 18711
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(-2, -1)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(95, 17)
        Me.Label46.TabIndex = 18704
        Me.Label46.Text = "DIAM && STNS"
        '
        'L_O7
        '
        Me.L_O7.AutoSize = True
        Me.L_O7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O7.ForeColor = System.Drawing.Color.Black
        Me.L_O7.Location = New System.Drawing.Point(111, 133)
        Me.L_O7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O7.Name = "L_O7"
        Me.L_O7.Size = New System.Drawing.Size(65, 17)
        Me.L_O7.TabIndex = 18779
        Me.L_O7.Text = "OTHER7"
        '
        'T_P_Total_Diamond_Stones
        '
        Me.T_P_Total_Diamond_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Diamond_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Diamond_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Diamond_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Diamond_Stones.Location = New System.Drawing.Point(2, 15)
        Me.T_P_Total_Diamond_Stones.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Total_Diamond_Stones.Name = "T_P_Total_Diamond_Stones"
        Me.T_P_Total_Diamond_Stones.ReadOnly = True
        Me.T_P_Total_Diamond_Stones.Size = New System.Drawing.Size(88, 21)
        Me.T_P_Total_Diamond_Stones.TabIndex = 18702
        '
        'L_O2
        '
        Me.L_O2.AutoSize = True
        Me.L_O2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O2.ForeColor = System.Drawing.Color.Black
        Me.L_O2.Location = New System.Drawing.Point(224, 44)
        Me.L_O2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O2.Name = "L_O2"
        Me.L_O2.Size = New System.Drawing.Size(65, 17)
        Me.L_O2.TabIndex = 18713
        Me.L_O2.Text = "OTHER2"
        '
        'T_P_Other6
        '
        Me.T_P_Other6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Other6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other6.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other6.Location = New System.Drawing.Point(2, 150)
        Me.T_P_Other6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Other6.Name = "T_P_Other6"
        Me.T_P_Other6.Size = New System.Drawing.Size(86, 21)
        Me.T_P_Other6.TabIndex = 18776
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(2, 44)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(58, 17)
        Me.Label51.TabIndex = 18709
        Me.Label51.Text = "POLISH"
        '
        'L_O6
        '
        Me.L_O6.AutoSize = True
        Me.L_O6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O6.ForeColor = System.Drawing.Color.Black
        Me.L_O6.Location = New System.Drawing.Point(2, 133)
        Me.L_O6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O6.Name = "L_O6"
        Me.L_O6.Size = New System.Drawing.Size(65, 17)
        Me.L_O6.TabIndex = 18777
        Me.L_O6.Text = "OTHER6"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(224, -1)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 17)
        Me.Label49.TabIndex = 18708
        Me.Label49.Text = "SETTINGS"
        '
        'T_P_Settings
        '
        Me.T_P_Settings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Settings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Settings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Settings.ForeColor = System.Drawing.Color.Black
        Me.T_P_Settings.Location = New System.Drawing.Point(224, 15)
        Me.T_P_Settings.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Settings.Name = "T_P_Settings"
        Me.T_P_Settings.Size = New System.Drawing.Size(85, 21)
        Me.T_P_Settings.TabIndex = 18706
        '
        'T_P_Other5
        '
        Me.T_P_Other5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Other5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other5.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other5.Location = New System.Drawing.Point(223, 106)
        Me.T_P_Other5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Other5.Name = "T_P_Other5"
        Me.T_P_Other5.Size = New System.Drawing.Size(85, 21)
        Me.T_P_Other5.TabIndex = 18718
        '
        'L_O1
        '
        Me.L_O1.AutoSize = True
        Me.L_O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O1.ForeColor = System.Drawing.Color.Black
        Me.L_O1.Location = New System.Drawing.Point(114, 44)
        Me.L_O1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O1.Name = "L_O1"
        Me.L_O1.Size = New System.Drawing.Size(65, 17)
        Me.L_O1.TabIndex = 18712
        Me.L_O1.Text = "OTHER1"
        '
        'L_O5
        '
        Me.L_O5.AutoSize = True
        Me.L_O5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O5.ForeColor = System.Drawing.Color.Black
        Me.L_O5.Location = New System.Drawing.Point(225, 90)
        Me.L_O5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O5.Name = "L_O5"
        Me.L_O5.Size = New System.Drawing.Size(65, 17)
        Me.L_O5.TabIndex = 18720
        Me.L_O5.Text = "OTHER5"
        '
        'T_P_Other1
        '
        Me.T_P_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other1.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other1.Location = New System.Drawing.Point(112, 62)
        Me.T_P_Other1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Other1.Name = "T_P_Other1"
        Me.T_P_Other1.Size = New System.Drawing.Size(99, 21)
        Me.T_P_Other1.TabIndex = 18710
        '
        'T_P_Other3
        '
        Me.T_P_Other3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other3.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other3.Location = New System.Drawing.Point(2, 106)
        Me.T_P_Other3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Other3.Name = "T_P_Other3"
        Me.T_P_Other3.Size = New System.Drawing.Size(86, 21)
        Me.T_P_Other3.TabIndex = 18714
        '
        'L_O3
        '
        Me.L_O3.AutoSize = True
        Me.L_O3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O3.ForeColor = System.Drawing.Color.Black
        Me.L_O3.Location = New System.Drawing.Point(4, 90)
        Me.L_O3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O3.Name = "L_O3"
        Me.L_O3.Size = New System.Drawing.Size(65, 17)
        Me.L_O3.TabIndex = 18716
        Me.L_O3.Text = "OTHER3"
        '
        'T_P_Other4
        '
        Me.T_P_Other4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other4.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other4.Location = New System.Drawing.Point(110, 106)
        Me.T_P_Other4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_P_Other4.Name = "T_P_Other4"
        Me.T_P_Other4.Size = New System.Drawing.Size(100, 21)
        Me.T_P_Other4.TabIndex = 18715
        '
        'L_O4
        '
        Me.L_O4.AutoSize = True
        Me.L_O4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O4.ForeColor = System.Drawing.Color.Black
        Me.L_O4.Location = New System.Drawing.Point(110, 89)
        Me.L_O4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_O4.Name = "L_O4"
        Me.L_O4.Size = New System.Drawing.Size(65, 17)
        Me.L_O4.TabIndex = 18717
        Me.L_O4.Text = "OTHER4"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(2, 298)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(208, 24)
        Me.CB_Category.TabIndex = 18787
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(89, 17)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(69, 22)
        Me.T_Weight_Gold.TabIndex = 18671
        '
        'P_Weight_Details
        '
        Me.P_Weight_Details.Controls.Add(Me.L_Tagged_Weight_Gold2)
        Me.P_Weight_Details.Controls.Add(Me.Label15)
        Me.P_Weight_Details.Controls.Add(Me.T_Loss)
        Me.P_Weight_Details.Controls.Add(Me.T_Tagged_Weight_Gold)
        Me.P_Weight_Details.Controls.Add(Me.L_Loss2)
        Me.P_Weight_Details.Controls.Add(Me.Label14)
        Me.P_Weight_Details.Controls.Add(Me.T_Loss2)
        Me.P_Weight_Details.Controls.Add(Me.T_Tagged_Weight_Gold2)
        Me.P_Weight_Details.Location = New System.Drawing.Point(165, -4)
        Me.P_Weight_Details.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Weight_Details.Name = "P_Weight_Details"
        Me.P_Weight_Details.Size = New System.Drawing.Size(148, 93)
        Me.P_Weight_Details.TabIndex = 18780
        '
        'L_Tagged_Weight_Gold2
        '
        Me.L_Tagged_Weight_Gold2.AutoSize = True
        Me.L_Tagged_Weight_Gold2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Tagged_Weight_Gold2.ForeColor = System.Drawing.Color.Black
        Me.L_Tagged_Weight_Gold2.Location = New System.Drawing.Point(62, 45)
        Me.L_Tagged_Weight_Gold2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Tagged_Weight_Gold2.Name = "L_Tagged_Weight_Gold2"
        Me.L_Tagged_Weight_Gold2.Size = New System.Drawing.Size(71, 17)
        Me.L_Tagged_Weight_Gold2.TabIndex = 18644
        Me.L_Tagged_Weight_Gold2.Text = "TAG WT2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(3, 2)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 17)
        Me.Label15.TabIndex = 18679
        Me.Label15.Text = "LOSS"
        '
        'T_Loss
        '
        Me.T_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_Loss.Location = New System.Drawing.Point(5, 18)
        Me.T_Loss.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Loss.Name = "T_Loss"
        Me.T_Loss.Size = New System.Drawing.Size(44, 22)
        Me.T_Loss.TabIndex = 18678
        '
        'T_Tagged_Weight_Gold
        '
        Me.T_Tagged_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tagged_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Tagged_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Tagged_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Tagged_Weight_Gold.Location = New System.Drawing.Point(56, 17)
        Me.T_Tagged_Weight_Gold.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Tagged_Weight_Gold.Name = "T_Tagged_Weight_Gold"
        Me.T_Tagged_Weight_Gold.Size = New System.Drawing.Size(86, 22)
        Me.T_Tagged_Weight_Gold.TabIndex = 1855
        '
        'L_Loss2
        '
        Me.L_Loss2.AutoSize = True
        Me.L_Loss2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Loss2.ForeColor = System.Drawing.Color.Black
        Me.L_Loss2.Location = New System.Drawing.Point(2, 45)
        Me.L_Loss2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Loss2.Name = "L_Loss2"
        Me.L_Loss2.Size = New System.Drawing.Size(57, 17)
        Me.L_Loss2.TabIndex = 18681
        Me.L_Loss2.Text = "LOSS 2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(59, 3)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 17)
        Me.Label14.TabIndex = 1856
        Me.Label14.Text = "TAG WT"
        '
        'T_Loss2
        '
        Me.T_Loss2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss2.ForeColor = System.Drawing.Color.Black
        Me.T_Loss2.Location = New System.Drawing.Point(5, 63)
        Me.T_Loss2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Loss2.Name = "T_Loss2"
        Me.T_Loss2.Size = New System.Drawing.Size(44, 22)
        Me.T_Loss2.TabIndex = 18680
        '
        'T_Tagged_Weight_Gold2
        '
        Me.T_Tagged_Weight_Gold2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tagged_Weight_Gold2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Tagged_Weight_Gold2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Tagged_Weight_Gold2.ForeColor = System.Drawing.Color.Black
        Me.T_Tagged_Weight_Gold2.Location = New System.Drawing.Point(57, 63)
        Me.T_Tagged_Weight_Gold2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Tagged_Weight_Gold2.Name = "T_Tagged_Weight_Gold2"
        Me.T_Tagged_Weight_Gold2.Size = New System.Drawing.Size(85, 22)
        Me.T_Tagged_Weight_Gold2.TabIndex = 18643
        '
        'T_Default_Discount
        '
        Me.T_Default_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Default_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Default_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Default_Discount.Location = New System.Drawing.Point(377, 300)
        Me.T_Default_Discount.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Default_Discount.Name = "T_Default_Discount"
        Me.T_Default_Discount.Size = New System.Drawing.Size(176, 22)
        Me.T_Default_Discount.TabIndex = 18781
        '
        'L_Default_Discount
        '
        Me.L_Default_Discount.AutoSize = True
        Me.L_Default_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Default_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Default_Discount.Location = New System.Drawing.Point(382, 280)
        Me.L_Default_Discount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Default_Discount.Name = "L_Default_Discount"
        Me.L_Default_Discount.Size = New System.Drawing.Size(106, 17)
        Me.L_Default_Discount.TabIndex = 18782
        Me.L_Default_Discount.Text = "DEFAULT DISC"
        '
        'T_Cost_Raw_Material
        '
        Me.T_Cost_Raw_Material.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Raw_Material.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Raw_Material.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Raw_Material.Location = New System.Drawing.Point(220, 300)
        Me.T_Cost_Raw_Material.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Cost_Raw_Material.Name = "T_Cost_Raw_Material"
        Me.T_Cost_Raw_Material.ReadOnly = True
        Me.T_Cost_Raw_Material.Size = New System.Drawing.Size(142, 22)
        Me.T_Cost_Raw_Material.TabIndex = 18785
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(220, 282)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(138, 17)
        Me.Label60.TabIndex = 18786
        Me.Label60.Text = "COST OF RAW MAT"
        '
        'L_Weight_Gold2
        '
        Me.L_Weight_Gold2.AutoSize = True
        Me.L_Weight_Gold2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Weight_Gold2.ForeColor = System.Drawing.Color.Black
        Me.L_Weight_Gold2.Location = New System.Drawing.Point(86, 47)
        Me.L_Weight_Gold2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Weight_Gold2.Name = "L_Weight_Gold2"
        Me.L_Weight_Gold2.Size = New System.Drawing.Size(63, 17)
        Me.L_Weight_Gold2.TabIndex = 18674
        Me.L_Weight_Gold2.Text = "WGHT 2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(86, 2)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 18672
        Me.Label7.Text = "WGHT"
        '
        'T_Weight_Gold2
        '
        Me.T_Weight_Gold2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold2.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold2.Location = New System.Drawing.Point(88, 66)
        Me.T_Weight_Gold2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Weight_Gold2.Name = "T_Weight_Gold2"
        Me.T_Weight_Gold2.Size = New System.Drawing.Size(70, 22)
        Me.T_Weight_Gold2.TabIndex = 18673
        '
        'P_STONES
        '
        Me.P_STONES.Controls.Add(Me.Label56)
        Me.P_STONES.Controls.Add(Me.T_Dimensions1)
        Me.P_STONES.Controls.Add(Me.Label58)
        Me.P_STONES.Controls.Add(Me.T_Dimensions2)
        Me.P_STONES.Controls.Add(Me.Label59)
        Me.P_STONES.Controls.Add(Me.T_Dimensions3)
        Me.P_STONES.Controls.Add(Me.Label27)
        Me.P_STONES.Controls.Add(Me.CB_Prefix1)
        Me.P_STONES.Controls.Add(Me.T_CS_Carat)
        Me.P_STONES.Controls.Add(Me.Label85)
        Me.P_STONES.Controls.Add(Me.Label28)
        Me.P_STONES.Controls.Add(Me.Label35)
        Me.P_STONES.Controls.Add(Me.Label25)
        Me.P_STONES.Controls.Add(Me.Label82)
        Me.P_STONES.Controls.Add(Me.T_CS_Stone_Count)
        Me.P_STONES.Controls.Add(Me.T_MD_Carat)
        Me.P_STONES.Controls.Add(Me.Label74)
        Me.P_STONES.Controls.Add(Me.T_OD_Carat)
        Me.P_STONES.Controls.Add(Me.T_OD_Stone_Count)
        Me.P_STONES.Controls.Add(Me.Label21)
        Me.P_STONES.Controls.Add(Me.T_MD_Stone_Count)
        Me.P_STONES.Controls.Add(Me.Label32)
        Me.P_STONES.Controls.Add(Me.T_CS_Price_Carat)
        Me.P_STONES.Controls.Add(Me.T_MD_Price_Carat)
        Me.P_STONES.Controls.Add(Me.Label33)
        Me.P_STONES.Controls.Add(Me.Label26)
        Me.P_STONES.Controls.Add(Me.CB_Prefix2)
        Me.P_STONES.Controls.Add(Me.T_OD_Price_Carat)
        Me.P_STONES.Controls.Add(Me.Label34)
        Me.P_STONES.Controls.Add(Me.CB_Prefix3)
        Me.P_STONES.Controls.Add(Me.T_CS_Specs)
        Me.P_STONES.Controls.Add(Me.Label39)
        Me.P_STONES.Controls.Add(Me.T_OD_Specs)
        Me.P_STONES.Controls.Add(Me.Label38)
        Me.P_STONES.Controls.Add(Me.T_MD_Specs)
        Me.P_STONES.Controls.Add(Me.Label37)
        Me.P_STONES.Location = New System.Drawing.Point(317, -2)
        Me.P_STONES.Margin = New System.Windows.Forms.Padding(2)
        Me.P_STONES.Name = "P_STONES"
        Me.P_STONES.Size = New System.Drawing.Size(332, 269)
        Me.P_STONES.TabIndex = 18775
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(9, 224)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(93, 17)
        Me.Label56.TabIndex = 18724
        Me.Label56.Text = "DIMENSIONS"
        '
        'T_Dimensions1
        '
        Me.T_Dimensions1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Dimensions1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Dimensions1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Dimensions1.ForeColor = System.Drawing.Color.Black
        Me.T_Dimensions1.Location = New System.Drawing.Point(9, 243)
        Me.T_Dimensions1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Dimensions1.Name = "T_Dimensions1"
        Me.T_Dimensions1.Size = New System.Drawing.Size(106, 22)
        Me.T_Dimensions1.TabIndex = 18723
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(225, 224)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(93, 17)
        Me.Label58.TabIndex = 18726
        Me.Label58.Text = "DIMENSIONS"
        '
        'T_Dimensions2
        '
        Me.T_Dimensions2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Dimensions2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Dimensions2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Dimensions2.ForeColor = System.Drawing.Color.Black
        Me.T_Dimensions2.Location = New System.Drawing.Point(120, 243)
        Me.T_Dimensions2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Dimensions2.Name = "T_Dimensions2"
        Me.T_Dimensions2.Size = New System.Drawing.Size(98, 22)
        Me.T_Dimensions2.TabIndex = 18725
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(119, 224)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(93, 17)
        Me.Label59.TabIndex = 18728
        Me.Label59.Text = "DIMENSIONS"
        '
        'T_Dimensions3
        '
        Me.T_Dimensions3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Dimensions3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Dimensions3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Dimensions3.ForeColor = System.Drawing.Color.Black
        Me.T_Dimensions3.Location = New System.Drawing.Point(226, 243)
        Me.T_Dimensions3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Dimensions3.Name = "T_Dimensions3"
        Me.T_Dimensions3.Size = New System.Drawing.Size(103, 22)
        Me.T_Dimensions3.TabIndex = 18727
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(120, 180)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 17)
        Me.Label27.TabIndex = 18721
        Me.Label27.Text = "PRICE/CT"
        '
        'CB_Prefix1
        '
        Me.CB_Prefix1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Prefix1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Prefix1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Prefix1.ForeColor = System.Drawing.Color.Black
        Me.CB_Prefix1.FormattingEnabled = True
        Me.CB_Prefix1.Location = New System.Drawing.Point(8, 15)
        Me.CB_Prefix1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Prefix1.Name = "CB_Prefix1"
        Me.CB_Prefix1.Size = New System.Drawing.Size(106, 24)
        Me.CB_Prefix1.TabIndex = 18682
        '
        'T_CS_Carat
        '
        Me.T_CS_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CS_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Carat.FormattingEnabled = True
        Me.T_CS_Carat.Items.AddRange(New Object() {"0.05", "0.10", "0.15", "0.20", "0.25", "0.5", "0.75", "1.00", "1.25", "1.50", "1.75", "2.00", "2.50", "3.00", "4.00", "5.00"})
        Me.T_CS_Carat.Location = New System.Drawing.Point(224, 62)
        Me.T_CS_Carat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_CS_Carat.Name = "T_CS_Carat"
        Me.T_CS_Carat.Size = New System.Drawing.Size(98, 24)
        Me.T_CS_Carat.TabIndex = 18652
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(224, 43)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(66, 17)
        Me.Label85.TabIndex = 18651
        Me.Label85.Text = "CARAT 3"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(225, 180)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 17)
        Me.Label28.TabIndex = 18722
        Me.Label28.Text = "PRICE/CT"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(119, 43)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(66, 17)
        Me.Label35.TabIndex = 18649
        Me.Label35.Text = "CARAT 2"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(8, 43)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(66, 17)
        Me.Label25.TabIndex = 18647
        Me.Label25.Text = "CARAT 1"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(224, 90)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(68, 17)
        Me.Label82.TabIndex = 18653
        Me.Label82.Text = "# STONE"
        '
        'T_CS_Stone_Count
        '
        Me.T_CS_Stone_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CS_Stone_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Stone_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Stone_Count.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Stone_Count.Location = New System.Drawing.Point(224, 106)
        Me.T_CS_Stone_Count.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_CS_Stone_Count.Name = "T_CS_Stone_Count"
        Me.T_CS_Stone_Count.Size = New System.Drawing.Size(98, 22)
        Me.T_CS_Stone_Count.TabIndex = 18654
        '
        'T_MD_Carat
        '
        Me.T_MD_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MD_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Carat.FormattingEnabled = True
        Me.T_MD_Carat.Items.AddRange(New Object() {"0.05", "0.10", "0.15", "0.20", "0.25", "0.5", "0.75", "1.00", "1.25", "1.50", "1.75", "2.00", "2.50", "3.00", "4.00", "5.00"})
        Me.T_MD_Carat.Location = New System.Drawing.Point(8, 62)
        Me.T_MD_Carat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_MD_Carat.Name = "T_MD_Carat"
        Me.T_MD_Carat.Size = New System.Drawing.Size(106, 24)
        Me.T_MD_Carat.TabIndex = 18648
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(119, 90)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(68, 17)
        Me.Label74.TabIndex = 18655
        Me.Label74.Text = "# STONE"
        '
        'T_OD_Carat
        '
        Me.T_OD_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_OD_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Carat.FormattingEnabled = True
        Me.T_OD_Carat.Items.AddRange(New Object() {"0.05", "0.10", "0.15", "0.20", "0.25", "0.5", "0.75", "1.00", "1.25", "1.50", "1.75", "2.00", "2.50", "3.00", "4.00", "5.00"})
        Me.T_OD_Carat.Location = New System.Drawing.Point(119, 62)
        Me.T_OD_Carat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_OD_Carat.Name = "T_OD_Carat"
        Me.T_OD_Carat.Size = New System.Drawing.Size(99, 24)
        Me.T_OD_Carat.TabIndex = 18650
        '
        'T_OD_Stone_Count
        '
        Me.T_OD_Stone_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_OD_Stone_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_OD_Stone_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Stone_Count.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Stone_Count.Location = New System.Drawing.Point(119, 106)
        Me.T_OD_Stone_Count.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_OD_Stone_Count.Name = "T_OD_Stone_Count"
        Me.T_OD_Stone_Count.Size = New System.Drawing.Size(99, 22)
        Me.T_OD_Stone_Count.TabIndex = 18656
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(8, 90)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 17)
        Me.Label21.TabIndex = 18657
        Me.Label21.Text = "# STONE"
        '
        'T_MD_Stone_Count
        '
        Me.T_MD_Stone_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MD_Stone_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MD_Stone_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Stone_Count.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Stone_Count.Location = New System.Drawing.Point(8, 106)
        Me.T_MD_Stone_Count.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_MD_Stone_Count.Name = "T_MD_Stone_Count"
        Me.T_MD_Stone_Count.Size = New System.Drawing.Size(106, 22)
        Me.T_MD_Stone_Count.TabIndex = 18658
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(8, -2)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 17)
        Me.Label32.TabIndex = 18683
        Me.Label32.Text = "PREFIX 1"
        '
        'T_CS_Price_Carat
        '
        Me.T_CS_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CS_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Price_Carat.Location = New System.Drawing.Point(225, 197)
        Me.T_CS_Price_Carat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_CS_Price_Carat.Name = "T_CS_Price_Carat"
        Me.T_CS_Price_Carat.Size = New System.Drawing.Size(98, 22)
        Me.T_CS_Price_Carat.TabIndex = 18689
        '
        'T_MD_Price_Carat
        '
        Me.T_MD_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MD_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MD_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Price_Carat.Location = New System.Drawing.Point(9, 197)
        Me.T_MD_Price_Carat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_MD_Price_Carat.Name = "T_MD_Price_Carat"
        Me.T_MD_Price_Carat.Size = New System.Drawing.Size(106, 22)
        Me.T_MD_Price_Carat.TabIndex = 18693
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(119, -2)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 17)
        Me.Label33.TabIndex = 18685
        Me.Label33.Text = "PREFIX 2"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(9, 180)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 17)
        Me.Label26.TabIndex = 18692
        Me.Label26.Text = "PRICE/CT"
        '
        'CB_Prefix2
        '
        Me.CB_Prefix2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Prefix2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Prefix2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Prefix2.ForeColor = System.Drawing.Color.Black
        Me.CB_Prefix2.FormattingEnabled = True
        Me.CB_Prefix2.Location = New System.Drawing.Point(119, 15)
        Me.CB_Prefix2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Prefix2.Name = "CB_Prefix2"
        Me.CB_Prefix2.Size = New System.Drawing.Size(98, 24)
        Me.CB_Prefix2.TabIndex = 18684
        '
        'T_OD_Price_Carat
        '
        Me.T_OD_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_OD_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_OD_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Price_Carat.Location = New System.Drawing.Point(120, 197)
        Me.T_OD_Price_Carat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_OD_Price_Carat.Name = "T_OD_Price_Carat"
        Me.T_OD_Price_Carat.Size = New System.Drawing.Size(98, 22)
        Me.T_OD_Price_Carat.TabIndex = 18691
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(224, -2)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(68, 17)
        Me.Label34.TabIndex = 18687
        Me.Label34.Text = "PREFIX 3"
        '
        'CB_Prefix3
        '
        Me.CB_Prefix3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Prefix3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Prefix3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Prefix3.ForeColor = System.Drawing.Color.Black
        Me.CB_Prefix3.FormattingEnabled = True
        Me.CB_Prefix3.Location = New System.Drawing.Point(224, 15)
        Me.CB_Prefix3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Prefix3.Name = "CB_Prefix3"
        Me.CB_Prefix3.Size = New System.Drawing.Size(98, 24)
        Me.CB_Prefix3.TabIndex = 18686
        '
        'T_CS_Specs
        '
        Me.T_CS_Specs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CS_Specs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CS_Specs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Specs.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Specs.Location = New System.Drawing.Point(225, 152)
        Me.T_CS_Specs.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_CS_Specs.Name = "T_CS_Specs"
        Me.T_CS_Specs.Size = New System.Drawing.Size(98, 22)
        Me.T_CS_Specs.TabIndex = 18698
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(225, 136)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 17)
        Me.Label39.TabIndex = 18699
        Me.Label39.Text = "SPECS"
        '
        'T_OD_Specs
        '
        Me.T_OD_Specs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_OD_Specs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_OD_Specs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Specs.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Specs.Location = New System.Drawing.Point(120, 152)
        Me.T_OD_Specs.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_OD_Specs.Name = "T_OD_Specs"
        Me.T_OD_Specs.Size = New System.Drawing.Size(98, 22)
        Me.T_OD_Specs.TabIndex = 18696
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(120, 136)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(53, 17)
        Me.Label38.TabIndex = 18697
        Me.Label38.Text = "SPECS"
        '
        'T_MD_Specs
        '
        Me.T_MD_Specs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MD_Specs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MD_Specs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Specs.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Specs.Location = New System.Drawing.Point(9, 152)
        Me.T_MD_Specs.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_MD_Specs.Name = "T_MD_Specs"
        Me.T_MD_Specs.Size = New System.Drawing.Size(106, 22)
        Me.T_MD_Specs.TabIndex = 18694
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(9, 136)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 17)
        Me.Label37.TabIndex = 18695
        Me.Label37.Text = "SPECS"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(2, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 17)
        Me.Label9.TabIndex = 1871
        Me.Label9.Text = "STOCK"
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "", "Titanium", "", "Leather", "", "Silicone", "", "Rubber", "", "Plastic", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(3, 17)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(74, 24)
        Me.CB_Stock_Type.TabIndex = 1870
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'L_Stock_Type2
        '
        Me.L_Stock_Type2.AutoSize = True
        Me.L_Stock_Type2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Stock_Type2.ForeColor = System.Drawing.Color.Black
        Me.L_Stock_Type2.Location = New System.Drawing.Point(4, 45)
        Me.L_Stock_Type2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Stock_Type2.Name = "L_Stock_Type2"
        Me.L_Stock_Type2.Size = New System.Drawing.Size(67, 17)
        Me.L_Stock_Type2.TabIndex = 18646
        Me.L_Stock_Type2.Text = "STOCK 2"
        '
        'CB_Stock_Type2
        '
        Me.CB_Stock_Type2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type2.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type2.FormattingEnabled = True
        Me.CB_Stock_Type2.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "", "Titanium", "", "Leather", "", "Silicone", "", "Rubber", "", "Plastic", "Other"})
        Me.CB_Stock_Type2.Location = New System.Drawing.Point(6, 63)
        Me.CB_Stock_Type2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Stock_Type2.Name = "CB_Stock_Type2"
        Me.CB_Stock_Type2.Size = New System.Drawing.Size(74, 24)
        Me.CB_Stock_Type2.TabIndex = 18645
        Me.CB_Stock_Type2.Tag = ""
        Me.CB_Stock_Type2.Text = "18K"
        '
        'CB_Card
        '
        Me.CB_Card.BackColor = System.Drawing.Color.Gray
        Me.CB_Card.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Card.ForeColor = System.Drawing.Color.White
        Me.CB_Card.Location = New System.Drawing.Point(1370, 334)
        Me.CB_Card.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Card.Name = "CB_Card"
        Me.CB_Card.Size = New System.Drawing.Size(128, 24)
        Me.CB_Card.TabIndex = 77828
        Me.CB_Card.Text = "PRINT ON CARD"
        Me.CB_Card.UseVisualStyleBackColor = False
        '
        'CB_Supplier_Adjustment
        '
        Me.CB_Supplier_Adjustment.BackColor = System.Drawing.Color.Gray
        Me.CB_Supplier_Adjustment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Supplier_Adjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Supplier_Adjustment.ForeColor = System.Drawing.Color.White
        Me.CB_Supplier_Adjustment.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Supplier_Adjustment.Location = New System.Drawing.Point(1217, 368)
        Me.CB_Supplier_Adjustment.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Supplier_Adjustment.Name = "CB_Supplier_Adjustment"
        Me.CB_Supplier_Adjustment.Size = New System.Drawing.Size(128, 45)
        Me.CB_Supplier_Adjustment.TabIndex = 18797
        Me.CB_Supplier_Adjustment.Text = "SUPPLIER ADJUSTMENT"
        Me.CB_Supplier_Adjustment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Supplier_Adjustment.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CB_Supplier_Adjustment.UseVisualStyleBackColor = True
        '
        'CB_Hide_Price_On_Label
        '
        Me.CB_Hide_Price_On_Label.BackColor = System.Drawing.Color.Gray
        Me.CB_Hide_Price_On_Label.ForeColor = System.Drawing.Color.White
        Me.CB_Hide_Price_On_Label.Location = New System.Drawing.Point(1360, 26)
        Me.CB_Hide_Price_On_Label.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Hide_Price_On_Label.Name = "CB_Hide_Price_On_Label"
        Me.CB_Hide_Price_On_Label.Size = New System.Drawing.Size(152, 17)
        Me.CB_Hide_Price_On_Label.TabIndex = 18801
        Me.CB_Hide_Price_On_Label.Text = "Hide Price On Label"
        Me.CB_Hide_Price_On_Label.UseVisualStyleBackColor = True
        '
        'CB_Hide_Weight
        '
        Me.CB_Hide_Weight.AutoSize = True
        Me.CB_Hide_Weight.BackColor = System.Drawing.Color.Gray
        Me.CB_Hide_Weight.ForeColor = System.Drawing.Color.White
        Me.CB_Hide_Weight.Location = New System.Drawing.Point(1360, 2)
        Me.CB_Hide_Weight.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Hide_Weight.Name = "CB_Hide_Weight"
        Me.CB_Hide_Weight.Size = New System.Drawing.Size(156, 17)
        Me.CB_Hide_Weight.TabIndex = 18800
        Me.CB_Hide_Weight.Text = "Hide Weight Gold On Label"
        Me.CB_Hide_Weight.UseVisualStyleBackColor = True
        '
        'L_Total_Selling
        '
        Me.L_Total_Selling.AutoSize = True
        Me.L_Total_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Selling.Location = New System.Drawing.Point(994, 122)
        Me.L_Total_Selling.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Total_Selling.Name = "L_Total_Selling"
        Me.L_Total_Selling.Size = New System.Drawing.Size(79, 17)
        Me.L_Total_Selling.TabIndex = 18799
        Me.L_Total_Selling.Text = "T.SELLING"
        '
        'L_WEIGHT_BEFORE_LOSS
        '
        Me.L_WEIGHT_BEFORE_LOSS.AutoSize = True
        Me.L_WEIGHT_BEFORE_LOSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WEIGHT_BEFORE_LOSS.ForeColor = System.Drawing.Color.Black
        Me.L_WEIGHT_BEFORE_LOSS.Location = New System.Drawing.Point(994, 51)
        Me.L_WEIGHT_BEFORE_LOSS.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_WEIGHT_BEFORE_LOSS.Name = "L_WEIGHT_BEFORE_LOSS"
        Me.L_WEIGHT_BEFORE_LOSS.Size = New System.Drawing.Size(180, 17)
        Me.L_WEIGHT_BEFORE_LOSS.TabIndex = 18798
        Me.L_WEIGHT_BEFORE_LOSS.Text = "WEIGHT BEFORE PROD A"
        '
        'T_WEIGHT_BEFORE_LOSS_A
        '
        Me.T_WEIGHT_BEFORE_LOSS_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_BEFORE_LOSS_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_BEFORE_LOSS_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WEIGHT_BEFORE_LOSS_A.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_BEFORE_LOSS_A.Location = New System.Drawing.Point(995, 71)
        Me.T_WEIGHT_BEFORE_LOSS_A.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_WEIGHT_BEFORE_LOSS_A.Name = "T_WEIGHT_BEFORE_LOSS_A"
        Me.T_WEIGHT_BEFORE_LOSS_A.Size = New System.Drawing.Size(168, 22)
        Me.T_WEIGHT_BEFORE_LOSS_A.TabIndex = 18797
        '
        'BP_Shopify_Add_Multiple_Variants
        '
        Me.BP_Shopify_Add_Multiple_Variants.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Shopify_Add_Multiple_Variants.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Shopify_Add_Multiple_Variants.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Shopify_Add_Multiple_Variants.FlatAppearance.BorderSize = 0
        Me.BP_Shopify_Add_Multiple_Variants.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Shopify_Add_Multiple_Variants.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Shopify_Add_Multiple_Variants.ForeColor = System.Drawing.Color.Black
        Me.BP_Shopify_Add_Multiple_Variants.Location = New System.Drawing.Point(952, 149)
        Me.BP_Shopify_Add_Multiple_Variants.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Shopify_Add_Multiple_Variants.Name = "BP_Shopify_Add_Multiple_Variants"
        Me.BP_Shopify_Add_Multiple_Variants.Size = New System.Drawing.Size(32, 35)
        Me.BP_Shopify_Add_Multiple_Variants.TabIndex = 18796
        Me.BP_Shopify_Add_Multiple_Variants.UseVisualStyleBackColor = True
        '
        'CB_Update_All_Warehouses
        '
        Me.CB_Update_All_Warehouses.BackColor = System.Drawing.Color.Gray
        Me.CB_Update_All_Warehouses.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Update_All_Warehouses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
    End Sub

End Class
