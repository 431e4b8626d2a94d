Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.L_O_Client.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Client.Visible = False
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(10, 11)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 20)
        Me.Label13.TabIndex = 1944
        Me.Label13.Text = "ORDER#"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T_O_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_O_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.T_O_Number.ForeColor = System.Drawing.Color.Black
        Me.T_O_Number.Location = New System.Drawing.Point(106, 9)
        Me.T_O_Number.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_O_Number.Name = "T_O_Number"
        Me.T_O_Number.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_O_Number.Size = New System.Drawing.Size(253, 26)
        Me.T_O_Number.TabIndex = 1942
        '
        'Kitco_Timer
        '
        Me.Kitco_Timer.Enabled = True
        Me.Kitco_Timer.Interval = 60000
        '
        'L_Soft_Name
        '
        Me.L_Soft_Name.AutoSize = True
        Me.L_Soft_Name.BackColor = System.Drawing.Color.White
        Me.L_Soft_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Soft_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.L_Soft_Name.Location = New System.Drawing.Point(1016, 137)
        Me.L_Soft_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Soft_Name.Name = "L_Soft_Name"
        Me.L_Soft_Name.Size = New System.Drawing.Size(218, 55)
        Me.L_Soft_Name.TabIndex = 2011
        Me.L_Soft_Name.Text = "SyriLix"
        Me.L_Soft_Name.Visible = False
        '
        'P_Main
        '
        Me.P_Main.AutoScroll = True
        Me.P_Main.Controls.Add(Me.P5)
        Me.P_Main.Controls.Add(Me.P4)
        Me.P_Main.Controls.Add(Me.P3)
        Me.P_Main.Controls.Add(Me.P2)
        Me.P_Main.Controls.Add(Me.P1)
        Me.P_Main.Location = New System.Drawing.Point(0, 151)
        Me.P_Main.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_Main.Name = "P_Main"
        Me.P_Main.Size = New System.Drawing.Size(436, 795)
        Me.P_Main.TabIndex = 2026
        '
        'P5
        '
        Me.P5.Controls.Add(Me.P_Cost_Price)
        Me.P5.Controls.Add(Me.P_Check_Status)
        Me.P5.Controls.Add(Me.B_Check_Status)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Top
        Me.P5.Location = New System.Drawing.Point(0, 436)
        Me.P5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(419, 767)
        Me.P5.TabIndex = 2046
        '
        'P_Cost_Price
        '
        Me.P_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Cost_Price.Controls.Add(Me.T_Cost_Price_Sec)
        Me.P_Cost_Price.Controls.Add(Me.L_Cost_Price_Sec)
        Me.P_Cost_Price.Controls.Add(Me.T_Selling_Price_Sec)
        Me.P_Cost_Price.Controls.Add(Me.L_Selling_Price_Sec)
        Me.P_Cost_Price.Controls.Add(Me.T_Discount)
        Me.P_Cost_Price.Controls.Add(Me.Label1)
        Me.P_Cost_Price.Controls.Add(Me.T_S_EXT_NUMBER)
        Me.P_Cost_Price.Controls.Add(Me.Label10)
        Me.P_Cost_Price.Controls.Add(Me.T_Cost_Price)
        Me.P_Cost_Price.Controls.Add(Me.L_Cost_Price_Main)
        Me.P_Cost_Price.Controls.Add(Me.B_PRINT_DATA_SHEET)
        Me.P_Cost_Price.Controls.Add(Me.T_DETAILS)
        Me.P_Cost_Price.Controls.Add(Me.B_Print_Barcode)
        Me.P_Cost_Price.Controls.Add(Me.L_PRICE_VALIDITY)
        Me.P_Cost_Price.Controls.Add(Me.T_Check_Selling_Price)
        Me.P_Cost_Price.Controls.Add(Me.Label9)
        Me.P_Cost_Price.Controls.Add(Me.Label6)
        Me.P_Cost_Price.Controls.Add(Me.T_QTY)
        Me.P_Cost_Price.Controls.Add(Me.Label4)
        Me.P_Cost_Price.Controls.Add(Me.BP_utton2)
        Me.P_Cost_Price.Controls.Add(Me.BP_utton1)
        Me.P_Cost_Price.Controls.Add(Me.PB_Gallery1)
        Me.P_Cost_Price.Controls.Add(Me.T_Description)
        Me.P_Cost_Price.Controls.Add(Me.Label3)
        Me.P_Cost_Price.Controls.Add(Me.T_Warehouse)
        Me.P_Cost_Price.Controls.Add(Me.Label2)
        Me.P_Cost_Price.Controls.Add(Me.B_CLR)
        Me.P_Cost_Price.Controls.Add(Me.T_Selling_Price)
        Me.P_Cost_Price.Controls.Add(Me.L_Selling_Price_Main)
        Me.P_Cost_Price.Controls.Add(Me.T_S_REF_NUMBER)
        Me.P_Cost_Price.Controls.Add(Me.Label23)
        Me.P_Cost_Price.Location = New System.Drawing.Point(0, 226)
        Me.P_Cost_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P_Cost_Price.Name = "P_Cost_Price"
        Me.P_Cost_Price.Size = New System.Drawing.Size(372, 557)
        Me.P_Cost_Price.TabIndex = 2014
        Me.P_Cost_Price.Visible = False
        '
        'T_Cost_Price_Sec
        '
        Me.T_Cost_Price_Sec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Sec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cost_Price_Sec.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Sec.Location = New System.Drawing.Point(6, 80)
        Me.T_Cost_Price_Sec.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Cost_Price_Sec.Name = "T_Cost_Price_Sec"
        Me.T_Cost_Price_Sec.Size = New System.Drawing.Size(106, 26)
        Me.T_Cost_Price_Sec.TabIndex = 18670
        Me.T_Cost_Price_Sec.Visible = False
        '
        'L_Cost_Price_Sec
        '
        Me.L_Cost_Price_Sec.AutoSize = True
        Me.L_Cost_Price_Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Cost_Price_Sec.ForeColor = System.Drawing.Color.Black
        Me.L_Cost_Price_Sec.Location = New System.Drawing.Point(10, 61)
        Me.L_Cost_Price_Sec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Cost_Price_Sec.Name = "L_Cost_Price_Sec"
        Me.L_Cost_Price_Sec.Size = New System.Drawing.Size(90, 17)
        Me.L_Cost_Price_Sec.TabIndex = 18671
        Me.L_Cost_Price_Sec.Text = "COST PRICE"
        Me.L_Cost_Price_Sec.Visible = False
        '
        'T_Selling_Price_Sec
        '
        Me.T_Selling_Price_Sec.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Sec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_Price_Sec.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Sec.Location = New System.Drawing.Point(137, 80)
        Me.T_Selling_Price_Sec.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Selling_Price_Sec.Name = "T_Selling_Price_Sec"
        Me.T_Selling_Price_Sec.Size = New System.Drawing.Size(106, 26)
        Me.T_Selling_Price_Sec.TabIndex = 18668
        Me.T_Selling_Price_Sec.Visible = False
        '
        'L_Selling_Price_Sec
        '
        Me.L_Selling_Price_Sec.AutoSize = True
        Me.L_Selling_Price_Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Selling_Price_Sec.ForeColor = System.Drawing.Color.Black
        Me.L_Selling_Price_Sec.Location = New System.Drawing.Point(135, 61)
        Me.L_Selling_Price_Sec.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Selling_Price_Sec.Name = "L_Selling_Price_Sec"
        Me.L_Selling_Price_Sec.Size = New System.Drawing.Size(110, 17)
        Me.L_Selling_Price_Sec.TabIndex = 18669
        Me.L_Selling_Price_Sec.Text = "SELLING PRICE"
        Me.L_Selling_Price_Sec.Visible = False
        '
        'T_Discount
        '
        Me.T_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Discount.Location = New System.Drawing.Point(256, 24)
        Me.T_Discount.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Discount.Name = "T_Discount"
        Me.T_Discount.Size = New System.Drawing.Size(106, 26)
        Me.T_Discount.TabIndex = 18666
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(253, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 17)
        Me.Label1.TabIndex = 18667
        Me.Label1.Text = "Discount %"
        '
        'T_S_EXT_NUMBER
        '
        Me.T_S_EXT_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_EXT_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_EXT_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_EXT_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_EXT_NUMBER.Location = New System.Drawing.Point(137, 24)
        Me.T_S_EXT_NUMBER.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_EXT_NUMBER.Name = "T_S_EXT_NUMBER"
        Me.T_S_EXT_NUMBER.Size = New System.Drawing.Size(106, 26)
        Me.T_S_EXT_NUMBER.TabIndex = 18664
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(134, 4)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 17)
        Me.Label10.TabIndex = 18665
        Me.Label10.Text = "EXTERNAL REF#"
        '
        'T_Cost_Price
        '
        Me.T_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price.Location = New System.Drawing.Point(7, 136)
        Me.T_Cost_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Cost_Price.Name = "T_Cost_Price"
        Me.T_Cost_Price.Size = New System.Drawing.Size(106, 26)
        Me.T_Cost_Price.TabIndex = 18662
        '
        'L_Cost_Price_Main
        '
        Me.L_Cost_Price_Main.AutoSize = True
        Me.L_Cost_Price_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Cost_Price_Main.ForeColor = System.Drawing.Color.Black
        Me.L_Cost_Price_Main.Location = New System.Drawing.Point(10, 116)
        Me.L_Cost_Price_Main.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Cost_Price_Main.Name = "L_Cost_Price_Main"
        Me.L_Cost_Price_Main.Size = New System.Drawing.Size(90, 17)
        Me.L_Cost_Price_Main.TabIndex = 18663
        Me.L_Cost_Price_Main.Text = "COST PRICE"
        '
        'B_PRINT_DATA_SHEET
        '
        Me.B_PRINT_DATA_SHEET.BackColor = System.Drawing.Color.Gray
        Me.B_PRINT_DATA_SHEET.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_PRINT_DATA_SHEET.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_PRINT_DATA_SHEET.FlatAppearance.BorderSize = 0
        Me.B_PRINT_DATA_SHEET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PRINT_DATA_SHEET.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_PRINT_DATA_SHEET.ForeColor = System.Drawing.Color.White
        Me.B_PRINT_DATA_SHEET.Location = New System.Drawing.Point(203, 344)
        Me.B_PRINT_DATA_SHEET.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_PRINT_DATA_SHEET.Name = "B_PRINT_DATA_SHEET"
        Me.B_PRINT_DATA_SHEET.Size = New System.Drawing.Size(143, 31)
        Me.B_PRINT_DATA_SHEET.TabIndex = 18661
        Me.B_PRINT_DATA_SHEET.Text = "PRINT DATA SHEET"
        Me.B_PRINT_DATA_SHEET.UseVisualStyleBackColor = False
        '
        'T_DETAILS
        '
        Me.T_DETAILS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DETAILS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DETAILS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DETAILS.ForeColor = System.Drawing.Color.Black
        Me.T_DETAILS.Location = New System.Drawing.Point(8, 423)
        Me.T_DETAILS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_DETAILS.Multiline = True
        Me.T_DETAILS.Name = "T_DETAILS"
        Me.T_DETAILS.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.T_DETAILS.Size = New System.Drawing.Size(354, 126)
        Me.T_DETAILS.TabIndex = 18655
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Barcode.FlatAppearance.BorderSize = 0
        Me.B_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Print_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Print_Barcode.Location = New System.Drawing.Point(203, 307)
        Me.B_Print_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Size = New System.Drawing.Size(143, 31)
        Me.B_Print_Barcode.TabIndex = 18660
        Me.B_Print_Barcode.Text = "PRINT BARCODE"
        Me.B_Print_Barcode.UseVisualStyleBackColor = False
        '
        'L_PRICE_VALIDITY
        '
        Me.L_PRICE_VALIDITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.L_PRICE_VALIDITY.ForeColor = System.Drawing.Color.ForestGreen
        Me.L_PRICE_VALIDITY.Location = New System.Drawing.Point(169, 217)
        Me.L_PRICE_VALIDITY.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_PRICE_VALIDITY.Name = "L_PRICE_VALIDITY"
        Me.L_PRICE_VALIDITY.Size = New System.Drawing.Size(178, 40)
        Me.L_PRICE_VALIDITY.TabIndex = 18659
        Me.L_PRICE_VALIDITY.Text = "PRICE CHECK"
        '
        'T_Check_Selling_Price
        '
        Me.T_Check_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Check_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Check_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Check_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Check_Selling_Price.Location = New System.Drawing.Point(8, 233)
        Me.T_Check_Selling_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Check_Selling_Price.Name = "T_Check_Selling_Price"
        Me.T_Check_Selling_Price.Size = New System.Drawing.Size(160, 26)
        Me.T_Check_Selling_Price.TabIndex = 18657
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(5, 214)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 17)
        Me.Label9.TabIndex = 18658
        Me.Label9.Text = "CHECK SELLING PRICE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 404)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 17)
        Me.Label6.TabIndex = 18656
        Me.Label6.Text = "DETAILS"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(286, 136)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(23, 26)
        Me.T_QTY.TabIndex = 18653
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(281, 116)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 17)
        Me.Label4.TabIndex = 18654
        Me.Label4.Text = "QTY"
        '
        'BP_utton2
        '
        Me.BP_utton2.BackColor = System.Drawing.Color.Transparent
        Me.BP_utton2.BackgroundImage = CType(resources.GetObject("BP_utton2.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BP_utton2.FlatAppearance.BorderSize = 0
        Me.BP_utton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.BP_utton2.ForeColor = System.Drawing.Color.White
        Me.BP_utton2.Location = New System.Drawing.Point(286, 260)
        Me.BP_utton2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_utton2.Name = "BP_utton2"
        Me.BP_utton2.Size = New System.Drawing.Size(60, 45)
        Me.BP_utton2.TabIndex = 18652
        Me.BP_utton2.UseVisualStyleBackColor = False
        '
        'BP_utton1
        '
        Me.BP_utton1.BackColor = System.Drawing.Color.Transparent
        Me.BP_utton1.BackgroundImage = CType(resources.GetObject("BP_utton1.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.BP_utton1.FlatAppearance.BorderSize = 0
        Me.BP_utton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.BP_utton1.ForeColor = System.Drawing.Color.White
        Me.BP_utton1.Location = New System.Drawing.Point(206, 260)
        Me.BP_utton1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_utton1.Name = "BP_utton1"
        Me.BP_utton1.Size = New System.Drawing.Size(60, 45)
        Me.BP_utton1.TabIndex = 18651
        Me.BP_utton1.UseVisualStyleBackColor = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(8, 260)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(159, 115)
        Me.PB_Gallery1.TabIndex = 18650
        Me.PB_Gallery1.TabStop = False
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(5, 186)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(238, 26)
        Me.T_Description.TabIndex = 18648
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 167)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 17)
        Me.Label3.TabIndex = 18649
        Me.Label3.Text = "DESCRIPTION"
        '
        'T_Warehouse
        '
        Me.T_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Warehouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.T_Warehouse.Location = New System.Drawing.Point(256, 186)
        Me.T_Warehouse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Warehouse.Name = "T_Warehouse"
        Me.T_Warehouse.Size = New System.Drawing.Size(106, 26)
        Me.T_Warehouse.TabIndex = 18646
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(254, 167)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 17)
        Me.Label2.TabIndex = 18647
        Me.Label2.Text = "WAREHOUSE"
        '
        'B_CLR
        '
        Me.B_CLR.BackColor = System.Drawing.Color.Gray
        Me.B_CLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLR.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CLR.FlatAppearance.BorderSize = 0
        Me.B_CLR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_CLR.ForeColor = System.Drawing.Color.White
        Me.B_CLR.Location = New System.Drawing.Point(203, 381)
        Me.B_CLR.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_CLR.Name = "B_CLR"
        Me.B_CLR.Size = New System.Drawing.Size(143, 31)
        Me.B_CLR.TabIndex = 18645
        Me.B_CLR.Text = "CLEAR"
        Me.B_CLR.UseVisualStyleBackColor = False
        '
        'T_Selling_Price
        '
        Me.T_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price.Location = New System.Drawing.Point(138, 136)
        Me.T_Selling_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Selling_Price.Name = "T_Selling_Price"
        Me.T_Selling_Price.Size = New System.Drawing.Size(106, 26)
        Me.T_Selling_Price.TabIndex = 13
        '
        'L_Selling_Price_Main
        '
        Me.L_Selling_Price_Main.AutoSize = True
        Me.L_Selling_Price_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Selling_Price_Main.ForeColor = System.Drawing.Color.Black
        Me.L_Selling_Price_Main.Location = New System.Drawing.Point(136, 116)
        Me.L_Selling_Price_Main.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Selling_Price_Main.Name = "L_Selling_Price_Main"
        Me.L_Selling_Price_Main.Size = New System.Drawing.Size(110, 17)
        Me.L_Selling_Price_Main.TabIndex = 1940
        Me.L_Selling_Price_Main.Text = "SELLING PRICE"
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(8, 24)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(96, 26)
        Me.T_S_REF_NUMBER.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(4, 5)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 17)
        Me.Label23.TabIndex = 1936
        Me.Label23.Text = "BARCODE"
        '
        'P_Check_Status
        '
        Me.P_Check_Status.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Check_Status.Controls.Add(Me.L_New_Orders)
        Me.P_Check_Status.Controls.Add(Me.L_Anniversary)
        Me.P_Check_Status.Controls.Add(Me.L_Scheduled_Messages)
        Me.P_Check_Status.Controls.Add(Me.B_Main_Detailed_Search)
        Me.P_Check_Status.Controls.Add(Me.BP_Object_Detection)
        Me.P_Check_Status.Controls.Add(Me.L_Payment_Reminders)
        Me.P_Check_Status.Controls.Add(Me.L_Birthday)
        Me.P_Check_Status.Controls.Add(Me.L_Connection)
        Me.P_Check_Status.Controls.Add(Me.L_Pending_SMS)
        Me.P_Check_Status.Controls.Add(Me.L_Open_Orders)
        Me.P_Check_Status.Controls.Add(Me.T_CLOCK)
        Me.P_Check_Status.Controls.Add(Me.B_Check_Selling_Price)
        Me.P_Check_Status.Controls.Add(Me.B_Chec_Order_Status)
        Me.P_Check_Status.Controls.Add(Me.BP_Refresh)
        Me.P_Check_Status.Location = New System.Drawing.Point(0, 50)
        Me.P_Check_Status.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P_Check_Status.Name = "P_Check_Status"
        Me.P_Check_Status.Size = New System.Drawing.Size(372, 178)
        Me.P_Check_Status.TabIndex = 2013
        '
        'L_New_Orders
        '
        Me.L_New_Orders.AutoSize = True
        Me.L_New_Orders.BackColor = System.Drawing.Color.White
        Me.L_New_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_New_Orders.ForeColor = System.Drawing.Color.Black
        Me.L_New_Orders.Location = New System.Drawing.Point(196, 72)
        Me.L_New_Orders.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_New_Orders.Name = "L_New_Orders"
        Me.L_New_Orders.Size = New System.Drawing.Size(87, 17)
        Me.L_New_Orders.TabIndex = 18784
        Me.L_New_Orders.Text = "New Orders:"
        Me.L_New_Orders.Visible = False
        '
        'L_Anniversary
        '
        Me.L_Anniversary.AutoSize = True
        Me.L_Anniversary.BackColor = System.Drawing.Color.White
        Me.L_Anniversary.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Anniversary.ForeColor = System.Drawing.Color.Black
        Me.L_Anniversary.Location = New System.Drawing.Point(10, 71)
        Me.L_Anniversary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Anniversary.Name = "L_Anniversary"
        Me.L_Anniversary.Size = New System.Drawing.Size(91, 17)
        Me.L_Anniversary.TabIndex = 18783
        Me.L_Anniversary.Text = "Anniversary :"
        '
        'L_Scheduled_Messages
        '
        Me.L_Scheduled_Messages.AutoSize = True
        Me.L_Scheduled_Messages.BackColor = System.Drawing.Color.White
        Me.L_Scheduled_Messages.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Scheduled_Messages.ForeColor = System.Drawing.Color.Black
        Me.L_Scheduled_Messages.Location = New System.Drawing.Point(196, 11)
        Me.L_Scheduled_Messages.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Scheduled_Messages.Name = "L_Scheduled_Messages"
        Me.L_Scheduled_Messages.Size = New System.Drawing.Size(114, 17)
        Me.L_Scheduled_Messages.TabIndex = 18782
        Me.L_Scheduled_Messages.Text = "Scheduled MSG:"
        '
        'B_Main_Detailed_Search
        '
        Me.B_Main_Detailed_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Main_Detailed_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Main_Detailed_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Main_Detailed_Search.FlatAppearance.BorderSize = 0
        Me.B_Main_Detailed_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Main_Detailed_Search.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Main_Detailed_Search.ForeColor = System.Drawing.Color.White
        Me.B_Main_Detailed_Search.Location = New System.Drawing.Point(226, 141)
        Me.B_Main_Detailed_Search.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Main_Detailed_Search.Name = "B_Main_Detailed_Search"
        Me.B_Main_Detailed_Search.Size = New System.Drawing.Size(140, 31)
        Me.B_Main_Detailed_Search.TabIndex = 18781
        Me.B_Main_Detailed_Search.Text = "DETAILED SEARCH"
        Me.B_Main_Detailed_Search.UseVisualStyleBackColor = False
        '
        'BP_Object_Detection
        '
        Me.BP_Object_Detection.BackgroundImage = CType(resources.GetObject("BP_Object_Detection.BackgroundImage"), System.Drawing.Image)
        Me.BP_Object_Detection.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Object_Detection.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Object_Detection.FlatAppearance.BorderSize = 0
        Me.BP_Object_Detection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Object_Detection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Object_Detection.ForeColor = System.Drawing.Color.Black
        Me.BP_Object_Detection.Location = New System.Drawing.Point(150, 109)
        Me.BP_Object_Detection.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Object_Detection.Name = "BP_Object_Detection"
        Me.BP_Object_Detection.Size = New System.Drawing.Size(61, 52)
        Me.BP_Object_Detection.TabIndex = 18780
        Me.BP_Object_Detection.UseVisualStyleBackColor = True
        Me.BP_Object_Detection.Visible = False
        '
        'L_Payment_Reminders
        '
        Me.L_Payment_Reminders.AutoSize = True
        Me.L_Payment_Reminders.BackColor = System.Drawing.Color.White
        Me.L_Payment_Reminders.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Payment_Reminders.ForeColor = System.Drawing.Color.Black
        Me.L_Payment_Reminders.Location = New System.Drawing.Point(196, 51)
        Me.L_Payment_Reminders.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Payment_Reminders.Name = "L_Payment_Reminders"
        Me.L_Payment_Reminders.Size = New System.Drawing.Size(139, 17)
        Me.L_Payment_Reminders.TabIndex = 2018
        Me.L_Payment_Reminders.Text = "Payment Reminders:"
        '
        'L_Birthday
        '
        Me.L_Birthday.AutoSize = True
        Me.L_Birthday.BackColor = System.Drawing.Color.White
        Me.L_Birthday.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Birthday.ForeColor = System.Drawing.Color.Black
        Me.L_Birthday.Location = New System.Drawing.Point(12, 50)
        Me.L_Birthday.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Birthday.Name = "L_Birthday"
        Me.L_Birthday.Size = New System.Drawing.Size(71, 17)
        Me.L_Birthday.TabIndex = 2017
        Me.L_Birthday.Text = "Birthdays:"
        '
        'L_Connection
        '
        Me.L_Connection.AutoSize = True
        Me.L_Connection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.L_Connection.ForeColor = System.Drawing.Color.Black
        Me.L_Connection.Location = New System.Drawing.Point(13, 149)
        Me.L_Connection.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Connection.Name = "L_Connection"
        Me.L_Connection.Size = New System.Drawing.Size(82, 15)
        Me.L_Connection.TabIndex = 2016
        Me.L_Connection.Text = "CONNECTED"
        Me.L_Connection.Visible = False
        '
        'L_Pending_SMS
        '
        Me.L_Pending_SMS.AutoSize = True
        Me.L_Pending_SMS.BackColor = System.Drawing.Color.White
        Me.L_Pending_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Pending_SMS.ForeColor = System.Drawing.Color.Black
        Me.L_Pending_SMS.Location = New System.Drawing.Point(196, 32)
        Me.L_Pending_SMS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Pending_SMS.Name = "L_Pending_SMS"
        Me.L_Pending_SMS.Size = New System.Drawing.Size(97, 17)
        Me.L_Pending_SMS.TabIndex = 2015
        Me.L_Pending_SMS.Text = "Pending SMS:"
        '
        'L_Open_Orders
        '
        Me.L_Open_Orders.AutoSize = True
        Me.L_Open_Orders.BackColor = System.Drawing.Color.White
        Me.L_Open_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Open_Orders.ForeColor = System.Drawing.Color.Black
        Me.L_Open_Orders.Location = New System.Drawing.Point(12, 29)
        Me.L_Open_Orders.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Open_Orders.Name = "L_Open_Orders"
        Me.L_Open_Orders.Size = New System.Drawing.Size(95, 17)
        Me.L_Open_Orders.TabIndex = 2014
        Me.L_Open_Orders.Text = "Open Orders:"
        '
        'T_CLOCK
        '
        Me.T_CLOCK.BackColor = System.Drawing.Color.White
        Me.T_CLOCK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_CLOCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.T_CLOCK.ForeColor = System.Drawing.Color.Black
        Me.T_CLOCK.Location = New System.Drawing.Point(8, 3)
        Me.T_CLOCK.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_CLOCK.Multiline = True
        Me.T_CLOCK.Name = "T_CLOCK"
        Me.T_CLOCK.Size = New System.Drawing.Size(176, 23)
        Me.T_CLOCK.TabIndex = 2013
        '
        'B_Check_Selling_Price
        '
        Me.B_Check_Selling_Price.BackColor = System.Drawing.Color.Gray
        Me.B_Check_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Check_Selling_Price.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Check_Selling_Price.FlatAppearance.BorderSize = 0
        Me.B_Check_Selling_Price.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_Selling_Price.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.B_Check_Selling_Price.Location = New System.Drawing.Point(226, 99)
        Me.B_Check_Selling_Price.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Check_Selling_Price.Name = "B_Check_Selling_Price"
        Me.B_Check_Selling_Price.Size = New System.Drawing.Size(140, 35)
        Me.B_Check_Selling_Price.TabIndex = 2012
        Me.B_Check_Selling_Price.Text = "CHECK INVENTORY ITEM"
        Me.B_Check_Selling_Price.UseVisualStyleBackColor = False
        '
        'B_Chec_Order_Status
        '
        Me.B_Chec_Order_Status.BackColor = System.Drawing.Color.Gray
        Me.B_Chec_Order_Status.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Chec_Order_Status.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Chec_Order_Status.FlatAppearance.BorderSize = 0
        Me.B_Chec_Order_Status.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Chec_Order_Status.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Chec_Order_Status.ForeColor = System.Drawing.Color.White
        Me.B_Chec_Order_Status.Location = New System.Drawing.Point(3, 100)
        Me.B_Chec_Order_Status.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Chec_Order_Status.Name = "B_Chec_Order_Status"
        Me.B_Chec_Order_Status.Size = New System.Drawing.Size(140, 35)
        Me.B_Chec_Order_Status.TabIndex = 2011
        Me.B_Chec_Order_Status.Text = "CHECK REPAIR ORDER"
        Me.B_Chec_Order_Status.UseVisualStyleBackColor = False
        '
        'BP_Refresh
        '
        Me.BP_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.BP_Refresh.BackgroundImage = CType(resources.GetObject("BP_Refresh.BackgroundImage"), System.Drawing.Image)
        Me.BP_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Refresh.FlatAppearance.BorderSize = 0
        Me.BP_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Refresh.ForeColor = System.Drawing.Color.Black
        Me.BP_Refresh.Location = New System.Drawing.Point(331, 5)
        Me.BP_Refresh.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Size = New System.Drawing.Size(38, 41)
        Me.BP_Refresh.TabIndex = 18779
        Me.BP_Refresh.UseVisualStyleBackColor = False
        '
        'B_Check_Status
        '
        Me.B_Check_Status.BackColor = System.Drawing.Color.Gray
        Me.B_Check_Status.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Check_Status.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Check_Status.FlatAppearance.BorderSize = 0
        Me.B_Check_Status.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_Status.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_Status.ForeColor = System.Drawing.Color.White
        Me.B_Check_Status.Location = New System.Drawing.Point(0, 0)
        Me.B_Check_Status.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Check_Status.Name = "B_Check_Status"
        Me.B_Check_Status.Size = New System.Drawing.Size(373, 44)
        Me.B_Check_Status.TabIndex = 2012
        Me.B_Check_Status.Text = "CHECK STATUS"
        Me.B_Check_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_Check_Status.UseVisualStyleBackColor = False
        '
        'P4
        '
        Me.P4.Controls.Add(Me.B_Manufacturing)
        Me.P4.Controls.Add(Me.B_Special_Orders_Reports)
        Me.P4.Controls.Add(Me.B_Special_Orders_Management)
        Me.P4.Controls.Add(Me.B_Settings)
        Me.P4.Controls.Add(Me.B_Polish)
        Me.P4.Controls.Add(Me.B_Polish_Pending_Orders)
        Me.P4.Controls.Add(Me.B_Factory_Operations)
        Me.P4.Dock = System.Windows.Forms.DockStyle.Top
        Me.P4.Location = New System.Drawing.Point(0, 387)
        Me.P4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(419, 49)
        Me.P4.TabIndex = 2045
        '
        'B_Manufacturing
        '
        Me.B_Manufacturing.BackColor = System.Drawing.Color.Gray
        Me.B_Manufacturing.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Manufacturing.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Manufacturing.FlatAppearance.BorderSize = 0
        Me.B_Manufacturing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Manufacturing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Manufacturing.ForeColor = System.Drawing.Color.White
        Me.B_Manufacturing.Location = New System.Drawing.Point(0, 202)
        Me.B_Manufacturing.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Manufacturing.Name = "B_Manufacturing"
        Me.B_Manufacturing.Size = New System.Drawing.Size(373, 32)
        Me.B_Manufacturing.TabIndex = 2045
        Me.B_Manufacturing.Text = "Manufacturing Management"
        Me.B_Manufacturing.UseVisualStyleBackColor = False
        '
        'B_Special_Orders_Reports
        '
        Me.B_Special_Orders_Reports.BackColor = System.Drawing.Color.Gray
        Me.B_Special_Orders_Reports.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Special_Orders_Reports.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Special_Orders_Reports.FlatAppearance.BorderSize = 0
        Me.B_Special_Orders_Reports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Special_Orders_Reports.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Special_Orders_Reports.ForeColor = System.Drawing.Color.White
        Me.B_Special_Orders_Reports.Location = New System.Drawing.Point(0, 171)
        Me.B_Special_Orders_Reports.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Special_Orders_Reports.Name = "B_Special_Orders_Reports"
        Me.B_Special_Orders_Reports.Size = New System.Drawing.Size(373, 32)
        Me.B_Special_Orders_Reports.TabIndex = 2044
        Me.B_Special_Orders_Reports.Text = "Special Orders Report"
        Me.B_Special_Orders_Reports.UseVisualStyleBackColor = False
        '
        'B_Special_Orders_Management
        '
        Me.B_Special_Orders_Management.BackColor = System.Drawing.Color.Gray
        Me.B_Special_Orders_Management.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Special_Orders_Management.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Special_Orders_Management.FlatAppearance.BorderSize = 0
        Me.B_Special_Orders_Management.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Special_Orders_Management.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Special_Orders_Management.ForeColor = System.Drawing.Color.White
        Me.B_Special_Orders_Management.Location = New System.Drawing.Point(0, 139)
        Me.B_Special_Orders_Management.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Special_Orders_Management.Name = "B_Special_Orders_Management"
        Me.B_Special_Orders_Management.Size = New System.Drawing.Size(373, 32)
        Me.B_Special_Orders_Management.TabIndex = 2043
        Me.B_Special_Orders_Management.Text = "Special Orders Management"
        Me.B_Special_Orders_Management.UseVisualStyleBackColor = False
        '
        'B_Settings
        '
        Me.B_Settings.BackColor = System.Drawing.Color.Gray
        Me.B_Settings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Settings.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Settings.FlatAppearance.BorderSize = 0
        Me.B_Settings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Settings.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Settings.ForeColor = System.Drawing.Color.White
        Me.B_Settings.Location = New System.Drawing.Point(0, 107)
        Me.B_Settings.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Settings.Name = "B_Settings"
        Me.B_Settings.Size = New System.Drawing.Size(373, 32)
        Me.B_Settings.TabIndex = 2041
        Me.B_Settings.Text = "SETTINGS MANAGEMENT"
        Me.B_Settings.UseVisualStyleBackColor = False
        '
        'B_Polish
        '
        Me.B_Polish.BackColor = System.Drawing.Color.Gray
        Me.B_Polish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Polish.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Polish.FlatAppearance.BorderSize = 0
        Me.B_Polish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Polish.ForeColor = System.Drawing.Color.White
        Me.B_Polish.Location = New System.Drawing.Point(0, 44)
        Me.B_Polish.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Polish.Name = "B_Polish"
        Me.B_Polish.Size = New System.Drawing.Size(373, 32)
        Me.B_Polish.TabIndex = 2039
        Me.B_Polish.Text = "POLISH MANAGEMENT"
        Me.B_Polish.UseVisualStyleBackColor = False
        '
        'B_Polish_Pending_Orders
        '
        Me.B_Polish_Pending_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Polish_Pending_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Polish_Pending_Orders.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Polish_Pending_Orders.FlatAppearance.BorderSize = 0
        Me.B_Polish_Pending_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Polish_Pending_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Polish_Pending_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Polish_Pending_Orders.Location = New System.Drawing.Point(0, 76)
        Me.B_Polish_Pending_Orders.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Polish_Pending_Orders.Name = "B_Polish_Pending_Orders"
        Me.B_Polish_Pending_Orders.Size = New System.Drawing.Size(373, 32)
        Me.B_Polish_Pending_Orders.TabIndex = 2038
        Me.B_Polish_Pending_Orders.Text = "POLISH PENDING ORDERS"
        Me.B_Polish_Pending_Orders.UseVisualStyleBackColor = False
        '
        'B_Factory_Operations
        '
        Me.B_Factory_Operations.BackColor = System.Drawing.Color.Gray
        Me.B_Factory_Operations.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Factory_Operations.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Factory_Operations.FlatAppearance.BorderSize = 0
        Me.B_Factory_Operations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Factory_Operations.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Factory_Operations.ForeColor = System.Drawing.Color.White
        Me.B_Factory_Operations.Location = New System.Drawing.Point(0, 0)
        Me.B_Factory_Operations.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Factory_Operations.Name = "B_Factory_Operations"
        Me.B_Factory_Operations.Size = New System.Drawing.Size(373, 44)
        Me.B_Factory_Operations.TabIndex = 2012
        Me.B_Factory_Operations.Text = "FACTORY OPERATIONS"
        Me.B_Factory_Operations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_Factory_Operations.UseVisualStyleBackColor = False
        '
        'P3
        '
        Me.P3.Controls.Add(Me.B_Expense)
        Me.P3.Controls.Add(Me.Button3)
        Me.P3.Controls.Add(Me.B_Online_Orders)
        Me.P3.Controls.Add(Me.B_Other_Operations)
        Me.P3.Controls.Add(Me.B_Remodels)
        Me.P3.Controls.Add(Me.B_Gold_Purchase)
        Me.P3.Controls.Add(Me.B_Production_Orders)
        Me.P3.Controls.Add(Me.B_Repair_Orders)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Top
        Me.P3.Location = New System.Drawing.Point(0, 216)
        Me.P3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(419, 171)
        Me.P3.TabIndex = 2033
        '
        'B_Expense
        '
        Me.B_Expense.BackColor = System.Drawing.Color.Gray
        Me.B_Expense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Expense.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Expense.FlatAppearance.BorderSize = 0
        Me.B_Expense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Expense.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Expense.ForeColor = System.Drawing.Color.White
        Me.B_Expense.Location = New System.Drawing.Point(0, 222)
        Me.B_Expense.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Expense.Name = "B_Expense"
        Me.B_Expense.Size = New System.Drawing.Size(373, 32)
        Me.B_Expense.TabIndex = 2043
        Me.B_Expense.Text = "NEW EXPENSE"
        Me.B_Expense.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(0, 191)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(373, 32)
        Me.Button3.TabIndex = 2042
        Me.Button3.Text = "MANUFACTURING ORDER"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'B_Online_Orders
        '
        Me.B_Online_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Online_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Online_Orders.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Online_Orders.FlatAppearance.BorderSize = 0
        Me.B_Online_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Online_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Online_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Online_Orders.Location = New System.Drawing.Point(0, 160)
        Me.B_Online_Orders.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Online_Orders.Name = "B_Online_Orders"
        Me.B_Online_Orders.Size = New System.Drawing.Size(373, 32)
        Me.B_Online_Orders.TabIndex = 2041
        Me.B_Online_Orders.Text = "ONLINE ORDERS"
        Me.B_Online_Orders.UseVisualStyleBackColor = False
        '
        'B_Other_Operations
        '
        Me.B_Other_Operations.BackColor = System.Drawing.Color.Gray
        Me.B_Other_Operations.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Other_Operations.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Other_Operations.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Other_Operations.FlatAppearance.BorderSize = 0
        Me.B_Other_Operations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Other_Operations.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Other_Operations.ForeColor = System.Drawing.Color.White
        Me.B_Other_Operations.Location = New System.Drawing.Point(0, 0)
        Me.B_Other_Operations.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Other_Operations.Name = "B_Other_Operations"
        Me.B_Other_Operations.Size = New System.Drawing.Size(373, 41)
        Me.B_Other_Operations.TabIndex = 2012
        Me.B_Other_Operations.Text = "Other Operations"
        Me.B_Other_Operations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_Other_Operations.UseVisualStyleBackColor = True
        '
        'B_Remodels
        '
        Me.B_Remodels.BackColor = System.Drawing.Color.Gray
        Me.B_Remodels.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Remodels.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Remodels.FlatAppearance.BorderSize = 0
        Me.B_Remodels.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Remodels.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Remodels.ForeColor = System.Drawing.Color.White
        Me.B_Remodels.Location = New System.Drawing.Point(0, 97)
        Me.B_Remodels.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Remodels.Name = "B_Remodels"
        Me.B_Remodels.Size = New System.Drawing.Size(373, 32)
        Me.B_Remodels.TabIndex = 2040
        Me.B_Remodels.Text = "REMODEL"
        Me.B_Remodels.UseVisualStyleBackColor = False
        '
        'B_Gold_Purchase
        '
        Me.B_Gold_Purchase.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Purchase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Purchase.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_Gold_Purchase.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Gold_Purchase.FlatAppearance.BorderSize = 0
        Me.B_Gold_Purchase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Purchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Gold_Purchase.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Purchase.Location = New System.Drawing.Point(0, 36)
        Me.B_Gold_Purchase.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Gold_Purchase.Name = "B_Gold_Purchase"
        Me.B_Gold_Purchase.Size = New System.Drawing.Size(373, 32)
        Me.B_Gold_Purchase.TabIndex = 2037
        Me.B_Gold_Purchase.Text = "GOLD PURCHASE"
        Me.B_Gold_Purchase.UseVisualStyleBackColor = True
        '
        'B_Production_Orders
        '
        Me.B_Production_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Production_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Production_Orders.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Production_Orders.FlatAppearance.BorderSize = 0
        Me.B_Production_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Production_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Production_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Production_Orders.Location = New System.Drawing.Point(0, 128)
        Me.B_Production_Orders.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Production_Orders.Name = "B_Production_Orders"
        Me.B_Production_Orders.Size = New System.Drawing.Size(373, 32)
        Me.B_Production_Orders.TabIndex = 2036
        Me.B_Production_Orders.Text = "PRODUCTION"
        Me.B_Production_Orders.UseVisualStyleBackColor = False
        '
        'B_Repair_Orders
        '
        Me.B_Repair_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Repair_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Repair_Orders.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Repair_Orders.FlatAppearance.BorderSize = 0
        Me.B_Repair_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Repair_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.B_Repair_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Repair_Orders.Location = New System.Drawing.Point(0, 66)
        Me.B_Repair_Orders.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Repair_Orders.Name = "B_Repair_Orders"
        Me.B_Repair_Orders.Size = New System.Drawing.Size(373, 32)
        Me.B_Repair_Orders.TabIndex = 2035
        Me.B_Repair_Orders.Text = "REPAIRS / CUSTOM ORDERS"
        Me.B_Repair_Orders.UseVisualStyleBackColor = False
        '
        'P2
        '
        Me.P2.Controls.Add(Me.B_WHOLESALES_RV)
        Me.P2.Controls.Add(Me.B_Expense_Payment_Voucher)
        Me.P2.Controls.Add(Me.B_Supplier_Payment_Voucher)
        Me.P2.Controls.Add(Me.B_Client_Payment_Voucher)
        Me.P2.Controls.Add(Me.B_Client_Receipt_Voucher)
        Me.P2.Controls.Add(Me.B_Cash_Management)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 168)
        Me.P2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(419, 48)
        Me.P2.TabIndex = 2032
        '
        'B_WHOLESALES_RV
        '
        Me.B_WHOLESALES_RV.BackColor = System.Drawing.Color.Gray
        Me.B_WHOLESALES_RV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_WHOLESALES_RV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_WHOLESALES_RV.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_WHOLESALES_RV.FlatAppearance.BorderSize = 0
        Me.B_WHOLESALES_RV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_WHOLESALES_RV.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_WHOLESALES_RV.ForeColor = System.Drawing.Color.White
        Me.B_WHOLESALES_RV.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.B_WHOLESALES_RV.Location = New System.Drawing.Point(0, 175)
        Me.B_WHOLESALES_RV.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_WHOLESALES_RV.Name = "B_WHOLESALES_RV"
        Me.B_WHOLESALES_RV.Size = New System.Drawing.Size(373, 32)
        Me.B_WHOLESALES_RV.TabIndex = 2029
        Me.B_WHOLESALES_RV.Text = "WHOLESALE RECEIPT VOUCHER"
    End Sub

End Class
