Partial Class Frm_Operations_Sales_Simulation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Sales_Simulation))
        Me.T_Labor_Hours = New System.Windows.Forms.TextBox()
        Me.T_Labor_Price = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_NCAD = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Setting_05 = New System.Windows.Forms.TextBox()
        Me.T_Setting_20_Price = New System.Windows.Forms.TextBox()
        Me.T_Setting_07_Price = New System.Windows.Forms.TextBox()
        Me.T_Setting_07 = New System.Windows.Forms.TextBox()
        Me.T_Setting_02_Price = New System.Windows.Forms.TextBox()
        Me.T_Setting_05_Price = New System.Windows.Forms.TextBox()
        Me.T_Setting_10_Price = New System.Windows.Forms.TextBox()
        Me.T_Setting_15_Price = New System.Windows.Forms.TextBox()
        Me.T_Setting_02 = New System.Windows.Forms.TextBox()
        Me.T_Setting_10 = New System.Windows.Forms.TextBox()
        Me.T_Setting_15 = New System.Windows.Forms.TextBox()
        Me.T_Setting_20 = New System.Windows.Forms.TextBox()
        Me.T_Setting_A20_Price = New System.Windows.Forms.TextBox()
        Me.T_Setting_A20 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_CAD_Price = New System.Windows.Forms.TextBox()
        Me.G_Settings = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_Setting_Total_Price = New System.Windows.Forms.TextBox()
        Me.G_Gold = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_Gold_Total_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_Platinum_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_18PRG_Price = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Gold_Platinum = New System.Windows.Forms.TextBox()
        Me.T_Gold_18PRG = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Gold_18WG = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Gold_18WG_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_9PRG = New System.Windows.Forms.TextBox()
        Me.T_Gold_18YG = New System.Windows.Forms.TextBox()
        Me.T_Gold_18YG_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_14WG = New System.Windows.Forms.TextBox()
        Me.T_Gold_9YG_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_14YG = New System.Windows.Forms.TextBox()
        Me.T_Gold_9YG = New System.Windows.Forms.TextBox()
        Me.T_Gold_9WG = New System.Windows.Forms.TextBox()
        Me.T_Gold_9WG_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_14WG_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_9PRG_Price = New System.Windows.Forms.TextBox()
        Me.T_Gold_14YG_Price = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Notes_Extra_Cost = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_Notes_Extra_Price = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T_FP_Total_Price = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_FP_Discount = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_FP_Grand_Total = New System.Windows.Forms.TextBox()
        Me.T_Notes = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.B_SAVE = New System.Windows.Forms.Button()
        Me.G_STONES = New System.Windows.Forms.GroupBox()
        Me.T_Total_stone = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Stone_Type = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_NStones = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Stones_Total_Price = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Price_Per_Carat = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Total_Stone_Price = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.B_ADD = New System.Windows.Forms.Button()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Create_Order = New System.Windows.Forms.Button()
        Me.G_Labor = New System.Windows.Forms.GroupBox()
        Me.G_Notes = New System.Windows.Forms.GroupBox()
        Me.G_Final_Price = New System.Windows.Forms.GroupBox()
        Me.G_Settings.SuspendLayout()
        Me.G_Gold.SuspendLayout()
        Me.G_STONES.SuspendLayout()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G_Labor.SuspendLayout()
        Me.G_Notes.SuspendLayout()
        Me.G_Final_Price.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Labor_Hours
        '
        Me.T_Labor_Hours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Hours.Location = New System.Drawing.Point(254, 39)
        Me.T_Labor_Hours.Name = "T_Labor_Hours"
        Me.T_Labor_Hours.Size = New System.Drawing.Size(148, 22)
        Me.T_Labor_Hours.TabIndex = 3
        '
        'T_Labor_Price
        '
        Me.T_Labor_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Price.Location = New System.Drawing.Point(611, 39)
        Me.T_Labor_Price.Name = "T_Labor_Price"
        Me.T_Labor_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Labor_Price.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(103, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 25)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Hours"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(468, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 25)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Total Price"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 25)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Labor :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(89, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 25)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Number of CAD's"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 25)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "CAD :"
        '
        'T_NCAD
        '
        Me.T_NCAD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NCAD.Location = New System.Drawing.Point(254, 102)
        Me.T_NCAD.Name = "T_NCAD"
        Me.T_NCAD.Size = New System.Drawing.Size(148, 22)
        Me.T_NCAD.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(39, 103)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 25)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Under 0.20ct"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(40, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Under 0.07ct" & vbTab
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(39, 198)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 25)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Under 1.0ct"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(41, 148)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 25)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Under 0.50ct"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(39, 253)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 25)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Under 1.50ct"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(41, 303)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 25)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Under 2.0ct"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(39, 360)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(151, 25)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "2.0ct and above"
        '
        'T_Setting_05
        '
        Me.T_Setting_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_05.Location = New System.Drawing.Point(251, 148)
        Me.T_Setting_05.Name = "T_Setting_05"
        Me.T_Setting_05.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_05.TabIndex = 23
        '
        'T_Setting_20_Price
        '
        Me.T_Setting_20_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_20_Price.Location = New System.Drawing.Point(611, 303)
        Me.T_Setting_20_Price.Name = "T_Setting_20_Price"
        Me.T_Setting_20_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_20_Price.TabIndex = 24
        '
        'T_Setting_07_Price
        '
        Me.T_Setting_07_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_07_Price.Location = New System.Drawing.Point(611, 60)
        Me.T_Setting_07_Price.Name = "T_Setting_07_Price"
        Me.T_Setting_07_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_07_Price.TabIndex = 25
        '
        'T_Setting_07
        '
        Me.T_Setting_07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_07.Location = New System.Drawing.Point(251, 60)
        Me.T_Setting_07.Name = "T_Setting_07"
        Me.T_Setting_07.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_07.TabIndex = 26
        '
        'T_Setting_02_Price
        '
        Me.T_Setting_02_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_02_Price.Location = New System.Drawing.Point(611, 103)
        Me.T_Setting_02_Price.Name = "T_Setting_02_Price"
        Me.T_Setting_02_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_02_Price.TabIndex = 27
        '
        'T_Setting_05_Price
        '
        Me.T_Setting_05_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_05_Price.Location = New System.Drawing.Point(611, 148)
        Me.T_Setting_05_Price.Name = "T_Setting_05_Price"
        Me.T_Setting_05_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_05_Price.TabIndex = 28
        '
        'T_Setting_10_Price
        '
        Me.T_Setting_10_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_10_Price.Location = New System.Drawing.Point(612, 198)
        Me.T_Setting_10_Price.Name = "T_Setting_10_Price"
        Me.T_Setting_10_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_10_Price.TabIndex = 29
        '
        'T_Setting_15_Price
        '
        Me.T_Setting_15_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_15_Price.Location = New System.Drawing.Point(611, 253)
        Me.T_Setting_15_Price.Name = "T_Setting_15_Price"
        Me.T_Setting_15_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_15_Price.TabIndex = 30
        '
        'T_Setting_02
        '
        Me.T_Setting_02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_02.Location = New System.Drawing.Point(251, 103)
        Me.T_Setting_02.Name = "T_Setting_02"
        Me.T_Setting_02.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_02.TabIndex = 31
        '
        'T_Setting_10
        '
        Me.T_Setting_10.AcceptsReturn = True
        Me.T_Setting_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_10.Location = New System.Drawing.Point(251, 198)
        Me.T_Setting_10.Name = "T_Setting_10"
        Me.T_Setting_10.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_10.TabIndex = 32
        '
        'T_Setting_15
        '
        Me.T_Setting_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_15.Location = New System.Drawing.Point(254, 253)
        Me.T_Setting_15.Name = "T_Setting_15"
        Me.T_Setting_15.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_15.TabIndex = 33
        '
        'T_Setting_20
        '
        Me.T_Setting_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_20.Location = New System.Drawing.Point(254, 303)
        Me.T_Setting_20.Name = "T_Setting_20"
        Me.T_Setting_20.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_20.TabIndex = 34
        '
        'T_Setting_A20_Price
        '
        Me.T_Setting_A20_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_A20_Price.Location = New System.Drawing.Point(612, 360)
        Me.T_Setting_A20_Price.Name = "T_Setting_A20_Price"
        Me.T_Setting_A20_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_A20_Price.TabIndex = 35
        '
        'T_Setting_A20
        '
        Me.T_Setting_A20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_A20.Location = New System.Drawing.Point(251, 360)
        Me.T_Setting_A20.Name = "T_Setting_A20"
        Me.T_Setting_A20.Size = New System.Drawing.Size(151, 22)
        Me.T_Setting_A20.TabIndex = 36
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(247, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(169, 25)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Number of Stones"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(607, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 25)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Price"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(468, 102)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 25)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Total Price"
        '
        'T_CAD_Price
        '
        Me.T_CAD_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CAD_Price.Location = New System.Drawing.Point(611, 102)
        Me.T_CAD_Price.Name = "T_CAD_Price"
        Me.T_CAD_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_CAD_Price.TabIndex = 40
        '
        'G_Settings
        '
        Me.G_Settings.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G_Settings.Controls.Add(Me.Label34)
        Me.G_Settings.Controls.Add(Me.T_Setting_Total_Price)
        Me.G_Settings.Controls.Add(Me.Label9)
        Me.G_Settings.Controls.Add(Me.Label10)
        Me.G_Settings.Controls.Add(Me.Label11)
        Me.G_Settings.Controls.Add(Me.Label12)
        Me.G_Settings.Controls.Add(Me.Label17)
        Me.G_Settings.Controls.Add(Me.Label14)
        Me.G_Settings.Controls.Add(Me.Label16)
        Me.G_Settings.Controls.Add(Me.Label13)
        Me.G_Settings.Controls.Add(Me.T_Setting_A20)
        Me.G_Settings.Controls.Add(Me.Label15)
        Me.G_Settings.Controls.Add(Me.T_Setting_A20_Price)
        Me.G_Settings.Controls.Add(Me.T_Setting_05)
        Me.G_Settings.Controls.Add(Me.T_Setting_20)
        Me.G_Settings.Controls.Add(Me.T_Setting_20_Price)
        Me.G_Settings.Controls.Add(Me.T_Setting_15)
        Me.G_Settings.Controls.Add(Me.T_Setting_07_Price)
        Me.G_Settings.Controls.Add(Me.T_Setting_10)
        Me.G_Settings.Controls.Add(Me.T_Setting_07)
        Me.G_Settings.Controls.Add(Me.T_Setting_02)
        Me.G_Settings.Controls.Add(Me.T_Setting_02_Price)
        Me.G_Settings.Controls.Add(Me.T_Setting_15_Price)
        Me.G_Settings.Controls.Add(Me.T_Setting_05_Price)
        Me.G_Settings.Controls.Add(Me.T_Setting_10_Price)
        Me.G_Settings.Enabled = False
        Me.G_Settings.Location = New System.Drawing.Point(19, 575)
        Me.G_Settings.Name = "G_Settings"
        Me.G_Settings.Size = New System.Drawing.Size(875, 447)
        Me.G_Settings.TabIndex = 42
        Me.G_Settings.TabStop = False
        Me.G_Settings.Text = "SETTINGS"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(468, 406)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(105, 25)
        Me.Label34.TabIndex = 2032
        Me.Label34.Text = "Total Price"
        '
        'T_Setting_Total_Price
        '
        Me.T_Setting_Total_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Setting_Total_Price.Location = New System.Drawing.Point(611, 406)
        Me.T_Setting_Total_Price.Name = "T_Setting_Total_Price"
        Me.T_Setting_Total_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Setting_Total_Price.TabIndex = 2031
        '
        'G_Gold
        '
        Me.G_Gold.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G_Gold.Controls.Add(Me.Label35)
        Me.G_Gold.Controls.Add(Me.T_Gold_Total_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_Platinum_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_18PRG_Price)
        Me.G_Gold.Controls.Add(Me.Label33)
        Me.G_Gold.Controls.Add(Me.Label18)
        Me.G_Gold.Controls.Add(Me.T_Gold_Platinum)
        Me.G_Gold.Controls.Add(Me.T_Gold_18PRG)
        Me.G_Gold.Controls.Add(Me.Label24)
        Me.G_Gold.Controls.Add(Me.Label25)
        Me.G_Gold.Controls.Add(Me.Label26)
        Me.G_Gold.Controls.Add(Me.Label27)
        Me.G_Gold.Controls.Add(Me.Label28)
        Me.G_Gold.Controls.Add(Me.Label29)
        Me.G_Gold.Controls.Add(Me.Label30)
        Me.G_Gold.Controls.Add(Me.Label31)
        Me.G_Gold.Controls.Add(Me.T_Gold_18WG)
        Me.G_Gold.Controls.Add(Me.Label32)
        Me.G_Gold.Controls.Add(Me.T_Gold_18WG_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_9PRG)
        Me.G_Gold.Controls.Add(Me.T_Gold_18YG)
        Me.G_Gold.Controls.Add(Me.T_Gold_18YG_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_14WG)
        Me.G_Gold.Controls.Add(Me.T_Gold_9YG_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_14YG)
        Me.G_Gold.Controls.Add(Me.T_Gold_9YG)
        Me.G_Gold.Controls.Add(Me.T_Gold_9WG)
        Me.G_Gold.Controls.Add(Me.T_Gold_9WG_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_14WG_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_9PRG_Price)
        Me.G_Gold.Controls.Add(Me.T_Gold_14YG_Price)
        Me.G_Gold.Enabled = False
        Me.G_Gold.Location = New System.Drawing.Point(19, 1047)
        Me.G_Gold.Name = "G_Gold"
        Me.G_Gold.Size = New System.Drawing.Size(875, 556)
        Me.G_Gold.TabIndex = 2030
        Me.G_Gold.TabStop = False
        Me.G_Gold.Text = "GOLD"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(468, 516)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(105, 25)
        Me.Label35.TabIndex = 46
        Me.Label35.Text = "Total Price"
        '
        'T_Gold_Total_Price
        '
        Me.T_Gold_Total_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Total_Price.Location = New System.Drawing.Point(611, 516)
        Me.T_Gold_Total_Price.Name = "T_Gold_Total_Price"
        Me.T_Gold_Total_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_Total_Price.TabIndex = 45
        '
        'T_Gold_Platinum_Price
        '
        Me.T_Gold_Platinum_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Platinum_Price.Location = New System.Drawing.Point(611, 452)
        Me.T_Gold_Platinum_Price.Name = "T_Gold_Platinum_Price"
        Me.T_Gold_Platinum_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_Platinum_Price.TabIndex = 44
        '
        'T_Gold_18PRG_Price
        '
        Me.T_Gold_18PRG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18PRG_Price.Location = New System.Drawing.Point(611, 404)
        Me.T_Gold_18PRG_Price.Name = "T_Gold_18PRG_Price"
        Me.T_Gold_18PRG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_18PRG_Price.TabIndex = 43
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(41, 452)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 25)
        Me.Label33.TabIndex = 42
        Me.Label33.Text = "Platinum "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(38, 404)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(189, 25)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "18ct Pink/Rose Gold"
        '
        'T_Gold_Platinum
        '
        Me.T_Gold_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Platinum.Location = New System.Drawing.Point(251, 455)
        Me.T_Gold_Platinum.Name = "T_Gold_Platinum"
        Me.T_Gold_Platinum.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_Platinum.TabIndex = 40
        '
        'T_Gold_18PRG
        '
        Me.T_Gold_18PRG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18PRG.Location = New System.Drawing.Point(251, 407)
        Me.T_Gold_18PRG.Name = "T_Gold_18PRG"
        Me.T_Gold_18PRG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_18PRG.TabIndex = 39
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(40, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(146, 25)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "9ct Yellow Gold" & vbTab
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(39, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(140, 25)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "9ct White Gold"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(41, 148)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(178, 25)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "9ct Pink/Rose Gold"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(39, 198)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(157, 25)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "14ct Yellow Gold"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(607, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 25)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "Price"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(41, 249)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(151, 25)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "14ct White Gold"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(247, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(165, 25)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = "Number of Grams"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(41, 303)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(157, 25)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "18ct Yellow Gold"
        '
        'T_Gold_18WG
        '
        Me.T_Gold_18WG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18WG.Location = New System.Drawing.Point(251, 360)
        Me.T_Gold_18WG.Name = "T_Gold_18WG"
        Me.T_Gold_18WG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_18WG.TabIndex = 36
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(39, 360)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(151, 25)
        Me.Label32.TabIndex = 22
        Me.Label32.Text = "18ct White Gold"
        '
        'T_Gold_18WG_Price
        '
        Me.T_Gold_18WG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18WG_Price.Location = New System.Drawing.Point(611, 360)
        Me.T_Gold_18WG_Price.Name = "T_Gold_18WG_Price"
        Me.T_Gold_18WG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_18WG_Price.TabIndex = 35
        '
        'T_Gold_9PRG
        '
        Me.T_Gold_9PRG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9PRG.Location = New System.Drawing.Point(251, 148)
        Me.T_Gold_9PRG.Name = "T_Gold_9PRG"
        Me.T_Gold_9PRG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_9PRG.TabIndex = 23
        '
        'T_Gold_18YG
        '
        Me.T_Gold_18YG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18YG.Location = New System.Drawing.Point(251, 303)
        Me.T_Gold_18YG.Name = "T_Gold_18YG"
        Me.T_Gold_18YG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_18YG.TabIndex = 34
        '
        'T_Gold_18YG_Price
        '
        Me.T_Gold_18YG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_18YG_Price.Location = New System.Drawing.Point(611, 303)
        Me.T_Gold_18YG_Price.Name = "T_Gold_18YG_Price"
        Me.T_Gold_18YG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_18YG_Price.TabIndex = 24
        '
        'T_Gold_14WG
        '
        Me.T_Gold_14WG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_14WG.Location = New System.Drawing.Point(251, 249)
        Me.T_Gold_14WG.Name = "T_Gold_14WG"
        Me.T_Gold_14WG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_14WG.TabIndex = 33
        '
        'T_Gold_9YG_Price
        '
        Me.T_Gold_9YG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9YG_Price.Location = New System.Drawing.Point(611, 60)
        Me.T_Gold_9YG_Price.Name = "T_Gold_9YG_Price"
        Me.T_Gold_9YG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_9YG_Price.TabIndex = 25
        '
        'T_Gold_14YG
        '
        Me.T_Gold_14YG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_14YG.Location = New System.Drawing.Point(251, 198)
        Me.T_Gold_14YG.Name = "T_Gold_14YG"
        Me.T_Gold_14YG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_14YG.TabIndex = 32
        '
        'T_Gold_9YG
        '
        Me.T_Gold_9YG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9YG.Location = New System.Drawing.Point(251, 60)
        Me.T_Gold_9YG.Name = "T_Gold_9YG"
        Me.T_Gold_9YG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_9YG.TabIndex = 26
        '
        'T_Gold_9WG
        '
        Me.T_Gold_9WG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9WG.Location = New System.Drawing.Point(251, 103)
        Me.T_Gold_9WG.Name = "T_Gold_9WG"
        Me.T_Gold_9WG.Size = New System.Drawing.Size(151, 22)
        Me.T_Gold_9WG.TabIndex = 31
        '
        'T_Gold_9WG_Price
        '
        Me.T_Gold_9WG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9WG_Price.Location = New System.Drawing.Point(611, 103)
        Me.T_Gold_9WG_Price.Name = "T_Gold_9WG_Price"
        Me.T_Gold_9WG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_9WG_Price.TabIndex = 27
        '
        'T_Gold_14WG_Price
        '
        Me.T_Gold_14WG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_14WG_Price.Location = New System.Drawing.Point(611, 249)
        Me.T_Gold_14WG_Price.Name = "T_Gold_14WG_Price"
        Me.T_Gold_14WG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_14WG_Price.TabIndex = 30
        '
        'T_Gold_9PRG_Price
        '
        Me.T_Gold_9PRG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_9PRG_Price.Location = New System.Drawing.Point(611, 148)
        Me.T_Gold_9PRG_Price.Name = "T_Gold_9PRG_Price"
        Me.T_Gold_9PRG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_9PRG_Price.TabIndex = 28
        '
        'T_Gold_14YG_Price
        '
        Me.T_Gold_14YG_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_14YG_Price.Location = New System.Drawing.Point(611, 198)
        Me.T_Gold_14YG_Price.Name = "T_Gold_14YG_Price"
        Me.T_Gold_14YG_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Gold_14YG_Price.TabIndex = 29
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(15, 1709)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(103, 25)
        Me.Label38.TabIndex = 2033
        Me.Label38.Text = "Extra Cost"
        '
        'T_Notes_Extra_Cost
        '
        Me.T_Notes_Extra_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes_Extra_Cost.Location = New System.Drawing.Point(132, 1712)
        Me.T_Notes_Extra_Cost.Name = "T_Notes_Extra_Cost"
        Me.T_Notes_Extra_Cost.Size = New System.Drawing.Size(162, 22)
        Me.T_Notes_Extra_Cost.TabIndex = 47
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(286, 78)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(106, 25)
        Me.Label39.TabIndex = 2034
        Me.Label39.Text = "Extra Price"
        '
        'T_Notes_Extra_Price
        '
        Me.T_Notes_Extra_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes_Extra_Price.Location = New System.Drawing.Point(389, 1711)
        Me.T_Notes_Extra_Price.Name = "T_Notes_Extra_Price"
        Me.T_Notes_Extra_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_Notes_Extra_Price.TabIndex = 2035
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(11, 35)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(105, 25)
        Me.Label40.TabIndex = 48
        Me.Label40.Text = "Total Price"
        '
        'T_FP_Total_Price
        '
        Me.T_FP_Total_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_FP_Total_Price.Location = New System.Drawing.Point(251, 37)
        Me.T_FP_Total_Price.Name = "T_FP_Total_Price"
        Me.T_FP_Total_Price.Size = New System.Drawing.Size(162, 22)
        Me.T_FP_Total_Price.TabIndex = 47
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(11, 77)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(242, 25)
        Me.Label41.TabIndex = 2037
        Me.Label41.Text = "Discount Applied To Total "
        '
        'T_FP_Discount
        '
        Me.T_FP_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_FP_Discount.Location = New System.Drawing.Point(251, 79)
        Me.T_FP_Discount.Name = "T_FP_Discount"
        Me.T_FP_Discount.Size = New System.Drawing.Size(162, 22)
        Me.T_FP_Discount.TabIndex = 2036
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(11, 113)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(115, 25)
        Me.Label42.TabIndex = 2039
        Me.Label42.Text = "Grand Total"
        '
        'T_FP_Grand_Total
        '
        Me.T_FP_Grand_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_FP_Grand_Total.Location = New System.Drawing.Point(251, 115)
        Me.T_FP_Grand_Total.Name = "T_FP_Grand_Total"
        Me.T_FP_Grand_Total.Size = New System.Drawing.Size(162, 22)
        Me.T_FP_Grand_Total.TabIndex = 2038
        '
        'T_Notes
        '
        Me.T_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes.Location = New System.Drawing.Point(132, 1666)
        Me.T_Notes.Name = "T_Notes"
        Me.T_Notes.Size = New System.Drawing.Size(419, 22)
        Me.T_Notes.TabIndex = 2042
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(15, 1666)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 25)
        Me.Label36.TabIndex = 2043
        Me.Label36.Text = "Notes"
        '
        'T_Remarks
        '
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Location = New System.Drawing.Point(132, 1747)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(419, 67)
        Me.T_Remarks.TabIndex = 2044
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 1744)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(89, 25)
        Me.Label37.TabIndex = 2045
        Me.Label37.Text = "Remarks"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Client_Name.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.White
        Me.T_Client_Name.Location = New System.Drawing.Point(28, 27)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(335, 24)
        Me.T_Client_Name.TabIndex = 18631
        Me.T_Client_Name.Text = "Press on the loupe to Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(373, 14)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(51, 37)
        Me.BP_Load_Client.TabIndex = 18632
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1069, 1747)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(125, 46)
        Me.B_Close.TabIndex = 2041
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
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
        Me.B_SAVE.Location = New System.Drawing.Point(1069, 1688)
        Me.B_SAVE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_SAVE.Name = "B_SAVE"
        Me.B_SAVE.Size = New System.Drawing.Size(125, 46)
        Me.B_SAVE.TabIndex = 2040
        Me.B_SAVE.Text = "SAVE AND EXIT"
        Me.B_SAVE.UseVisualStyleBackColor = False
        '
        'G_STONES
        '
        Me.G_STONES.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G_STONES.Controls.Add(Me.T_Total_stone)
        Me.G_STONES.Controls.Add(Me.Label23)
        Me.G_STONES.Controls.Add(Me.Label1)
        Me.G_STONES.Controls.Add(Me.CB_Stone_Type)
        Me.G_STONES.Controls.Add(Me.Label22)
        Me.G_STONES.Controls.Add(Me.T_NStones)
        Me.G_STONES.Controls.Add(Me.Label21)
        Me.G_STONES.Controls.Add(Me.T_Stones_Total_Price)
        Me.G_STONES.Controls.Add(Me.Label20)
        Me.G_STONES.Controls.Add(Me.T_Price_Per_Carat)
        Me.G_STONES.Controls.Add(Me.Label19)
        Me.G_STONES.Controls.Add(Me.T_Total_Stone_Price)
        Me.G_STONES.Controls.Add(Me.Label8)
        Me.G_STONES.Controls.Add(Me.T_Carat)
        Me.G_STONES.Controls.Add(Me.B_ADD)
        Me.G_STONES.Controls.Add(Me.DG1)
        Me.G_STONES.Enabled = False
        Me.G_STONES.Location = New System.Drawing.Point(19, 93)
        Me.G_STONES.Name = "G_STONES"
        Me.G_STONES.Size = New System.Drawing.Size(1154, 309)
        Me.G_STONES.TabIndex = 18633
        Me.G_STONES.TabStop = False
        Me.G_STONES.Text = "STONES PART"
        '
        'T_Total_stone
        '
        Me.T_Total_stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_stone.Location = New System.Drawing.Point(712, 276)
        Me.T_Total_stone.Name = "T_Total_stone"
        Me.T_Total_stone.Size = New System.Drawing.Size(120, 22)
        Me.T_Total_stone.TabIndex = 2045
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(590, 276)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(139, 25)
        Me.Label23.TabIndex = 2044
        Me.Label23.Text = "Total # Stones"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 25)
        Me.Label1.TabIndex = 2043
        Me.Label1.Text = "Stone Type"
        '
        'CB_Stone_Type
        '
        Me.CB_Stone_Type.FormattingEnabled = True
        Me.CB_Stone_Type.Location = New System.Drawing.Point(11, 62)
        Me.CB_Stone_Type.Name = "CB_Stone_Type"
        Me.CB_Stone_Type.Size = New System.Drawing.Size(341, 24)
        Me.CB_Stone_Type.TabIndex = 2042
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(499, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(90, 25)
        Me.Label22.TabIndex = 2041
        Me.Label22.Text = "# Stones"
        '
        'T_NStones
        '
        Me.T_NStones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NStones.Location = New System.Drawing.Point(494, 64)
        Me.T_NStones.Name = "T_NStones"
        Me.T_NStones.Size = New System.Drawing.Size(95, 22)
        Me.T_NStones.TabIndex = 2040
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(810, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(105, 25)
        Me.Label21.TabIndex = 2039
        Me.Label21.Text = "Total Price"
        '
        'T_Stones_Total_Price
        '
        Me.T_Stones_Total_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Total_Price.Location = New System.Drawing.Point(809, 64)
        Me.T_Stones_Total_Price.Name = "T_Stones_Total_Price"
        Me.T_Stones_Total_Price.Size = New System.Drawing.Size(148, 22)
        Me.T_Stones_Total_Price.TabIndex = 2038
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(621, 33)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 25)
        Me.Label20.TabIndex = 2037
        Me.Label20.Text = "Price / ct"
        '
        'T_Price_Per_Carat
        '
        Me.T_Price_Per_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price_Per_Carat.Location = New System.Drawing.Point(617, 64)
        Me.T_Price_Per_Carat.Name = "T_Price_Per_Carat"
        Me.T_Price_Per_Carat.Size = New System.Drawing.Size(148, 22)
        Me.T_Price_Per_Carat.TabIndex = 2036
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(841, 276)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(162, 25)
        Me.Label19.TabIndex = 2035
        Me.Label19.Text = "Total Stone Price"
        '
        'T_Total_Stone_Price
        '
        Me.T_Total_Stone_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Stone_Price.Location = New System.Drawing.Point(1006, 276)
        Me.T_Total_Stone_Price.Name = "T_Total_Stone_Price"
        Me.T_Total_Stone_Price.Size = New System.Drawing.Size(120, 22)
        Me.T_Total_Stone_Price.TabIndex = 2034
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(378, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 25)
        Me.Label8.TabIndex = 2033
        Me.Label8.Text = "Carat"
        '
        'T_Carat
        '
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Location = New System.Drawing.Point(373, 64)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(106, 22)
        Me.T_Carat.TabIndex = 2032
        '
        'B_ADD
        '
        Me.B_ADD.BackColor = System.Drawing.Color.Gray
        Me.B_ADD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_ADD.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_ADD.FlatAppearance.BorderSize = 0
        Me.B_ADD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ADD.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.B_ADD.ForeColor = System.Drawing.Color.White
        Me.B_ADD.Location = New System.Drawing.Point(1006, 38)
        Me.B_ADD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_ADD.Name = "B_ADD"
        Me.B_ADD.Size = New System.Drawing.Size(125, 46)
        Me.B_ADD.TabIndex = 2031
        Me.B_ADD.Text = "ADD"
        Me.B_ADD.UseVisualStyleBackColor = False
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DG1.GridColor = System.Drawing.SystemColors.ControlLight
        Me.DG1.Location = New System.Drawing.Point(14, 106)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersVisible = False
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.RowTemplate.Height = 24
        Me.DG1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG1.Size = New System.Drawing.Size(1134, 150)
        Me.DG1.TabIndex = 2030
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 125
        '
        'B_Create_Order
        '
        Me.B_Create_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Order.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Create_Order.FlatAppearance.BorderSize = 0
        Me.B_Create_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Order.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.B_Create_Order.ForeColor = System.Drawing.Color.White
        Me.B_Create_Order.Location = New System.Drawing.Point(1025, 27)
        Me.B_Create_Order.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Create_Order.Name = "B_Create_Order"
        Me.B_Create_Order.Size = New System.Drawing.Size(125, 46)
        Me.B_Create_Order.TabIndex = 2046
        Me.B_Create_Order.Text = "CREATE ORDER"
        Me.B_Create_Order.UseVisualStyleBackColor = False
        '
        'G_Labor
        '
        Me.G_Labor.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G_Labor.Controls.Add(Me.T_CAD_Price)
        Me.G_Labor.Controls.Add(Me.Label7)
        Me.G_Labor.Controls.Add(Me.Label3)
        Me.G_Labor.Controls.Add(Me.T_Labor_Price)
        Me.G_Labor.Controls.Add(Me.T_NCAD)
        Me.G_Labor.Controls.Add(Me.Label5)
        Me.G_Labor.Controls.Add(Me.Label6)
        Me.G_Labor.Controls.Add(Me.Label4)
        Me.G_Labor.Controls.Add(Me.Label2)
        Me.G_Labor.Controls.Add(Me.T_Labor_Hours)
        Me.G_Labor.Enabled = False
        Me.G_Labor.Location = New System.Drawing.Point(19, 418)
        Me.G_Labor.Name = "G_Labor"
        Me.G_Labor.Size = New System.Drawing.Size(875, 142)
        Me.G_Labor.TabIndex = 18634
        Me.G_Labor.TabStop = False
        Me.G_Labor.Text = "LABOR"
        '
        'G_Notes
        '
        Me.G_Notes.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G_Notes.Controls.Add(Me.Label39)
        Me.G_Notes.Enabled = False
        Me.G_Notes.Location = New System.Drawing.Point(13, 1631)
        Me.G_Notes.Name = "G_Notes"
        Me.G_Notes.Size = New System.Drawing.Size(561, 183)
        Me.G_Notes.TabIndex = 18635
        Me.G_Notes.TabStop = False
        Me.G_Notes.Text = "NOTES"
        '
        'G_Final_Price
        '
        Me.G_Final_Price.BackColor = System.Drawing.SystemColors.ControlLight
        Me.G_Final_Price.Controls.Add(Me.Label40)
        Me.G_Final_Price.Controls.Add(Me.T_FP_Total_Price)
        Me.G_Final_Price.Controls.Add(Me.Label41)
        Me.G_Final_Price.Controls.Add(Me.T_FP_Grand_Total)
        Me.G_Final_Price.Controls.Add(Me.Label42)
        Me.G_Final_Price.Controls.Add(Me.T_FP_Discount)
        Me.G_Final_Price.Enabled = False
        Me.G_Final_Price.Location = New System.Drawing.Point(608, 1631)
        Me.G_Final_Price.Name = "G_Final_Price"
        Me.G_Final_Price.Size = New System.Drawing.Size(419, 183)
        Me.G_Final_Price.TabIndex = 18636
        Me.G_Final_Price.TabStop = False
        Me.G_Final_Price.Text = "FINAL PRICE"
        '
        'Frm_Operations_Sales_Simulation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1327, 627)
        Me.Controls.Add(Me.B_Create_Order)
        Me.Controls.Add(Me.G_STONES)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.T_Notes)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_SAVE)
        Me.Controls.Add(Me.T_Notes_Extra_Price)
        Me.Controls.Add(Me.T_Notes_Extra_Cost)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.G_Gold)
        Me.Controls.Add(Me.G_Settings)
        Me.Controls.Add(Me.G_Labor)
        Me.Controls.Add(Me.G_Notes)
        Me.Controls.Add(Me.G_Final_Price)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Sales_Simulation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Simulation"
        Me.TransparencyKey = System.Drawing.Color.Tomato
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.G_Settings.ResumeLayout(False)
        Me.G_Settings.PerformLayout()
        Me.G_Gold.ResumeLayout(False)
        Me.G_Gold.PerformLayout()
        Me.G_STONES.ResumeLayout(False)
        Me.G_STONES.PerformLayout()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G_Labor.ResumeLayout(False)
        Me.G_Labor.PerformLayout()
        Me.G_Notes.ResumeLayout(False)
        Me.G_Notes.PerformLayout()
        Me.G_Final_Price.ResumeLayout(False)
        Me.G_Final_Price.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
