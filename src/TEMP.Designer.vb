<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TEMP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TEMP))
        Me.P_Product_Details = New System.Windows.Forms.Panel()
        Me.TC_Supp = New System.Windows.Forms.TabControl()
        Me.TP_Gold = New System.Windows.Forms.TabPage()
        Me.T_G_Margin_Profit_Percentage = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_G_Labor_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.T_G_Labor_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB_G_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_G_SIZE = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_G_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_G_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.B_G_Delete = New System.Windows.Forms.Button()
        Me.B_G_Update = New System.Windows.Forms.Button()
        Me.T_G_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_G_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TP_Maint_Diamonds = New System.Windows.Forms.TabPage()
        Me.T_D_Price_CT = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.B_D_Delete = New System.Windows.Forms.Button()
        Me.B_D_Update = New System.Windows.Forms.Button()
        Me.T_D_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.T_D_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_D_Setting = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_D_Total = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T_D_Stones = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_D_Price = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_D_Ct = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TP_Color_Stone = New System.Windows.Forms.TabPage()
        Me.T_CS_Price_CT = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.B_CS_Delete = New System.Windows.Forms.Button()
        Me.B_CS_Update = New System.Windows.Forms.Button()
        Me.T_CS_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.T_CS_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.T_CS_Setting = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.T_CS_Total = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.T_CS_Stones = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.T_CS_Price = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.T_CS_CT = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TP_Other = New System.Windows.Forms.TabPage()
        Me.T_O_Other2 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.T_O_Other1 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.T_O_Supplier_Gold = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.T_O_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.B_O_Delete = New System.Windows.Forms.Button()
        Me.B_O_Update = New System.Windows.Forms.Button()
        Me.T_O_Matrix = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.T_O_Pearl = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TP_Other_Diamonds = New System.Windows.Forms.TabPage()
        Me.B_Import = New System.Windows.Forms.Button()
        Me.B_Load_Supplier = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Consignment = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.P_Product_Details.SuspendLayout()
        Me.TC_Supp.SuspendLayout()
        Me.TP_Gold.SuspendLayout()
        Me.TP_Maint_Diamonds.SuspendLayout()
        Me.TP_Color_Stone.SuspendLayout()
        Me.TP_Other.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Product_Details
        '
        Me.P_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product_Details.Controls.Add(Me.TC_Supp)
        Me.P_Product_Details.Location = New System.Drawing.Point(23, 181)
        Me.P_Product_Details.Name = "P_Product_Details"
        Me.P_Product_Details.Size = New System.Drawing.Size(528, 188)
        Me.P_Product_Details.TabIndex = 1877
        Me.P_Product_Details.Visible = False
        '
        'TC_Supp
        '
        Me.TC_Supp.Controls.Add(Me.TP_Gold)
        Me.TC_Supp.Controls.Add(Me.TP_Maint_Diamonds)
        Me.TC_Supp.Controls.Add(Me.TP_Color_Stone)
        Me.TC_Supp.Controls.Add(Me.TP_Other)
        Me.TC_Supp.Controls.Add(Me.TP_Other_Diamonds)
        Me.TC_Supp.Location = New System.Drawing.Point(3, 4)
        Me.TC_Supp.Name = "TC_Supp"
        Me.TC_Supp.SelectedIndex = 0
        Me.TC_Supp.Size = New System.Drawing.Size(518, 174)
        Me.TC_Supp.TabIndex = 0
        '
        'TP_Gold
        '
        Me.TP_Gold.Controls.Add(Me.T_G_Margin_Profit_Percentage)
        Me.TP_Gold.Controls.Add(Me.Label14)
        Me.TP_Gold.Controls.Add(Me.T_G_Labor_Selling_Price_USD)
        Me.TP_Gold.Controls.Add(Me.Label57)
        Me.TP_Gold.Controls.Add(Me.T_G_Labor_Cost_Price_Usd)
        Me.TP_Gold.Controls.Add(Me.Label15)
        Me.TP_Gold.Controls.Add(Me.CB_G_Stock_Type)
        Me.TP_Gold.Controls.Add(Me.Label1)
        Me.TP_Gold.Controls.Add(Me.CB_G_SIZE)
        Me.TP_Gold.Controls.Add(Me.Label5)
        Me.TP_Gold.Controls.Add(Me.CB_G_COLOR)
        Me.TP_Gold.Controls.Add(Me.Label6)
        Me.TP_Gold.Controls.Add(Me.T_G_Weight_Gold)
        Me.TP_Gold.Controls.Add(Me.Label11)
        Me.TP_Gold.Controls.Add(Me.B_G_Delete)
        Me.TP_Gold.Controls.Add(Me.B_G_Update)
        Me.TP_Gold.Controls.Add(Me.T_G_Supplier_Gold)
        Me.TP_Gold.Controls.Add(Me.Label27)
        Me.TP_Gold.Controls.Add(Me.T_G_Supplier_USD)
        Me.TP_Gold.Controls.Add(Me.Label38)
        Me.TP_Gold.Location = New System.Drawing.Point(4, 22)
        Me.TP_Gold.Name = "TP_Gold"
        Me.TP_Gold.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Gold.Size = New System.Drawing.Size(510, 148)
        Me.TP_Gold.TabIndex = 0
        Me.TP_Gold.Text = "Gold"
        Me.TP_Gold.UseVisualStyleBackColor = True
        '
        'T_G_Margin_Profit_Percentage
        '
        Me.T_G_Margin_Profit_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Margin_Profit_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_G_Margin_Profit_Percentage.Location = New System.Drawing.Point(155, 93)
        Me.T_G_Margin_Profit_Percentage.Name = "T_G_Margin_Profit_Percentage"
        Me.T_G_Margin_Profit_Percentage.Size = New System.Drawing.Size(104, 22)
        Me.T_G_Margin_Profit_Percentage.TabIndex = 1935
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(157, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 16)
        Me.Label14.TabIndex = 1936
        Me.Label14.Text = "% Margin Profit"
        '
        'T_G_Labor_Selling_Price_USD
        '
        Me.T_G_Labor_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Labor_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_G_Labor_Selling_Price_USD.Location = New System.Drawing.Point(3, 120)
        Me.T_G_Labor_Selling_Price_USD.Name = "T_G_Labor_Selling_Price_USD"
        Me.T_G_Labor_Selling_Price_USD.Size = New System.Drawing.Size(131, 22)
        Me.T_G_Labor_Selling_Price_USD.TabIndex = 1933
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(6, 101)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(132, 16)
        Me.Label57.TabIndex = 1934
        Me.Label57.Text = "Labor Selling $/gram"
        '
        'T_G_Labor_Cost_Price_Usd
        '
        Me.T_G_Labor_Cost_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Labor_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_G_Labor_Cost_Price_Usd.Location = New System.Drawing.Point(6, 71)
        Me.T_G_Labor_Cost_Price_Usd.Name = "T_G_Labor_Cost_Price_Usd"
        Me.T_G_Labor_Cost_Price_Usd.Size = New System.Drawing.Size(123, 22)
        Me.T_G_Labor_Cost_Price_Usd.TabIndex = 1931
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 16)
        Me.Label15.TabIndex = 1932
        Me.Label15.Text = "Labor Cost $ /gram"
        '
        'CB_G_Stock_Type
        '
        Me.CB_G_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_G_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_G_Stock_Type.FormattingEnabled = True
        Me.CB_G_Stock_Type.Items.AddRange(New Object() {"18K", "21K", "14K", "22K", "24K"})
        Me.CB_G_Stock_Type.Location = New System.Drawing.Point(344, 22)
        Me.CB_G_Stock_Type.Name = "CB_G_Stock_Type"
        Me.CB_G_Stock_Type.Size = New System.Drawing.Size(74, 24)
        Me.CB_G_Stock_Type.TabIndex = 1929
        Me.CB_G_Stock_Type.Tag = ""
        Me.CB_G_Stock_Type.Text = "18K"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(341, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 16)
        Me.Label1.TabIndex = 1930
        Me.Label1.Text = "Stock Type"
        '
        'CB_G_SIZE
        '
        Me.CB_G_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_G_SIZE.ForeColor = System.Drawing.Color.Black
        Me.CB_G_SIZE.FormattingEnabled = True
        Me.CB_G_SIZE.Location = New System.Drawing.Point(226, 22)
        Me.CB_G_SIZE.Name = "CB_G_SIZE"
        Me.CB_G_SIZE.Size = New System.Drawing.Size(98, 24)
        Me.CB_G_SIZE.TabIndex = 1926
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(110, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 1927
        Me.Label5.Text = "Color"
        '
        'CB_G_COLOR
        '
        Me.CB_G_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_G_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_G_COLOR.FormattingEnabled = True
        Me.CB_G_COLOR.Items.AddRange(New Object() {"White", "Gold", "Pink", "2 Colors", "3 Colors"})
        Me.CB_G_COLOR.Location = New System.Drawing.Point(108, 20)
        Me.CB_G_COLOR.Name = "CB_G_COLOR"
        Me.CB_G_COLOR.Size = New System.Drawing.Size(103, 24)
        Me.CB_G_COLOR.TabIndex = 1925
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(225, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 16)
        Me.Label6.TabIndex = 1928
        Me.Label6.Text = "Size"
        '
        'T_G_Weight_Gold
        '
        Me.T_G_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_G_Weight_Gold.Location = New System.Drawing.Point(9, 22)
        Me.T_G_Weight_Gold.Name = "T_G_Weight_Gold"
        Me.T_G_Weight_Gold.Size = New System.Drawing.Size(88, 22)
        Me.T_G_Weight_Gold.TabIndex = 1923
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 1924
        Me.Label11.Text = "Weight of Gold"
        '
        'B_G_Delete
        '
        Me.B_G_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.B_G_Delete.FlatAppearance.BorderSize = 2
        Me.B_G_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_G_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_G_Delete.ForeColor = System.Drawing.Color.White
        Me.B_G_Delete.Location = New System.Drawing.Point(407, 52)
        Me.B_G_Delete.BackColor = Color.Gray
        Me.B_G_Delete.Name = "B_G_Delete"
        Me.B_G_Delete.Size = New System.Drawing.Size(88, 36)
        Me.B_G_Delete.TabIndex = 1891
        Me.B_G_Delete.Text = "Delete"
        Me.B_G_Delete.UseVisualStyleBackColor = True
        '
        'B_G_Update
        '
        Me.B_G_Update.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_G_Update.FlatAppearance.BorderSize = 2
        Me.B_G_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_G_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_G_Update.ForeColor = System.Drawing.Color.White
        Me.B_G_Update.Location = New System.Drawing.Point(407, 99)
        Me.B_G_Update.BackColor = Color.Gray
        Me.B_G_Update.Name = "B_G_Update"
        Me.B_G_Update.Size = New System.Drawing.Size(88, 36)
        Me.B_G_Update.TabIndex = 506
        Me.B_G_Update.Text = "Update"
        Me.B_G_Update.UseVisualStyleBackColor = True
        '
        'T_G_Supplier_Gold
        '
        Me.T_G_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_G_Supplier_Gold.Location = New System.Drawing.Point(278, 72)
        Me.T_G_Supplier_Gold.Name = "T_G_Supplier_Gold"
        Me.T_G_Supplier_Gold.Size = New System.Drawing.Size(74, 22)
        Me.T_G_Supplier_Gold.TabIndex = 505
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(272, 52)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 16)
        Me.Label27.TabIndex = 1889
        Me.Label27.Text = "Supp (24K)"
        '
        'T_G_Supplier_USD
        '
        Me.T_G_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_G_Supplier_USD.Location = New System.Drawing.Point(281, 118)
        Me.T_G_Supplier_USD.Name = "T_G_Supplier_USD"
        Me.T_G_Supplier_USD.Size = New System.Drawing.Size(74, 22)
        Me.T_G_Supplier_USD.TabIndex = 504
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(275, 99)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(90, 16)
        Me.Label38.TabIndex = 1887
        Me.Label38.Text = "Supp (USD)"
        '
        'TP_Maint_Diamonds
        '
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Price_CT)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label62)
        Me.TP_Maint_Diamonds.Controls.Add(Me.B_D_Delete)
        Me.TP_Maint_Diamonds.Controls.Add(Me.B_D_Update)
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Supplier_Gold)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label44)
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Supplier_USD)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label45)
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Setting)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label39)
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Total)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label40)
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Stones)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label41)
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Price)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label42)
        Me.TP_Maint_Diamonds.Controls.Add(Me.T_D_Ct)
        Me.TP_Maint_Diamonds.Controls.Add(Me.Label43)
        Me.TP_Maint_Diamonds.Location = New System.Drawing.Point(4, 22)
        Me.TP_Maint_Diamonds.Name = "TP_Maint_Diamonds"
        Me.TP_Maint_Diamonds.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Maint_Diamonds.Size = New System.Drawing.Size(510, 148)
        Me.TP_Maint_Diamonds.TabIndex = 1
        Me.TP_Maint_Diamonds.Text = "Main Diamonds"
        Me.TP_Maint_Diamonds.UseVisualStyleBackColor = True
        '
        'T_D_Price_CT
        '
        Me.T_D_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_D_Price_CT.Location = New System.Drawing.Point(106, 31)
        Me.T_D_Price_CT.Name = "T_D_Price_CT"
        Me.T_D_Price_CT.Size = New System.Drawing.Size(70, 22)
        Me.T_D_Price_CT.TabIndex = 601
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(103, 13)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(73, 16)
        Me.Label62.TabIndex = 1905
        Me.Label62.Text = "Price/Ct ($)"
        '
        'B_D_Delete
        '
        Me.B_D_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.B_D_Delete.FlatAppearance.BorderSize = 4
        Me.B_D_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_D_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_D_Delete.ForeColor = System.Drawing.Color.White
        Me.B_D_Delete.Location = New System.Drawing.Point(394, 87)
        Me.B_D_Delete.BackColor = Color.Gray
        Me.B_D_Delete.Name = "B_D_Delete"
        Me.B_D_Delete.Size = New System.Drawing.Size(90, 41)
        Me.B_D_Delete.TabIndex = 1903
        Me.B_D_Delete.Text = "Delete"
        Me.B_D_Delete.UseVisualStyleBackColor = True
        '
        'B_D_Update
        '
        Me.B_D_Update.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_D_Update.FlatAppearance.BorderSize = 4
        Me.B_D_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_D_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_D_Update.ForeColor = System.Drawing.Color.White
        Me.B_D_Update.Location = New System.Drawing.Point(276, 87)
        Me.B_D_Update.BackColor = Color.Gray
        Me.B_D_Update.Name = "B_D_Update"
        Me.B_D_Update.Size = New System.Drawing.Size(90, 41)
        Me.B_D_Update.TabIndex = 607
        Me.B_D_Update.Text = "Update"
        Me.B_D_Update.UseVisualStyleBackColor = True
        '
        'T_D_Supplier_Gold
        '
        Me.T_D_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_D_Supplier_Gold.Location = New System.Drawing.Point(134, 106)
        Me.T_D_Supplier_Gold.Name = "T_D_Supplier_Gold"
        Me.T_D_Supplier_Gold.Size = New System.Drawing.Size(79, 22)
        Me.T_D_Supplier_Gold.TabIndex = 606
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(139, 85)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(83, 16)
        Me.Label44.TabIndex = 1901
        Me.Label44.Text = "Supp (24K)"
        '
        'T_D_Supplier_USD
        '
        Me.T_D_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_D_Supplier_USD.Location = New System.Drawing.Point(27, 106)
        Me.T_D_Supplier_USD.Name = "T_D_Supplier_USD"
        Me.T_D_Supplier_USD.Size = New System.Drawing.Size(74, 22)
        Me.T_D_Supplier_USD.TabIndex = 605
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(25, 87)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(90, 16)
        Me.Label45.TabIndex = 1899
        Me.Label45.Text = "Supp (USD)"
        '
        'T_D_Setting
        '
        Me.T_D_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_D_Setting.Location = New System.Drawing.Point(342, 31)
        Me.T_D_Setting.Name = "T_D_Setting"
        Me.T_D_Setting.Size = New System.Drawing.Size(70, 22)
        Me.T_D_Setting.TabIndex = 604
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(341, 13)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(67, 16)
        Me.Label39.TabIndex = 1897
        Me.Label39.Text = "Setting ($)"
        '
        'T_D_Total
        '
        Me.T_D_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Total.ForeColor = System.Drawing.Color.Black
        Me.T_D_Total.Location = New System.Drawing.Point(427, 31)
        Me.T_D_Total.Name = "T_D_Total"
        Me.T_D_Total.ReadOnly = True
        Me.T_D_Total.Size = New System.Drawing.Size(70, 22)
        Me.T_D_Total.TabIndex = 1894
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(437, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(57, 16)
        Me.Label40.TabIndex = 1895
        Me.Label40.Text = "Total ($)"
        '
        'T_D_Stones
        '
        Me.T_D_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_D_Stones.Location = New System.Drawing.Point(265, 31)
        Me.T_D_Stones.Name = "T_D_Stones"
        Me.T_D_Stones.Size = New System.Drawing.Size(70, 22)
        Me.T_D_Stones.TabIndex = 603
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(271, 12)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 16)
        Me.Label41.TabIndex = 1893
        Me.Label41.Text = "# Stones"
        '
        'T_D_Price
        '
        Me.T_D_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Price.ForeColor = System.Drawing.Color.Black
        Me.T_D_Price.Location = New System.Drawing.Point(189, 31)
        Me.T_D_Price.Name = "T_D_Price"
        Me.T_D_Price.ReadOnly = True
        Me.T_D_Price.Size = New System.Drawing.Size(70, 22)
        Me.T_D_Price.TabIndex = 1890
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(199, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 16)
        Me.Label42.TabIndex = 1891
        Me.Label42.Text = "Price ($)"
        '
        'T_D_Ct
        '
        Me.T_D_Ct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_D_Ct.ForeColor = System.Drawing.Color.Black
        Me.T_D_Ct.Location = New System.Drawing.Point(27, 31)
        Me.T_D_Ct.Name = "T_D_Ct"
        Me.T_D_Ct.Size = New System.Drawing.Size(70, 22)
        Me.T_D_Ct.TabIndex = 600
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(37, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(20, 16)
        Me.Label43.TabIndex = 1889
        Me.Label43.Text = "Ct"
        '
        'TP_Color_Stone
        '
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Price_CT)
        Me.TP_Color_Stone.Controls.Add(Me.Label63)
        Me.TP_Color_Stone.Controls.Add(Me.B_CS_Delete)
        Me.TP_Color_Stone.Controls.Add(Me.B_CS_Update)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Supplier_Gold)
        Me.TP_Color_Stone.Controls.Add(Me.Label46)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Supplier_USD)
        Me.TP_Color_Stone.Controls.Add(Me.Label47)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Setting)
        Me.TP_Color_Stone.Controls.Add(Me.Label48)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Total)
        Me.TP_Color_Stone.Controls.Add(Me.Label49)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Stones)
        Me.TP_Color_Stone.Controls.Add(Me.Label50)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_Price)
        Me.TP_Color_Stone.Controls.Add(Me.Label51)
        Me.TP_Color_Stone.Controls.Add(Me.T_CS_CT)
        Me.TP_Color_Stone.Controls.Add(Me.Label52)
        Me.TP_Color_Stone.Location = New System.Drawing.Point(4, 22)
        Me.TP_Color_Stone.Name = "TP_Color_Stone"
        Me.TP_Color_Stone.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Color_Stone.Size = New System.Drawing.Size(510, 148)
        Me.TP_Color_Stone.TabIndex = 2
        Me.TP_Color_Stone.Text = "Color Stones"
        Me.TP_Color_Stone.UseVisualStyleBackColor = True
        '
        'T_CS_Price_CT
        '
        Me.T_CS_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Price_CT.Location = New System.Drawing.Point(109, 32)
        Me.T_CS_Price_CT.Name = "T_CS_Price_CT"
        Me.T_CS_Price_CT.Size = New System.Drawing.Size(70, 22)
        Me.T_CS_Price_CT.TabIndex = 701
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(106, 14)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(73, 16)
        Me.Label63.TabIndex = 1921
        Me.Label63.Text = "Price/Ct ($)"
        '
        'B_CS_Delete
        '
        Me.B_CS_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.B_CS_Delete.FlatAppearance.BorderSize = 4
        Me.B_CS_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CS_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CS_Delete.ForeColor = System.Drawing.Color.White
        Me.B_CS_Delete.Location = New System.Drawing.Point(394, 98)
        Me.B_CS_Delete.BackColor = Color.Gray
        Me.B_CS_Delete.Name = "B_CS_Delete"
        Me.B_CS_Delete.Size = New System.Drawing.Size(90, 41)
        Me.B_CS_Delete.TabIndex = 1919
        Me.B_CS_Delete.Text = "Delete"
        Me.B_CS_Delete.UseVisualStyleBackColor = True
        '
        'B_CS_Update
        '
        Me.B_CS_Update.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_CS_Update.FlatAppearance.BorderSize = 4
        Me.B_CS_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CS_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CS_Update.ForeColor = System.Drawing.Color.White
        Me.B_CS_Update.Location = New System.Drawing.Point(276, 98)
        Me.B_CS_Update.BackColor = Color.Gray
        Me.B_CS_Update.Name = "B_CS_Update"
        Me.B_CS_Update.Size = New System.Drawing.Size(90, 41)
        Me.B_CS_Update.TabIndex = 707
        Me.B_CS_Update.Text = "Update"
        Me.B_CS_Update.UseVisualStyleBackColor = True
        '
        'T_CS_Supplier_Gold
        '
        Me.T_CS_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CS_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_CS_Supplier_Gold.Location = New System.Drawing.Point(126, 107)
        Me.T_CS_Supplier_Gold.Name = "T_CS_Supplier_Gold"
        Me.T_CS_Supplier_Gold.Size = New System.Drawing.Size(79, 22)
        Me.T_CS_Supplier_Gold.TabIndex = 706
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Red
        Me.Label46.Location = New System.Drawing.Point(131, 86)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(83, 16)
        Me.Label46.TabIndex = 1917
        Me.Label46.Text = "Supp (24K)"
        '
        'T_CS_Supplier_USD
        '
        Me.T_CS_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CS_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_CS_Supplier_USD.Location = New System.Drawing.Point(30, 107)
        Me.T_CS_Supplier_USD.Name = "T_CS_Supplier_USD"
        Me.T_CS_Supplier_USD.Size = New System.Drawing.Size(74, 22)
        Me.T_CS_Supplier_USD.TabIndex = 705
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(27, 86)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(90, 16)
        Me.Label47.TabIndex = 1915
        Me.Label47.Text = "Supp (USD)"
        '
        'T_CS_Setting
        '
        Me.T_CS_Setting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Setting.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Setting.Location = New System.Drawing.Point(338, 32)
        Me.T_CS_Setting.Name = "T_CS_Setting"
        Me.T_CS_Setting.Size = New System.Drawing.Size(70, 22)
        Me.T_CS_Setting.TabIndex = 704
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(337, 14)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 16)
        Me.Label48.TabIndex = 1913
        Me.Label48.Text = "Setting ($)"
        '
        'T_CS_Total
        '
        Me.T_CS_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Total.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Total.Location = New System.Drawing.Point(423, 32)
        Me.T_CS_Total.Name = "T_CS_Total"
        Me.T_CS_Total.ReadOnly = True
        Me.T_CS_Total.Size = New System.Drawing.Size(70, 22)
        Me.T_CS_Total.TabIndex = 1910
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(433, 13)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 16)
        Me.Label49.TabIndex = 1911
        Me.Label49.Text = "Total ($)"
        '
        'T_CS_Stones
        '
        Me.T_CS_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Stones.Location = New System.Drawing.Point(261, 32)
        Me.T_CS_Stones.Name = "T_CS_Stones"
        Me.T_CS_Stones.Size = New System.Drawing.Size(70, 22)
        Me.T_CS_Stones.TabIndex = 703
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(267, 13)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 16)
        Me.Label50.TabIndex = 1909
        Me.Label50.Text = "# Stones"
        '
        'T_CS_Price
        '
        Me.T_CS_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Price.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Price.Location = New System.Drawing.Point(185, 32)
        Me.T_CS_Price.Name = "T_CS_Price"
        Me.T_CS_Price.ReadOnly = True
        Me.T_CS_Price.Size = New System.Drawing.Size(70, 22)
        Me.T_CS_Price.TabIndex = 702
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(195, 13)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(57, 16)
        Me.Label51.TabIndex = 1907
        Me.Label51.Text = "Price ($)"
        '
        'T_CS_CT
        '
        Me.T_CS_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_CT.ForeColor = System.Drawing.Color.Black
        Me.T_CS_CT.Location = New System.Drawing.Point(32, 32)
        Me.T_CS_CT.Name = "T_CS_CT"
        Me.T_CS_CT.Size = New System.Drawing.Size(70, 22)
        Me.T_CS_CT.TabIndex = 700
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(41, 14)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(20, 16)
        Me.Label52.TabIndex = 1905
        Me.Label52.Text = "Ct"
        '
        'TP_Other
        '
        Me.TP_Other.Controls.Add(Me.T_O_Other2)
        Me.TP_Other.Controls.Add(Me.Label58)
        Me.TP_Other.Controls.Add(Me.T_O_Other1)
        Me.TP_Other.Controls.Add(Me.Label59)
        Me.TP_Other.Controls.Add(Me.T_O_Supplier_Gold)
        Me.TP_Other.Controls.Add(Me.Label55)
        Me.TP_Other.Controls.Add(Me.T_O_Supplier_USD)
        Me.TP_Other.Controls.Add(Me.Label56)
        Me.TP_Other.Controls.Add(Me.B_O_Delete)
        Me.TP_Other.Controls.Add(Me.B_O_Update)
        Me.TP_Other.Controls.Add(Me.T_O_Matrix)
        Me.TP_Other.Controls.Add(Me.Label53)
        Me.TP_Other.Controls.Add(Me.T_O_Pearl)
        Me.TP_Other.Controls.Add(Me.Label54)
        Me.TP_Other.Location = New System.Drawing.Point(4, 22)
        Me.TP_Other.Name = "TP_Other"
        Me.TP_Other.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Other.Size = New System.Drawing.Size(510, 148)
        Me.TP_Other.TabIndex = 3
        Me.TP_Other.Text = "Other"
        Me.TP_Other.UseVisualStyleBackColor = True
        '
        'T_O_Other2
        '
        Me.T_O_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Other2.ForeColor = System.Drawing.Color.Black
        Me.T_O_Other2.Location = New System.Drawing.Point(327, 30)
        Me.T_O_Other2.Name = "T_O_Other2"
        Me.T_O_Other2.Size = New System.Drawing.Size(70, 22)
        Me.T_O_Other2.TabIndex = 1928
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(327, 11)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(65, 16)
        Me.Label58.TabIndex = 1929
        Me.Label58.Text = "Other 2($)"
        '
        'T_O_Other1
        '
        Me.T_O_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Other1.ForeColor = System.Drawing.Color.Black
        Me.T_O_Other1.Location = New System.Drawing.Point(228, 30)
        Me.T_O_Other1.Name = "T_O_Other1"
        Me.T_O_Other1.Size = New System.Drawing.Size(70, 22)
        Me.T_O_Other1.TabIndex = 1926
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(231, 11)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(65, 16)
        Me.Label59.TabIndex = 1927
        Me.Label59.Text = "Other 1($)"
        '
        'T_O_Supplier_Gold
        '
        Me.T_O_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_O_Supplier_Gold.ForeColor = System.Drawing.Color.Red
        Me.T_O_Supplier_Gold.Location = New System.Drawing.Point(146, 103)
        Me.T_O_Supplier_Gold.Name = "T_O_Supplier_Gold"
        Me.T_O_Supplier_Gold.Size = New System.Drawing.Size(79, 22)
        Me.T_O_Supplier_Gold.TabIndex = 1924
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(151, 82)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(83, 16)
        Me.Label55.TabIndex = 1925
        Me.Label55.Text = "Supp (24K)"
        '
        'T_O_Supplier_USD
        '
        Me.T_O_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_O_Supplier_USD.ForeColor = System.Drawing.Color.Red
        Me.T_O_Supplier_USD.Location = New System.Drawing.Point(39, 103)
        Me.T_O_Supplier_USD.Name = "T_O_Supplier_USD"
        Me.T_O_Supplier_USD.Size = New System.Drawing.Size(74, 22)
        Me.T_O_Supplier_USD.TabIndex = 1922
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Red
        Me.Label56.Location = New System.Drawing.Point(37, 84)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(90, 16)
        Me.Label56.TabIndex = 1923
        Me.Label56.Text = "Supp (USD)"
        '
        'B_O_Delete
        '
        Me.B_O_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.B_O_Delete.FlatAppearance.BorderSize = 4
        Me.B_O_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_O_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_O_Delete.ForeColor = System.Drawing.Color.White
        Me.B_O_Delete.Location = New System.Drawing.Point(377, 94)
        Me.B_O_Delete.BackColor = Color.Gray
        Me.B_O_Delete.Name = "B_O_Delete"
        Me.B_O_Delete.Size = New System.Drawing.Size(90, 41)
        Me.B_O_Delete.TabIndex = 1921
        Me.B_O_Delete.Text = "Delete"
        Me.B_O_Delete.UseVisualStyleBackColor = True
        '
        'B_O_Update
        '
        Me.B_O_Update.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_O_Update.FlatAppearance.BorderSize = 4
        Me.B_O_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_O_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_O_Update.ForeColor = System.Drawing.Color.White
        Me.B_O_Update.Location = New System.Drawing.Point(259, 94)
        Me.B_O_Update.BackColor = Color.Gray
        Me.B_O_Update.Name = "B_O_Update"
        Me.B_O_Update.Size = New System.Drawing.Size(90, 41)
        Me.B_O_Update.TabIndex = 1920
        Me.B_O_Update.Text = "Update"
        Me.B_O_Update.UseVisualStyleBackColor = True
        '
        'T_O_Matrix
        '
        Me.T_O_Matrix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Matrix.ForeColor = System.Drawing.Color.Black
        Me.T_O_Matrix.Location = New System.Drawing.Point(141, 30)
        Me.T_O_Matrix.Name = "T_O_Matrix"
        Me.T_O_Matrix.Size = New System.Drawing.Size(70, 22)
        Me.T_O_Matrix.TabIndex = 1884
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(141, 11)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(61, 16)
        Me.Label53.TabIndex = 1885
        Me.Label53.Text = "Matrix ($)"
        '
        'T_O_Pearl
        '
        Me.T_O_Pearl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_O_Pearl.ForeColor = System.Drawing.Color.Black
        Me.T_O_Pearl.Location = New System.Drawing.Point(42, 30)
        Me.T_O_Pearl.Name = "T_O_Pearl"
        Me.T_O_Pearl.Size = New System.Drawing.Size(70, 22)
        Me.T_O_Pearl.TabIndex = 1882
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(52, 11)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(58, 16)
        Me.Label54.TabIndex = 1883
        Me.Label54.Text = "Pearl ($)"
        '
        'TP_Other_Diamonds
        '
        Me.TP_Other_Diamonds.Location = New System.Drawing.Point(4, 22)
        Me.TP_Other_Diamonds.Name = "TP_Other_Diamonds"
        Me.TP_Other_Diamonds.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Other_Diamonds.Size = New System.Drawing.Size(510, 148)
        Me.TP_Other_Diamonds.TabIndex = 4
        Me.TP_Other_Diamonds.Text = "Other Diamonds"
        Me.TP_Other_Diamonds.UseVisualStyleBackColor = True
        '
        'B_Import
        '
        Me.B_Import.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.B_Import.FlatAppearance.BorderSize = 4
        Me.B_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Import.ForeColor = System.Drawing.Color.White
        Me.B_Import.Location = New System.Drawing.Point(539, 130)
        Me.B_Import.BackColor = Color.Gray
        Me.B_Import.Name = "B_Import"
        Me.B_Import.Size = New System.Drawing.Size(71, 45)
        Me.B_Import.TabIndex = 1942
        Me.B_Import.Text = "Import"
        Me.B_Import.UseVisualStyleBackColor = True
        '
        'B_Load_Supplier
        '
        Me.B_Load_Supplier.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Supplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Supplier.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_Load_Supplier.FlatAppearance.BorderSize = 0
        Me.B_Load_Supplier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Supplier.ForeColor = System.Drawing.Color.White
        Me.B_Load_Supplier.Location = New System.Drawing.Point(404, 127)
        Me.B_Load_Supplier.Name = "B_Load_Supplier"
        Me.B_Load_Supplier.Size = New System.Drawing.Size(48, 45)
        Me.B_Load_Supplier.TabIndex = 1941
        Me.B_Load_Supplier.UseVisualStyleBackColor = False
        '
        'B_Add
        '
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.B_Add.FlatAppearance.BorderSize = 4
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(468, 130)
        Me.B_Add.BackColor = Color.Gray
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(59, 45)
        Me.B_Add.TabIndex = 1939
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.White
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(141, 144)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(261, 22)
        Me.T_Supplier_Name.TabIndex = 1940
        Me.T_Supplier_Name.Text = "Select Supplier"
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Load_Consignment
        '
        Me.B_Load_Consignment.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Consignment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Consignment.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Consignment.FlatAppearance.BorderSize = 0
        Me.B_Load_Consignment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Consignment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Consignment.ForeColor = System.Drawing.Color.White
        Me.B_Load_Consignment.Location = New System.Drawing.Point(413, 411)
        Me.B_Load_Consignment.Name = "B_Load_Consignment"
        Me.B_Load_Consignment.Size = New System.Drawing.Size(165, 55)
        Me.B_Load_Consignment.TabIndex = 18661
        Me.B_Load_Consignment.Text = "Load Remaining"
        Me.B_Load_Consignment.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(77, 420)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 16)
        Me.Label2.TabIndex = 18658
        Me.Label2.Text = "FROM"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(73, 440)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(137, 22)
        Me.DTP_From.TabIndex = 18657
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(244, 420)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 16)
        Me.Label3.TabIndex = 18660
        Me.Label3.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(247, 440)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(137, 22)
        Me.DTP_TO.TabIndex = 18659
        '
        'TEMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 613)
        Me.Controls.Add(Me.B_Load_Consignment)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.B_Import)
        Me.Controls.Add(Me.B_Load_Supplier)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.T_Supplier_Name)
        Me.Controls.Add(Me.P_Product_Details)
        Me.Name = "TEMP"
        Me.Text = "TEMP"
        Me.P_Product_Details.ResumeLayout(False)
        Me.TC_Supp.ResumeLayout(False)
        Me.TP_Gold.ResumeLayout(False)
        Me.TP_Gold.PerformLayout()
        Me.TP_Maint_Diamonds.ResumeLayout(False)
        Me.TP_Maint_Diamonds.PerformLayout()
        Me.TP_Color_Stone.ResumeLayout(False)
        Me.TP_Color_Stone.PerformLayout()
        Me.TP_Other.ResumeLayout(False)
        Me.TP_Other.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P_Product_Details As Panel
    Friend WithEvents TC_Supp As TabControl
    Friend WithEvents TP_Gold As TabPage
    Friend WithEvents T_G_Margin_Profit_Percentage As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_G_Labor_Selling_Price_USD As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents T_G_Labor_Cost_Price_Usd As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents CB_G_Stock_Type As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_G_SIZE As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_G_COLOR As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_G_Weight_Gold As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents B_G_Delete As Button
    Friend WithEvents B_G_Update As Button
    Friend WithEvents T_G_Supplier_Gold As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents T_G_Supplier_USD As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents TP_Maint_Diamonds As TabPage
    Friend WithEvents T_D_Price_CT As TextBox
    Friend WithEvents Label62 As Label
    Friend WithEvents B_D_Delete As Button
    Friend WithEvents B_D_Update As Button
    Friend WithEvents T_D_Supplier_Gold As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents T_D_Supplier_USD As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents T_D_Setting As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents T_D_Total As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents T_D_Stones As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents T_D_Price As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents T_D_Ct As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents TP_Color_Stone As TabPage
    Friend WithEvents T_CS_Price_CT As TextBox
    Friend WithEvents Label63 As Label
    Friend WithEvents B_CS_Delete As Button
    Friend WithEvents B_CS_Update As Button
    Friend WithEvents T_CS_Supplier_Gold As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents T_CS_Supplier_USD As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents T_CS_Setting As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents T_CS_Total As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents T_CS_Stones As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents T_CS_Price As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents T_CS_CT As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents TP_Other As TabPage
    Friend WithEvents T_O_Other2 As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents T_O_Other1 As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents T_O_Supplier_Gold As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents T_O_Supplier_USD As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents B_O_Delete As Button
    Friend WithEvents B_O_Update As Button
    Friend WithEvents T_O_Matrix As TextBox
    Friend WithEvents Label53 As Label
    Friend WithEvents T_O_Pearl As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents TP_Other_Diamonds As TabPage
    Friend WithEvents B_Import As Button
    Friend WithEvents B_Load_Supplier As Button
    Friend WithEvents B_Add As Button
    Friend WithEvents T_Supplier_Name As TextBox
    Friend WithEvents B_Load_Consignment As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents DTP_TO As DateTimePicker
End Class
