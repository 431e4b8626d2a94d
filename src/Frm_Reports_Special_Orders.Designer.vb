<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Special_Orders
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Special_Orders))
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.T_T_BD_Setting = New System.Windows.Forms.TextBox()
        Me.T_T_BD_Total = New System.Windows.Forms.TextBox()
        Me.T_T_BD_Stones = New System.Windows.Forms.TextBox()
        Me.T_T_BD_Price = New System.Windows.Forms.TextBox()
        Me.T_T_D_Setting = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_T_BD_CT = New System.Windows.Forms.TextBox()
        Me.T_T_D_Total = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.T_T_CS_Setting = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_T_CS_Total = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_T_CS_Stone = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_T_CS_Price = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_T_CS_CT = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_T_D_Stones = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_T_D_Price = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_T_D_CT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_T_G_Labor = New System.Windows.Forms.TextBox()
        Me.RB_USD_GOLD = New System.Windows.Forms.RadioButton()
        Me.RB_USD = New System.Windows.Forms.RadioButton()
        Me.T_T_G_Total = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_T_G_24K = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_T_G_18K = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_T_O_Pearl = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_T_O_Matrix = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.T_Total_Cost_Gold = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_USD = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_Total_USD = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_Total_Gold = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Total_USD_Only = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.T_T_O_Other1 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.T_T_O_Other2 = New System.Windows.Forms.TextBox()
        Me.CB_Retail = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BP_Zoom = New System.Windows.Forms.Button()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.Bp_Load_Client = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label80.Location = New System.Drawing.Point(-1, 73)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(42, 15)
        Me.Label80.TabIndex = 1901
        Me.Label80.Text = "Black"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(-1, 45)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(43, 15)
        Me.Label79.TabIndex = 1900
        Me.Label79.Text = "White"
        '
        'T_T_BD_Setting
        '
        Me.T_T_BD_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Setting.Location = New System.Drawing.Point(293, 72)
        Me.T_T_BD_Setting.Name = "T_T_BD_Setting"
        Me.T_T_BD_Setting.Size = New System.Drawing.Size(79, 26)
        Me.T_T_BD_Setting.TabIndex = 1899
        '
        'T_T_BD_Total
        '
        Me.T_T_BD_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Total.Location = New System.Drawing.Point(390, 72)
        Me.T_T_BD_Total.Name = "T_T_BD_Total"
        Me.T_T_BD_Total.Size = New System.Drawing.Size(79, 26)
        Me.T_T_BD_Total.TabIndex = 1898
        '
        'T_T_BD_Stones
        '
        Me.T_T_BD_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Stones.Location = New System.Drawing.Point(205, 72)
        Me.T_T_BD_Stones.Name = "T_T_BD_Stones"
        Me.T_T_BD_Stones.Size = New System.Drawing.Size(79, 26)
        Me.T_T_BD_Stones.TabIndex = 1897
        '
        'T_T_BD_Price
        '
        Me.T_T_BD_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_Price.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_Price.Location = New System.Drawing.Point(118, 72)
        Me.T_T_BD_Price.Name = "T_T_BD_Price"
        Me.T_T_BD_Price.Size = New System.Drawing.Size(79, 26)
        Me.T_T_BD_Price.TabIndex = 1896
        '
        'T_T_D_Setting
        '
        Me.T_T_D_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Setting.Location = New System.Drawing.Point(293, 39)
        Me.T_T_D_Setting.Name = "T_T_D_Setting"
        Me.T_T_D_Setting.Size = New System.Drawing.Size(79, 26)
        Me.T_T_D_Setting.TabIndex = 1886
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(291, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 20)
        Me.Label19.TabIndex = 1887
        Me.Label19.Text = "Setting ($)"
        '
        'T_T_BD_CT
        '
        Me.T_T_BD_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_BD_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_BD_CT.ForeColor = System.Drawing.Color.Black
        Me.T_T_BD_CT.Location = New System.Drawing.Point(54, 72)
        Me.T_T_BD_CT.Name = "T_T_BD_CT"
        Me.T_T_BD_CT.Size = New System.Drawing.Size(57, 26)
        Me.T_T_BD_CT.TabIndex = 1895
        '
        'T_T_D_Total
        '
        Me.T_T_D_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Total.Location = New System.Drawing.Point(390, 39)
        Me.T_T_D_Total.Name = "T_T_D_Total"
        Me.T_T_D_Total.Size = New System.Drawing.Size(79, 26)
        Me.T_T_D_Total.TabIndex = 1884
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(401, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 20)
        Me.Label14.TabIndex = 1885
        Me.Label14.Text = "Total ($)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Setting)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Total)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Stone)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_Price)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.T_T_CS_CT)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(397, 650)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(477, 65)
        Me.GroupBox3.TabIndex = 2002
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Color Stone"
        '
        'T_T_CS_Setting
        '
        Me.T_T_CS_Setting.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Setting.Location = New System.Drawing.Point(274, 31)
        Me.T_T_CS_Setting.Name = "T_T_CS_Setting"
        Me.T_T_CS_Setting.Size = New System.Drawing.Size(79, 26)
        Me.T_T_CS_Setting.TabIndex = 1886
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(273, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 20)
        Me.Label20.TabIndex = 1887
        Me.Label20.Text = "Setting ($)"
        '
        'T_T_CS_Total
        '
        Me.T_T_CS_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Total.Location = New System.Drawing.Point(371, 31)
        Me.T_T_CS_Total.Name = "T_T_CS_Total"
        Me.T_T_CS_Total.Size = New System.Drawing.Size(79, 26)
        Me.T_T_CS_Total.TabIndex = 1884
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(383, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 20)
        Me.Label21.TabIndex = 1885
        Me.Label21.Text = "Total ($)"
        '
        'T_T_CS_Stone
        '
        Me.T_T_CS_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Stone.Location = New System.Drawing.Point(186, 31)
        Me.T_T_CS_Stone.Name = "T_T_CS_Stone"
        Me.T_T_CS_Stone.Size = New System.Drawing.Size(79, 26)
        Me.T_T_CS_Stone.TabIndex = 1882
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(193, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(75, 20)
        Me.Label28.TabIndex = 1883
        Me.Label28.Text = "# Stones"
        '
        'T_T_CS_Price
        '
        Me.T_T_CS_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_Price.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_Price.Location = New System.Drawing.Point(99, 31)
        Me.T_T_CS_Price.Name = "T_T_CS_Price"
        Me.T_T_CS_Price.Size = New System.Drawing.Size(79, 26)
        Me.T_T_CS_Price.TabIndex = 1880
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(111, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(74, 20)
        Me.Label29.TabIndex = 1881
        Me.Label29.Text = "Price ($)"
        '
        'T_T_CS_CT
        '
        Me.T_T_CS_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_CS_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_CS_CT.ForeColor = System.Drawing.Color.Black
        Me.T_T_CS_CT.Location = New System.Drawing.Point(13, 31)
        Me.T_T_CS_CT.Name = "T_T_CS_CT"
        Me.T_T_CS_CT.Size = New System.Drawing.Size(79, 26)
        Me.T_T_CS_CT.TabIndex = 1878
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(24, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 20)
        Me.Label30.TabIndex = 1879
        Me.Label30.Text = "Ct"
        '
        'T_T_D_Stones
        '
        Me.T_T_D_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Stones.Location = New System.Drawing.Point(205, 39)
        Me.T_T_D_Stones.Name = "T_T_D_Stones"
        Me.T_T_D_Stones.Size = New System.Drawing.Size(79, 26)
        Me.T_T_D_Stones.TabIndex = 1882
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(23, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 20)
        Me.Label34.TabIndex = 1879
        Me.Label34.Text = "Pearl ($)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label80)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Setting)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Total)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Stones)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_Price)
        Me.GroupBox2.Controls.Add(Me.T_T_BD_CT)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Setting)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Total)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Stones)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.T_T_D_Price)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.T_T_D_CT)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(397, 538)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(477, 106)
        Me.GroupBox2.TabIndex = 2000
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Diamonds"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(211, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 20)
        Me.Label2.TabIndex = 1883
        Me.Label2.Text = "# Stones"
        '
        'T_T_D_Price
        '
        Me.T_T_D_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_Price.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_Price.Location = New System.Drawing.Point(118, 39)
        Me.T_T_D_Price.Name = "T_T_D_Price"
        Me.T_T_D_Price.Size = New System.Drawing.Size(79, 26)
        Me.T_T_D_Price.TabIndex = 1880
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(129, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 20)
        Me.Label16.TabIndex = 1881
        Me.Label16.Text = "Price ($)"
        '
        'T_T_D_CT
        '
        Me.T_T_D_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_D_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_D_CT.ForeColor = System.Drawing.Color.Black
        Me.T_T_D_CT.Location = New System.Drawing.Point(54, 39)
        Me.T_T_D_CT.Name = "T_T_D_CT"
        Me.T_T_D_CT.Size = New System.Drawing.Size(57, 26)
        Me.T_T_D_CT.TabIndex = 1878
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(69, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 20)
        Me.Label18.TabIndex = 1879
        Me.Label18.Text = "Ct"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(295, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 20)
        Me.Label11.TabIndex = 1885
        Me.Label11.Text = "Total ($)"
        '
        'T_T_G_Labor
        '
        Me.T_T_G_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_Labor.Location = New System.Drawing.Point(186, 43)
        Me.T_T_G_Labor.Name = "T_T_G_Labor"
        Me.T_T_G_Labor.Size = New System.Drawing.Size(79, 26)
        Me.T_T_G_Labor.TabIndex = 1882
        '
        'RB_USD_GOLD
        '
        Me.RB_USD_GOLD.AutoSize = True
        Me.RB_USD_GOLD.Checked = True
        Me.RB_USD_GOLD.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_USD_GOLD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_USD_GOLD.Location = New System.Drawing.Point(1343, 571)
        Me.RB_USD_GOLD.Name = "RB_USD_GOLD"
        Me.RB_USD_GOLD.Size = New System.Drawing.Size(142, 27)
        Me.RB_USD_GOLD.TabIndex = 2005
        Me.RB_USD_GOLD.TabStop = True
        Me.RB_USD_GOLD.Text = "USD && Gold"
        Me.RB_USD_GOLD.UseVisualStyleBackColor = True
        '
        'RB_USD
        '
        Me.RB_USD.AutoSize = True
        Me.RB_USD.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_USD.Location = New System.Drawing.Point(1343, 605)
        Me.RB_USD.Name = "RB_USD"
        Me.RB_USD.Size = New System.Drawing.Size(121, 27)
        Me.RB_USD.TabIndex = 2004
        Me.RB_USD.Text = "USD Only"
        Me.RB_USD.UseVisualStyleBackColor = True
        '
        'T_T_G_Total
        '
        Me.T_T_G_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_Total.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_Total.Location = New System.Drawing.Point(283, 43)
        Me.T_T_G_Total.Name = "T_T_G_Total"
        Me.T_T_G_Total.Size = New System.Drawing.Size(79, 26)
        Me.T_T_G_Total.TabIndex = 1884
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.T_T_G_Total)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.T_T_G_Labor)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.T_T_G_24K)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.T_T_G_18K)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(6, 548)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(384, 71)
        Me.GroupBox1.TabIndex = 1999
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gold"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(193, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 20)
        Me.Label6.TabIndex = 1883
        Me.Label6.Text = "Labor ($)"
        '
        'T_T_G_24K
        '
        Me.T_T_G_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_24K.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_24K.Location = New System.Drawing.Point(99, 43)
        Me.T_T_G_24K.Name = "T_T_G_24K"
        Me.T_T_G_24K.Size = New System.Drawing.Size(79, 26)
        Me.T_T_G_24K.TabIndex = 1880
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(111, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 20)
        Me.Label5.TabIndex = 1881
        Me.Label5.Text = "24K (g)"
        '
        'T_T_G_18K
        '
        Me.T_T_G_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_G_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_G_18K.ForeColor = System.Drawing.Color.Black
        Me.T_T_G_18K.Location = New System.Drawing.Point(13, 43)
        Me.T_T_G_18K.Name = "T_T_G_18K"
        Me.T_T_G_18K.Size = New System.Drawing.Size(79, 26)
        Me.T_T_G_18K.TabIndex = 1878
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 20)
        Me.Label3.TabIndex = 1879
        Me.Label3.Text = "18K (g)"
        '
        'T_T_O_Pearl
        '
        Me.T_T_O_Pearl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Pearl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Pearl.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Pearl.Location = New System.Drawing.Point(11, 43)
        Me.T_T_O_Pearl.Name = "T_T_O_Pearl"
        Me.T_T_O_Pearl.Size = New System.Drawing.Size(79, 26)
        Me.T_T_O_Pearl.TabIndex = 1878
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(98, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(81, 20)
        Me.Label33.TabIndex = 1881
        Me.Label33.Text = "Matrix ($)"
        '
        'T_T_O_Matrix
        '
        Me.T_T_O_Matrix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Matrix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Matrix.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Matrix.Location = New System.Drawing.Point(98, 43)
        Me.T_T_O_Matrix.Name = "T_T_O_Matrix"
        Me.T_T_O_Matrix.Size = New System.Drawing.Size(79, 26)
        Me.T_T_O_Matrix.TabIndex = 1880
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.T_Total_Cost_Gold)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.T_Total_Cost_USD)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.T_Total_USD)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.T_Total_Gold)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.T_Total_USD_Only)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(885, 545)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(451, 143)
        Me.GroupBox5.TabIndex = 2003
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Summary"
        '
        'T_Total_Cost_Gold
        '
        Me.T_Total_Cost_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Total_Cost_Gold.Location = New System.Drawing.Point(45, 44)
        Me.T_Total_Cost_Gold.Name = "T_Total_Cost_Gold"
        Me.T_Total_Cost_Gold.Size = New System.Drawing.Size(79, 26)
        Me.T_Total_Cost_Gold.TabIndex = 1923
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(35, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 20)
        Me.Label7.TabIndex = 1924
        Me.Label7.Text = "Total Cost (g)"
        '
        'T_Total_Cost_USD
        '
        Me.T_Total_Cost_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Total_Cost_USD.Location = New System.Drawing.Point(45, 102)
        Me.T_Total_Cost_USD.Name = "T_Total_Cost_USD"
        Me.T_Total_Cost_USD.Size = New System.Drawing.Size(79, 26)
        Me.T_Total_Cost_USD.TabIndex = 1921
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(35, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 20)
        Me.Label4.TabIndex = 1922
        Me.Label4.Text = "Total Cost ($)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(295, 60)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(36, 20)
        Me.Label37.TabIndex = 1920
        Me.Label37.Text = "OR"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(304, 93)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 39)
        Me.Label36.TabIndex = 1919
        Me.Label36.Text = "+"
        '
        'T_Total_USD
        '
        Me.T_Total_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD.Location = New System.Drawing.Point(354, 101)
        Me.T_Total_USD.Name = "T_Total_USD"
        Me.T_Total_USD.Size = New System.Drawing.Size(79, 26)
        Me.T_Total_USD.TabIndex = 1888
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(359, 82)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 20)
        Me.Label35.TabIndex = 1889
        Me.Label35.Text = "Total ($)"
        '
        'T_Total_Gold
        '
        Me.T_Total_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold.Location = New System.Drawing.Point(222, 102)
        Me.T_Total_Gold.Name = "T_Total_Gold"
        Me.T_Total_Gold.Size = New System.Drawing.Size(79, 26)
        Me.T_Total_Gold.TabIndex = 1886
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(219, 82)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 20)
        Me.Label31.TabIndex = 1887
        Me.Label31.Text = "Total (g)"
        '
        'T_Total_USD_Only
        '
        Me.T_Total_USD_Only.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD_Only.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_USD_Only.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD_Only.Location = New System.Drawing.Point(315, 30)
        Me.T_Total_USD_Only.Name = "T_Total_USD_Only"
        Me.T_Total_USD_Only.Size = New System.Drawing.Size(79, 26)
        Me.T_Total_USD_Only.TabIndex = 1884
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(226, 33)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 20)
        Me.Label32.TabIndex = 1885
        Me.Label32.Text = "Total ($)"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.White
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(438, 38)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(268, 26)
        Me.T_Client_Name.TabIndex = 1997
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_Details
        '
        Me.DG_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Details.Location = New System.Drawing.Point(3, 387)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 29
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1503, 136)
        Me.DG_Details.TabIndex = 1995
        '
        'Column2
        '
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 125
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 43
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(299, 23)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(54, 30)
        Me.DG_DROP.TabIndex = 1993
        Me.DG_DROP.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(23, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 1990
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(118, 18)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(156, 26)
        Me.DTP_From.TabIndex = 1989
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(23, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 1992
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(118, 56)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(156, 26)
        Me.DTP_TO.TabIndex = 1991
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.Location = New System.Drawing.Point(3, 85)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 35
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1469, 298)
        Me.DG.TabIndex = 1988
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 4
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(850, 15)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(159, 45)
        Me.B_Search.TabIndex = 1987
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(283, 24)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(86, 20)
        Me.Label60.TabIndex = 1933
        Me.Label60.Text = "Other 2($)"
        '
        'T_T_O_Other1
        '
        Me.T_T_O_Other1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Other1.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Other1.Location = New System.Drawing.Point(186, 43)
        Me.T_T_O_Other1.Name = "T_T_O_Other1"
        Me.T_T_O_Other1.Size = New System.Drawing.Size(79, 26)
        Me.T_T_O_Other1.TabIndex = 1930
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(190, 24)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(86, 20)
        Me.Label61.TabIndex = 1931
        Me.Label61.Text = "Other 1($)"
        '
        'T_T_O_Other2
        '
        Me.T_T_O_Other2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_T_O_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_T_O_Other2.ForeColor = System.Drawing.Color.Black
        Me.T_T_O_Other2.Location = New System.Drawing.Point(283, 43)
        Me.T_T_O_Other2.Name = "T_T_O_Other2"
        Me.T_T_O_Other2.Size = New System.Drawing.Size(79, 26)
        Me.T_T_O_Other2.TabIndex = 1932
        '
        'CB_Retail
        '
        Me.CB_Retail.AutoSize = True
        Me.CB_Retail.BackColor = System.Drawing.Color.Gray
        Me.CB_Retail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Retail.ForeColor = System.Drawing.Color.White
        Me.CB_Retail.Location = New System.Drawing.Point(1343, 527)
        Me.CB_Retail.Name = "CB_Retail"
        Me.CB_Retail.Size = New System.Drawing.Size(150, 29)
        Me.CB_Retail.TabIndex = 2006
        Me.CB_Retail.Text = "Retail Client"
        Me.CB_Retail.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.T_T_O_Other2)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.T_T_O_Other1)
        Me.GroupBox4.Controls.Add(Me.Label61)
        Me.GroupBox4.Controls.Add(Me.T_T_O_Matrix)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.T_T_O_Pearl)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(6, 625)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(384, 71)
        Me.GroupBox4.TabIndex = 2001
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Other"
        '
        'BP_Zoom
        '
        Me.BP_Zoom.BackgroundImage = CType(resources.GetObject("BP_Zoom.BackgroundImage"), System.Drawing.Image)
        Me.BP_Zoom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Zoom.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Zoom.FlatAppearance.BorderSize = 4
        Me.BP_Zoom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Zoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Zoom.ForeColor = System.Drawing.Color.Black
        Me.BP_Zoom.Location = New System.Drawing.Point(1479, 84)
        Me.BP_Zoom.Name = "BP_Zoom"
        Me.BP_Zoom.Size = New System.Drawing.Size(78, 62)
        Me.BP_Zoom.TabIndex = 2007
        Me.BP_Zoom.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BP_Zoom.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BP_Zoom.UseVisualStyleBackColor = True
        Me.BP_Zoom.Visible = False
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1533, 572)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(152, 76)
        Me.B_Back.TabIndex = 1996
        Me.B_Back.Text = "PRINT"
        Me.B_Back.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Back.UseCompatibleTextRendering = True
        Me.B_Back.UseVisualStyleBackColor = True
        '
        'Bp_Load_Client
        '
        Me.Bp_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.Bp_Load_Client.BackgroundImage = CType(resources.GetObject("Bp_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.Bp_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Bp_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Bp_Load_Client.FlatAppearance.BorderSize = 0
        Me.Bp_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bp_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bp_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.Bp_Load_Client.Location = New System.Drawing.Point(721, 18)
        Me.Bp_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Bp_Load_Client.Name = "Bp_Load_Client"
        Me.Bp_Load_Client.Size = New System.Drawing.Size(66, 54)
        Me.Bp_Load_Client.TabIndex = 18637
        Me.Bp_Load_Client.UseVisualStyleBackColor = False
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1347, 655)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(160, 59)
        Me.B_Close1.TabIndex = 18638
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Special_Orders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1710, 840)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.Bp_Load_Client)
        Me.Controls.Add(Me.BP_Zoom)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.RB_USD_GOLD)
        Me.Controls.Add(Me.RB_USD)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.B_Back)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.CB_Retail)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "Frm_Reports_Special_Orders"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Special Orders"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label80 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents T_T_BD_Setting As TextBox
    Friend WithEvents T_T_BD_Total As TextBox
    Friend WithEvents T_T_BD_Stones As TextBox
    Friend WithEvents T_T_BD_Price As TextBox
    Friend WithEvents T_T_D_Setting As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_T_BD_CT As TextBox
    Friend WithEvents BP_Zoom As Button
    Friend WithEvents T_T_D_Total As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents T_T_CS_Setting As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_T_CS_Total As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents T_T_CS_Stone As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents T_T_CS_Price As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents T_T_CS_CT As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents T_T_D_Stones As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_T_D_Price As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_T_D_CT As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents T_T_G_Labor As TextBox
    Friend WithEvents RB_USD_GOLD As RadioButton
    Friend WithEvents RB_USD As RadioButton
    Friend WithEvents T_T_G_Total As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_T_G_24K As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_T_G_18K As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_T_O_Pearl As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_T_O_Matrix As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents T_Total_Cost_Gold As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Cost_USD As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents T_Total_USD As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents T_Total_Gold As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents T_Total_USD_Only As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents B_Back As Button
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents Column2 As DataGridViewImageColumn
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_Search As Button
    Friend WithEvents Label60 As Label
    Friend WithEvents T_T_O_Other1 As TextBox
    Friend WithEvents Label61 As Label
    Friend WithEvents T_T_O_Other2 As TextBox
    Friend WithEvents CB_Retail As CheckBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Bp_Load_Client As Button
    Friend WithEvents B_Close1 As Button
End Class
