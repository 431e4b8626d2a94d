<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Sales_Simulation_Prices
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Sales_Simulation_Prices))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Setting_A20 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Setting_05 = New System.Windows.Forms.TextBox()
        Me.T_Setting_20 = New System.Windows.Forms.TextBox()
        Me.T_Setting_15 = New System.Windows.Forms.TextBox()
        Me.T_Setting_10 = New System.Windows.Forms.TextBox()
        Me.T_Setting_07 = New System.Windows.Forms.TextBox()
        Me.T_Setting_02 = New System.Windows.Forms.TextBox()
        Me.B_SAVE = New System.Windows.Forms.Button()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Gold_Platinum = New System.Windows.Forms.TextBox()
        Me.T_Gold_18PRG = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Gold_18WG = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Gold_9PRG = New System.Windows.Forms.TextBox()
        Me.T_Gold_18YG = New System.Windows.Forms.TextBox()
        Me.T_Gold_14WG = New System.Windows.Forms.TextBox()
        Me.T_Gold_14YG = New System.Windows.Forms.TextBox()
        Me.T_Gold_9WG = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Gold_9YG = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Labor_Hours = New System.Windows.Forms.TextBox()
        Me.T_CAD = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Gold_Gram = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(632, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(165, 20)
        Me.Label7.TabIndex = 185
        Me.Label7.Text = "SETTINGS PRICES"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1103, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 20)
        Me.Label8.TabIndex = 186
        Me.Label8.Text = "GOLD PRICES"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(422, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 24)
        Me.Label11.TabIndex = 191
        Me.Label11.Text = "Under 0.07ct" & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(421, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 24)
        Me.Label12.TabIndex = 192
        Me.Label12.Text = "Under 0.20ct"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(421, 177)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 24)
        Me.Label13.TabIndex = 193
        Me.Label13.Text = "Under 0.50ct"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(421, 220)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 24)
        Me.Label14.TabIndex = 194
        Me.Label14.Text = "Under 1.0ct"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(421, 266)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 24)
        Me.Label15.TabIndex = 196
        Me.Label15.Text = "Under 1.50ct"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(421, 307)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(95, 24)
        Me.Label16.TabIndex = 195
        Me.Label16.Text = "Under 2.0ct"
        '
        'T_Setting_A20
        '
        Me.T_Setting_A20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_A20.Location = New System.Drawing.Point(628, 352)
        Me.T_Setting_A20.Name = "T_Setting_A20"
        Me.T_Setting_A20.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_A20.TabIndex = 204
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(421, 348)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 24)
        Me.Label17.TabIndex = 197
        Me.Label17.Text = "2.0ct and above"
        '
        'T_Setting_05
        '
        Me.T_Setting_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_05.Location = New System.Drawing.Point(628, 179)
        Me.T_Setting_05.Name = "T_Setting_05"
        Me.T_Setting_05.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_05.TabIndex = 198
        '
        'T_Setting_20
        '
        Me.T_Setting_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_20.Location = New System.Drawing.Point(628, 311)
        Me.T_Setting_20.Name = "T_Setting_20"
        Me.T_Setting_20.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_20.TabIndex = 203
        '
        'T_Setting_15
        '
        Me.T_Setting_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_15.Location = New System.Drawing.Point(628, 268)
        Me.T_Setting_15.Name = "T_Setting_15"
        Me.T_Setting_15.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_15.TabIndex = 202
        '
        'T_Setting_10
        '
        Me.T_Setting_10.AcceptsReturn = True
        Me.T_Setting_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_10.Location = New System.Drawing.Point(628, 220)
        Me.T_Setting_10.Name = "T_Setting_10"
        Me.T_Setting_10.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_10.TabIndex = 201
        '
        'T_Setting_07
        '
        Me.T_Setting_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_07.Location = New System.Drawing.Point(628, 90)
        Me.T_Setting_07.Name = "T_Setting_07"
        Me.T_Setting_07.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_07.TabIndex = 199
        '
        'T_Setting_02
        '
        Me.T_Setting_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_02.Location = New System.Drawing.Point(628, 133)
        Me.T_Setting_02.Name = "T_Setting_02"
        Me.T_Setting_02.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_02.TabIndex = 200
        '
        'B_SAVE
        '
        Me.B_SAVE.BackColor = System.Drawing.Color.Gray
        Me.B_SAVE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SAVE.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_SAVE.FlatAppearance.BorderSize = 0
        Me.B_SAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SAVE.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.B_SAVE.ForeColor = System.Drawing.Color.White
        Me.B_SAVE.Location = New System.Drawing.Point(73, 492)
        Me.B_SAVE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_SAVE.Name = "B_SAVE"
        Me.B_SAVE.Size = New System.Drawing.Size(125, 46)
        Me.B_SAVE.TabIndex = 2041
        Me.B_SAVE.Text = "UPDATE PRICES"
        Me.B_SAVE.UseVisualStyleBackColor = False
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(216, 492)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(125, 46)
        Me.B_Cancel.TabIndex = 2042
        Me.B_Cancel.Text = "CANCEL"
        Me.B_Cancel.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(896, 478)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(79, 24)
        Me.Label33.TabIndex = 2060
        Me.Label33.Text = "Platinum "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(891, 436)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(159, 24)
        Me.Label18.TabIndex = 2059
        Me.Label18.Text = "18ct Pink/Rose Gold"
        '
        'T_Gold_Platinum
        '
        Me.T_Gold_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Platinum.Location = New System.Drawing.Point(1106, 482)
        Me.T_Gold_Platinum.Name = "T_Gold_Platinum"
        Me.T_Gold_Platinum.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_Platinum.TabIndex = 2058
        '
        'T_Gold_18PRG
        '
        Me.T_Gold_18PRG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18PRG.Location = New System.Drawing.Point(1106, 440)
        Me.T_Gold_18PRG.Name = "T_Gold_18PRG"
        Me.T_Gold_18PRG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_18PRG.TabIndex = 2057
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(891, 175)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(117, 24)
        Me.Label25.TabIndex = 2044
        Me.Label25.Text = "9ct White Gold"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(896, 220)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 24)
        Me.Label26.TabIndex = 2045
        Me.Label26.Text = "9ct Pink/Rose Gold"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(891, 264)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(133, 24)
        Me.Label27.TabIndex = 2046
        Me.Label27.Text = "14ct Yellow Gold"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(890, 307)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(126, 24)
        Me.Label29.TabIndex = 2048
        Me.Label29.Text = "14ct White Gold"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(891, 348)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(133, 24)
        Me.Label31.TabIndex = 2047
        Me.Label31.Text = "18ct Yellow Gold"
        '
        'T_Gold_18WG
        '
        Me.T_Gold_18WG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18WG.Location = New System.Drawing.Point(1106, 396)
        Me.T_Gold_18WG.Name = "T_Gold_18WG"
        Me.T_Gold_18WG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_18WG.TabIndex = 2056
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(891, 392)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(126, 24)
        Me.Label32.TabIndex = 2049
        Me.Label32.Text = "18ct White Gold"
        '
        'T_Gold_9PRG
        '
        Me.T_Gold_9PRG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9PRG.Location = New System.Drawing.Point(1106, 222)
        Me.T_Gold_9PRG.Name = "T_Gold_9PRG"
        Me.T_Gold_9PRG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_9PRG.TabIndex = 2050
        '
        'T_Gold_18YG
        '
        Me.T_Gold_18YG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18YG.Location = New System.Drawing.Point(1106, 348)
        Me.T_Gold_18YG.Name = "T_Gold_18YG"
        Me.T_Gold_18YG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_18YG.TabIndex = 2055
        '
        'T_Gold_14WG
        '
        Me.T_Gold_14WG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_14WG.Location = New System.Drawing.Point(1106, 309)
        Me.T_Gold_14WG.Name = "T_Gold_14WG"
        Me.T_Gold_14WG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_14WG.TabIndex = 2054
        '
        'T_Gold_14YG
        '
        Me.T_Gold_14YG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_14YG.Location = New System.Drawing.Point(1106, 268)
        Me.T_Gold_14YG.Name = "T_Gold_14YG"
        Me.T_Gold_14YG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_14YG.TabIndex = 2053
        '
        'T_Gold_9WG
        '
        Me.T_Gold_9WG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9WG.Location = New System.Drawing.Point(1106, 179)
        Me.T_Gold_9WG.Name = "T_Gold_9WG"
        Me.T_Gold_9WG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_9WG.TabIndex = 2052
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(891, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 24)
        Me.Label3.TabIndex = 2061
        Me.Label3.Text = "9ct Yellow Gold" & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'T_Gold_9YG
        '
        Me.T_Gold_9YG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9YG.Location = New System.Drawing.Point(1109, 129)
        Me.T_Gold_9YG.Name = "T_Gold_9YG"
        Me.T_Gold_9YG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_9YG.TabIndex = 2062
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(69, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 24)
        Me.Label6.TabIndex = 2067
        Me.Label6.Text = "CAD :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(69, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 24)
        Me.Label4.TabIndex = 2065
        Me.Label4.Text = "Labor :"
        '
        'T_Labor_Hours
        '
        Me.T_Labor_Hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Hours.Location = New System.Drawing.Point(149, 90)
        Me.T_Labor_Hours.Name = "T_Labor_Hours"
        Me.T_Labor_Hours.Size = New System.Drawing.Size(148, 22)
        Me.T_Labor_Hours.TabIndex = 2063
        '
        'T_CAD
        '
        Me.T_CAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CAD.Location = New System.Drawing.Point(149, 129)
        Me.T_CAD.Name = "T_CAD"
        Me.T_CAD.Size = New System.Drawing.Size(148, 22)
        Me.T_CAD.TabIndex = 2068
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(69, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 20)
        Me.Label1.TabIndex = 2069
        Me.Label1.Text = "LABOR AND CAD PRICES"
        '
        'T_Gold_Gram
        '
        Me.T_Gold_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Gram.Location = New System.Drawing.Point(1108, 86)
        Me.T_Gold_Gram.Name = "T_Gold_Gram"
        Me.T_Gold_Gram.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_Gram.TabIndex = 2071
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(890, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 24)
        Me.Label2.TabIndex = 2070
        Me.Label2.Text = "Gold Gram" & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'Frm_Setup_Sales_Simulation_Prices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1310, 575)
        Me.Controls.Add(Me.T_Gold_Gram)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_CAD)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Labor_Hours)
        Me.Controls.Add(Me.T_Gold_9YG)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_Gold_Platinum)
        Me.Controls.Add(Me.T_Gold_18PRG)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.T_Gold_18WG)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.T_Gold_9PRG)
        Me.Controls.Add(Me.T_Gold_18YG)
        Me.Controls.Add(Me.T_Gold_14WG)
        Me.Controls.Add(Me.T_Gold_14YG)
        Me.Controls.Add(Me.T_Gold_9WG)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.B_SAVE)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_Setting_A20)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T_Setting_05)
        Me.Controls.Add(Me.T_Setting_20)
        Me.Controls.Add(Me.T_Setting_15)
        Me.Controls.Add(Me.T_Setting_10)
        Me.Controls.Add(Me.T_Setting_07)
        Me.Controls.Add(Me.T_Setting_02)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Sales_Simulation_Prices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Sales Simulation Prices"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Setting_A20 As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_Setting_05 As TextBox
    Friend WithEvents T_Setting_20 As TextBox
    Friend WithEvents T_Setting_15 As TextBox
    Friend WithEvents T_Setting_10 As TextBox
    Friend WithEvents T_Setting_07 As TextBox
    Friend WithEvents T_Setting_02 As TextBox
    Friend WithEvents B_SAVE As Button
    Friend WithEvents B_Cancel As Button
    Friend WithEvents Label33 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Gold_Platinum As TextBox
    Friend WithEvents T_Gold_18PRG As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents T_Gold_18WG As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents T_Gold_9PRG As TextBox
    Friend WithEvents T_Gold_18YG As TextBox
    Friend WithEvents T_Gold_14WG As TextBox
    Friend WithEvents T_Gold_14YG As TextBox
    Friend WithEvents T_Gold_9WG As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Gold_9YG As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Labor_Hours As TextBox
    Friend WithEvents T_CAD As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Gold_Gram As TextBox
    Friend WithEvents Label2 As Label
End Class
