<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Production_Viewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Production_Viewer))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Gold_Ounce = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.RB_Other = New System.Windows.Forms.RadioButton()
        Me.RB_Stones = New System.Windows.Forms.RadioButton()
        Me.RB_Gold = New System.Windows.Forms.RadioButton()
        Me.P_Detail_Options = New System.Windows.Forms.Panel()
        Me.B_View = New System.Windows.Forms.Button()
        Me.G_Tag = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Line6 = New System.Windows.Forms.TextBox()
        Me.T_Line5 = New System.Windows.Forms.TextBox()
        Me.T_Line4 = New System.Windows.Forms.TextBox()
        Me.T_Line3 = New System.Windows.Forms.TextBox()
        Me.T_Line2 = New System.Windows.Forms.TextBox()
        Me.T_Line1 = New System.Windows.Forms.TextBox()
        Me.DG_Product_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.P_Product_Totals = New System.Windows.Forms.GroupBox()
        Me.P_Split_Charges = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_Gold_995 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Total_Money = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.T_P_Overall_Selling = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_P_Overall_Cost = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_P_Selling_Price = New System.Windows.Forms.TextBox()
        Me.T_P_Margin_Profit = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_P_Total_Labor_Selling = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_P_Equivalent_Platinum = New System.Windows.Forms.TextBox()
        Me.T_P_Equivalent_Silver_952 = New System.Windows.Forms.TextBox()
        Me.T_P_Equivalent_Gold_18K = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Diamond_Stones = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Other_Cost = New System.Windows.Forms.TextBox()
        Me.CB_Fixed_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.T_Notes = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.T_PO_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.DG_Temp2 = New System.Windows.Forms.DataGridView()
        Me.P_Product.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.P_Detail_Options.SuspendLayout()
        Me.G_Tag.SuspendLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Product_Totals.SuspendLayout()
        Me.P_Split_Charges.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P_Product
        '
        Me.P_Product.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product.Controls.Add(Me.Label16)
        Me.P_Product.Controls.Add(Me.T_Gold_Ounce)
        Me.P_Product.Controls.Add(Me.Panel3)
        Me.P_Product.Controls.Add(Me.P_Detail_Options)
        Me.P_Product.Controls.Add(Me.G_Tag)
        Me.P_Product.Controls.Add(Me.DG_Product_Details)
        Me.P_Product.Controls.Add(Me.P_Product_Totals)
        Me.P_Product.Location = New System.Drawing.Point(16, 44)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1745, 699)
        Me.P_Product.TabIndex = 604
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(1239, 93)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(129, 20)
        Me.Label16.TabIndex = 18654
        Me.Label16.Text = "GOLD OUNCE"
        '
        'T_Gold_Ounce
        '
        Me.T_Gold_Ounce.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Ounce.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Gold_Ounce.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Ounce.Location = New System.Drawing.Point(1391, 93)
        Me.T_Gold_Ounce.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Gold_Ounce.Name = "T_Gold_Ounce"
        Me.T_Gold_Ounce.Size = New System.Drawing.Size(300, 26)
        Me.T_Gold_Ounce.TabIndex = 18653
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.B_Load)
        Me.Panel3.Controls.Add(Me.RB_Other)
        Me.Panel3.Controls.Add(Me.RB_Stones)
        Me.Panel3.Controls.Add(Me.RB_Gold)
        Me.Panel3.Location = New System.Drawing.Point(8, 18)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(729, 54)
        Me.Panel3.TabIndex = 18652
        '
        'B_Load
        '
        Me.B_Load.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Load.FlatAppearance.BorderSize = 0
        Me.B_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load.ForeColor = System.Drawing.Color.White
        Me.B_Load.Location = New System.Drawing.Point(546, 4)
        Me.B_Load.BackColor = Color.Gray
        Me.B_Load.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(155, 44)
        Me.B_Load.TabIndex = 18653
        Me.B_Load.Text = "LOAD DETAILS"
        Me.B_Load.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Load.UseCompatibleTextRendering = True
        Me.B_Load.UseVisualStyleBackColor = True
        '
        'RB_Other
        '
        Me.RB_Other.BackgroundImage = CType(resources.GetObject("RB_Other.BackgroundImage"), System.Drawing.Image)
        Me.RB_Other.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Other.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Other.ForeColor = System.Drawing.Color.White
        Me.RB_Other.Location = New System.Drawing.Point(357, 12)
        Me.RB_Other.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Other.Name = "RB_Other"
        Me.RB_Other.Size = New System.Drawing.Size(155, 28)
        Me.RB_Other.TabIndex = 5
        Me.RB_Other.TabStop = True
        Me.RB_Other.Text = "OTHER"
        Me.RB_Other.UseVisualStyleBackColor = True
        '
        'RB_Stones
        '
        Me.RB_Stones.BackgroundImage = CType(resources.GetObject("RB_Stones.BackgroundImage"), System.Drawing.Image)
        Me.RB_Stones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Stones.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Stones.ForeColor = System.Drawing.Color.White
        Me.RB_Stones.Location = New System.Drawing.Point(183, 12)
        Me.RB_Stones.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Stones.Name = "RB_Stones"
        Me.RB_Stones.Size = New System.Drawing.Size(155, 28)
        Me.RB_Stones.TabIndex = 4
        Me.RB_Stones.TabStop = True
        Me.RB_Stones.Text = "STONES"
        Me.RB_Stones.UseVisualStyleBackColor = True
        '
        'RB_Gold
        '
        Me.RB_Gold.BackgroundImage = CType(resources.GetObject("RB_Gold.BackgroundImage"), System.Drawing.Image)
        Me.RB_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold.Checked = True
        Me.RB_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold.ForeColor = System.Drawing.Color.White
        Me.RB_Gold.Location = New System.Drawing.Point(7, 13)
        Me.RB_Gold.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.RB_Gold.Name = "RB_Gold"
        Me.RB_Gold.Size = New System.Drawing.Size(155, 28)
        Me.RB_Gold.TabIndex = 3
        Me.RB_Gold.TabStop = True
        Me.RB_Gold.Text = "GOLD"
        Me.RB_Gold.UseVisualStyleBackColor = True
        '
        'P_Detail_Options
        '
        Me.P_Detail_Options.Controls.Add(Me.B_View)
        Me.P_Detail_Options.Location = New System.Drawing.Point(814, 18)
        Me.P_Detail_Options.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Detail_Options.Name = "P_Detail_Options"
        Me.P_Detail_Options.Size = New System.Drawing.Size(189, 58)
        Me.P_Detail_Options.TabIndex = 18648
        Me.P_Detail_Options.Visible = False
        '
        'B_View
        '
        Me.B_View.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_View.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_View.FlatAppearance.BorderSize = 0
        Me.B_View.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_View.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_View.ForeColor = System.Drawing.Color.White
        Me.B_View.Location = New System.Drawing.Point(15, 4)
        Me.B_View.BackColor = Color.Gray
        Me.B_View.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_View.Name = "B_View"
        Me.B_View.Size = New System.Drawing.Size(155, 44)
        Me.B_View.TabIndex = 18649
        Me.B_View.Text = "VIEW"
        Me.B_View.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_View.UseCompatibleTextRendering = True
        Me.B_View.UseVisualStyleBackColor = True
        '
        'G_Tag
        '
        Me.G_Tag.Controls.Add(Me.Label11)
        Me.G_Tag.Controls.Add(Me.Label14)
        Me.G_Tag.Controls.Add(Me.Label15)
        Me.G_Tag.Controls.Add(Me.Label10)
        Me.G_Tag.Controls.Add(Me.Label9)
        Me.G_Tag.Controls.Add(Me.Label6)
        Me.G_Tag.Controls.Add(Me.T_Line6)
        Me.G_Tag.Controls.Add(Me.T_Line5)
        Me.G_Tag.Controls.Add(Me.T_Line4)
        Me.G_Tag.Controls.Add(Me.T_Line3)
        Me.G_Tag.Controls.Add(Me.T_Line2)
        Me.G_Tag.Controls.Add(Me.T_Line1)
        Me.G_Tag.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G_Tag.Location = New System.Drawing.Point(1219, 136)
        Me.G_Tag.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.G_Tag.Name = "G_Tag"
        Me.G_Tag.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.G_Tag.Size = New System.Drawing.Size(517, 238)
        Me.G_Tag.TabIndex = 18646
        Me.G_Tag.TabStop = False
        Me.G_Tag.Text = "TAG DETAILS"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(19, 204)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 20)
        Me.Label11.TabIndex = 1934
        Me.Label11.Text = "LINE6"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(19, 166)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 20)
        Me.Label14.TabIndex = 1933
        Me.Label14.Text = "LINE5"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(19, 128)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 20)
        Me.Label15.TabIndex = 1932
        Me.Label15.Text = "LINE4"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(19, 90)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 20)
        Me.Label10.TabIndex = 1931
        Me.Label10.Text = "LINE3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(19, 52)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 20)
        Me.Label9.TabIndex = 1930
        Me.Label9.Text = "PRICE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(19, 18)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 20)
        Me.Label6.TabIndex = 1929
        Me.Label6.Text = "BARCODE"
        '
        'T_Line6
        '
        Me.T_Line6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line6.ForeColor = System.Drawing.Color.Black
        Me.T_Line6.Location = New System.Drawing.Point(171, 204)
        Me.T_Line6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Line6.Name = "T_Line6"
        Me.T_Line6.Size = New System.Drawing.Size(300, 26)
        Me.T_Line6.TabIndex = 1871
        '
        'T_Line5
        '
        Me.T_Line5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line5.ForeColor = System.Drawing.Color.Black
        Me.T_Line5.Location = New System.Drawing.Point(171, 166)
        Me.T_Line5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Line5.Name = "T_Line5"
        Me.T_Line5.Size = New System.Drawing.Size(300, 26)
        Me.T_Line5.TabIndex = 1870
        '
        'T_Line4
        '
        Me.T_Line4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line4.ForeColor = System.Drawing.Color.Black
        Me.T_Line4.Location = New System.Drawing.Point(171, 128)
        Me.T_Line4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Line4.Name = "T_Line4"
        Me.T_Line4.Size = New System.Drawing.Size(300, 26)
        Me.T_Line4.TabIndex = 1869
        '
        'T_Line3
        '
        Me.T_Line3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line3.ForeColor = System.Drawing.Color.Black
        Me.T_Line3.Location = New System.Drawing.Point(171, 90)
        Me.T_Line3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Line3.Name = "T_Line3"
        Me.T_Line3.Size = New System.Drawing.Size(300, 26)
        Me.T_Line3.TabIndex = 1868
        '
        'T_Line2
        '
        Me.T_Line2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line2.ForeColor = System.Drawing.Color.Black
        Me.T_Line2.Location = New System.Drawing.Point(171, 52)
        Me.T_Line2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Line2.Name = "T_Line2"
        Me.T_Line2.Size = New System.Drawing.Size(300, 26)
        Me.T_Line2.TabIndex = 1867
        '
        'T_Line1
        '
        Me.T_Line1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Line1.ForeColor = System.Drawing.Color.Black
        Me.T_Line1.Location = New System.Drawing.Point(171, 18)
        Me.T_Line1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Line1.Name = "T_Line1"
        Me.T_Line1.Size = New System.Drawing.Size(300, 26)
        Me.T_Line1.TabIndex = 1866
        '
        'DG_Product_Details
        '
        Me.DG_Product_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Product_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Product_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Product_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Product_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Product_Details.Location = New System.Drawing.Point(5, 74)
        Me.DG_Product_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Product_Details.Name = "DG_Product_Details"
        Me.DG_Product_Details.RowHeadersVisible = False
        Me.DG_Product_Details.RowHeadersWidth = 51
        Me.DG_Product_Details.RowTemplate.Height = 40
        Me.DG_Product_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Product_Details.Size = New System.Drawing.Size(1208, 364)
        Me.DG_Product_Details.TabIndex = 18642
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Select"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Select"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 53
        '
        'P_Product_Totals
        '
        Me.P_Product_Totals.Controls.Add(Me.P_Split_Charges)
        Me.P_Product_Totals.Controls.Add(Me.Panel2)
        Me.P_Product_Totals.Controls.Add(Me.Panel1)
        Me.P_Product_Totals.Controls.Add(Me.CB_Fixed_Selling_Price)
        Me.P_Product_Totals.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.P_Product_Totals.Controls.Add(Me.T_Notes)
        Me.P_Product_Totals.Controls.Add(Me.Label104)
        Me.P_Product_Totals.Location = New System.Drawing.Point(5, 450)
        Me.P_Product_Totals.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product_Totals.Name = "P_Product_Totals"
        Me.P_Product_Totals.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Product_Totals.Size = New System.Drawing.Size(1733, 224)
        Me.P_Product_Totals.TabIndex = 1937
        Me.P_Product_Totals.TabStop = False
        Me.P_Product_Totals.Text = "Pricing"
        '
        'P_Split_Charges
        '
        Me.P_Split_Charges.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Split_Charges.Controls.Add(Me.Label18)
        Me.P_Split_Charges.Controls.Add(Me.T_Total_Gold_995)
        Me.P_Split_Charges.Controls.Add(Me.Label21)
        Me.P_Split_Charges.Controls.Add(Me.T_Total_Money)
        Me.P_Split_Charges.Location = New System.Drawing.Point(809, 115)
        Me.P_Split_Charges.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Split_Charges.Name = "P_Split_Charges"
        Me.P_Split_Charges.Size = New System.Drawing.Size(415, 64)
        Me.P_Split_Charges.TabIndex = 18650
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(182, 4)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(175, 20)
        Me.Label18.TabIndex = 1887
        Me.Label18.Text = "TOTAL GOLD (995)"
        '
        'T_Total_Gold_995
        '
        Me.T_Total_Gold_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold_995.Location = New System.Drawing.Point(186, 26)
        Me.T_Total_Gold_995.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold_995.Name = "T_Total_Gold_995"
        Me.T_Total_Gold_995.Size = New System.Drawing.Size(173, 26)
        Me.T_Total_Gold_995.TabIndex = 1886
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(11, 4)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(135, 20)
        Me.Label21.TabIndex = 1885
        Me.Label21.Text = "TOTAL MONEY"
        '
        'T_Total_Money
        '
        Me.T_Total_Money.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Money.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Money.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Money.Location = New System.Drawing.Point(21, 30)
        Me.T_Total_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Money.Name = "T_Total_Money"
        Me.T_Total_Money.Size = New System.Drawing.Size(147, 26)
        Me.T_Total_Money.TabIndex = 1865
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.T_P_Overall_Selling)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.T_P_Overall_Cost)
        Me.Panel2.Controls.Add(Me.T_P_Total_Cost)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.T_P_Selling_Price)
        Me.Panel2.Controls.Add(Me.T_P_Margin_Profit)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(384, 23)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(393, 184)
        Me.Panel2.TabIndex = 18649
        '
        'T_P_Overall_Selling
        '
        Me.T_P_Overall_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Overall_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Overall_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Overall_Selling.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Overall_Selling.Location = New System.Drawing.Point(18, 144)
        Me.T_P_Overall_Selling.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Overall_Selling.Name = "T_P_Overall_Selling"
        Me.T_P_Overall_Selling.ReadOnly = True
        Me.T_P_Overall_Selling.Size = New System.Drawing.Size(151, 26)
        Me.T_P_Overall_Selling.TabIndex = 1929
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(14, 121)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(174, 20)
        Me.Label23.TabIndex = 1930
        Me.Label23.Text = "OVERALL SELLING"
        '
        'T_P_Overall_Cost
        '
        Me.T_P_Overall_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Overall_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Overall_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Overall_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Overall_Cost.Location = New System.Drawing.Point(18, 24)
        Me.T_P_Overall_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Overall_Cost.Name = "T_P_Overall_Cost"
        Me.T_P_Overall_Cost.ReadOnly = True
        Me.T_P_Overall_Cost.Size = New System.Drawing.Size(151, 26)
        Me.T_P_Overall_Cost.TabIndex = 1884
        '
        'T_P_Total_Cost
        '
        Me.T_P_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Cost.Location = New System.Drawing.Point(15, 82)
        Me.T_P_Total_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Total_Cost.Name = "T_P_Total_Cost"
        Me.T_P_Total_Cost.ReadOnly = True
        Me.T_P_Total_Cost.Size = New System.Drawing.Size(154, 26)
        Me.T_P_Total_Cost.TabIndex = 1885
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(216, 4)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(94, 20)
        Me.Label57.TabIndex = 18662
        Me.Label57.Text = "PROFIT %"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(14, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 20)
        Me.Label8.TabIndex = 18660
        Me.Label8.Text = "FINAL COST "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(216, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(143, 20)
        Me.Label12.TabIndex = 18656
        Me.Label12.Text = "SELLING PRICE"
        '
        'T_P_Selling_Price
        '
        Me.T_P_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_P_Selling_Price.Location = New System.Drawing.Point(210, 144)
        Me.T_P_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Selling_Price.Name = "T_P_Selling_Price"
        Me.T_P_Selling_Price.Size = New System.Drawing.Size(170, 26)
        Me.T_P_Selling_Price.TabIndex = 1878
        '
        'T_P_Margin_Profit
        '
        Me.T_P_Margin_Profit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Margin_Profit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Margin_Profit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Margin_Profit.ForeColor = System.Drawing.Color.Black
        Me.T_P_Margin_Profit.Location = New System.Drawing.Point(221, 27)
        Me.T_P_Margin_Profit.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Margin_Profit.Name = "T_P_Margin_Profit"
        Me.T_P_Margin_Profit.Size = New System.Drawing.Size(159, 26)
        Me.T_P_Margin_Profit.TabIndex = 1865
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(10, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(147, 20)
        Me.Label13.TabIndex = 18659
        Me.Label13.Text = "OVERALL COST"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.T_P_Total_Labor_Selling)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.T_P_Equivalent_Platinum)
        Me.Panel1.Controls.Add(Me.T_P_Equivalent_Silver_952)
        Me.Panel1.Controls.Add(Me.T_P_Equivalent_Gold_18K)
        Me.Panel1.Controls.Add(Me.T_P_Total_Diamond_Stones)
        Me.Panel1.Controls.Add(Me.T_P_Total_Other_Cost)
        Me.Panel1.Location = New System.Drawing.Point(8, 23)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(367, 184)
        Me.Panel1.TabIndex = 18648
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 20)
        Me.Label5.TabIndex = 18662
        Me.Label5.Text = "EQUI PLATINUM"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(7, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 20)
        Me.Label1.TabIndex = 18661
        Me.Label1.Text = "EQUI SILVER 952"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(142, 20)
        Me.Label4.TabIndex = 18655
        Me.Label4.Text = "DMD && STONES"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 20)
        Me.Label7.TabIndex = 18657
        Me.Label7.Text = "OTHER"
        '
        'T_P_Total_Labor_Selling
        '
        Me.T_P_Total_Labor_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Labor_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Labor_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Labor_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Labor_Selling.Location = New System.Drawing.Point(208, 118)
        Me.T_P_Total_Labor_Selling.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Total_Labor_Selling.Name = "T_P_Total_Labor_Selling"
        Me.T_P_Total_Labor_Selling.ReadOnly = True
        Me.T_P_Total_Labor_Selling.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Labor_Selling.TabIndex = 1890
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(7, 116)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 20)
        Me.Label20.TabIndex = 1891
        Me.Label20.Text = "TOTAL LABOR"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 20)
        Me.Label2.TabIndex = 18658
        Me.Label2.Text = "EQUIV GOLD18K"
        '
        'T_P_Equivalent_Platinum
        '
        Me.T_P_Equivalent_Platinum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Equivalent_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Equivalent_Platinum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Equivalent_Platinum.ForeColor = System.Drawing.Color.Black
        Me.T_P_Equivalent_Platinum.Location = New System.Drawing.Point(208, 62)
        Me.T_P_Equivalent_Platinum.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Equivalent_Platinum.Name = "T_P_Equivalent_Platinum"
        Me.T_P_Equivalent_Platinum.ReadOnly = True
        Me.T_P_Equivalent_Platinum.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Platinum.TabIndex = 1888
        '
        'T_P_Equivalent_Silver_952
        '
        Me.T_P_Equivalent_Silver_952.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Equivalent_Silver_952.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Equivalent_Silver_952.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Equivalent_Silver_952.ForeColor = System.Drawing.Color.Black
        Me.T_P_Equivalent_Silver_952.Location = New System.Drawing.Point(208, 36)
        Me.T_P_Equivalent_Silver_952.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Equivalent_Silver_952.Name = "T_P_Equivalent_Silver_952"
        Me.T_P_Equivalent_Silver_952.ReadOnly = True
        Me.T_P_Equivalent_Silver_952.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Silver_952.TabIndex = 1886
        '
        'T_P_Equivalent_Gold_18K
        '
        Me.T_P_Equivalent_Gold_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Equivalent_Gold_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Equivalent_Gold_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Equivalent_Gold_18K.ForeColor = System.Drawing.Color.Black
        Me.T_P_Equivalent_Gold_18K.Location = New System.Drawing.Point(208, 10)
        Me.T_P_Equivalent_Gold_18K.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Equivalent_Gold_18K.Name = "T_P_Equivalent_Gold_18K"
        Me.T_P_Equivalent_Gold_18K.ReadOnly = True
        Me.T_P_Equivalent_Gold_18K.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Gold_18K.TabIndex = 1884
        '
        'T_P_Total_Diamond_Stones
        '
        Me.T_P_Total_Diamond_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Diamond_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Diamond_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Diamond_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Diamond_Stones.Location = New System.Drawing.Point(208, 88)
        Me.T_P_Total_Diamond_Stones.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Total_Diamond_Stones.Name = "T_P_Total_Diamond_Stones"
        Me.T_P_Total_Diamond_Stones.ReadOnly = True
        Me.T_P_Total_Diamond_Stones.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Diamond_Stones.TabIndex = 1859
        '
        'T_P_Total_Other_Cost
        '
        Me.T_P_Total_Other_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Other_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Other_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Other_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Other_Cost.Location = New System.Drawing.Point(208, 148)
        Me.T_P_Total_Other_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_P_Total_Other_Cost.Name = "T_P_Total_Other_Cost"
        Me.T_P_Total_Other_Cost.ReadOnly = True
        Me.T_P_Total_Other_Cost.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Other_Cost.TabIndex = 1882
        '
        'CB_Fixed_Selling_Price
        '
        Me.CB_Fixed_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Selling_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Fixed_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Selling_Price.Location = New System.Drawing.Point(826, 61)
        Me.CB_Fixed_Selling_Price.BackColor = Color.Gray
        Me.CB_Fixed_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Fixed_Selling_Price.Name = "CB_Fixed_Selling_Price"
        Me.CB_Fixed_Selling_Price.Size = New System.Drawing.Size(319, 24)
        Me.CB_Fixed_Selling_Price.TabIndex = 1907
        Me.CB_Fixed_Selling_Price.Text = "FIXED SELLING PRICE"
        Me.CB_Fixed_Selling_Price.UseVisualStyleBackColor = True
        Me.CB_Fixed_Selling_Price.Visible = False
        '
        'CB_Fixed_Cost_Price
        '
        Me.CB_Fixed_Cost_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Cost_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Fixed_Cost_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(826, 29)
        Me.CB_Fixed_Cost_Price.BackColor = Color.Gray
        Me.CB_Fixed_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(319, 24)
        Me.CB_Fixed_Cost_Price.TabIndex = 18647
        Me.CB_Fixed_Cost_Price.Text = "FIXED COST PRICE"
        Me.CB_Fixed_Cost_Price.UseVisualStyleBackColor = True
        Me.CB_Fixed_Cost_Price.Visible = False
        '
        'T_Notes
        '
        Me.T_Notes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_Notes.Location = New System.Drawing.Point(1291, 15)
        Me.T_Notes.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Notes.Multiline = True
        Me.T_Notes.Name = "T_Notes"
        Me.T_Notes.Size = New System.Drawing.Size(425, 68)
        Me.T_Notes.TabIndex = 1968
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(1211, 18)
        Me.Label104.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(68, 20)
        Me.Label104.TabIndex = 1969
        Me.Label104.Text = "NOTES"
        '
        'B_Save
        '
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1575, 751)
        Me.B_Save.BackColor = Color.Gray
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(159, 64)
        Me.B_Save.TabIndex = 18644
        Me.B_Save.Text = "Close"
        Me.B_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Save.UseCompatibleTextRendering = True
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'T_PO_Number
        '
        Me.T_PO_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_Number.Enabled = False
        Me.T_PO_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PO_Number.ForeColor = System.Drawing.Color.Black
        Me.T_PO_Number.Location = New System.Drawing.Point(81, 7)
        Me.T_PO_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PO_Number.Name = "T_PO_Number"
        Me.T_PO_Number.ReadOnly = True
        Me.T_PO_Number.Size = New System.Drawing.Size(121, 26)
        Me.T_PO_Number.TabIndex = 18645
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(19, 11)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 20)
        Me.Label3.TabIndex = 18646
        Me.Label3.Text = "PO#"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(992, 7)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp.TabIndex = 18647
        Me.DG_Temp.Visible = False
        '
        'DG_Temp2
        '
        Me.DG_Temp2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp2.Location = New System.Drawing.Point(1083, 7)
        Me.DG_Temp2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp2.Name = "DG_Temp2"
        Me.DG_Temp2.RowHeadersWidth = 51
        Me.DG_Temp2.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp2.TabIndex = 18648
        Me.DG_Temp2.Visible = False
        '
        'Frm_Production_Viewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1809, 837)
        Me.Controls.Add(Me.DG_Temp2)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_PO_Number)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.P_Product)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Production_Viewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Viewer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Product.ResumeLayout(False)
        Me.P_Product.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.P_Detail_Options.ResumeLayout(False)
        Me.G_Tag.ResumeLayout(False)
        Me.G_Tag.PerformLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Product_Totals.ResumeLayout(False)
        Me.P_Product_Totals.PerformLayout()
        Me.P_Split_Charges.ResumeLayout(False)
        Me.P_Split_Charges.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents P_Product As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Gold_Ounce As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents B_Load As Button
    Friend WithEvents RB_Other As RadioButton
    Friend WithEvents RB_Stones As RadioButton
    Friend WithEvents RB_Gold As RadioButton
    Friend WithEvents P_Detail_Options As Panel
    Friend WithEvents B_View As Button
    Friend WithEvents G_Tag As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Line6 As TextBox
    Friend WithEvents T_Line5 As TextBox
    Friend WithEvents T_Line4 As TextBox
    Friend WithEvents T_Line3 As TextBox
    Friend WithEvents T_Line2 As TextBox
    Friend WithEvents T_Line1 As TextBox
    Friend WithEvents DG_Product_Details As DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents P_Product_Totals As GroupBox
    Friend WithEvents CB_Fixed_Selling_Price As CheckBox
    Friend WithEvents CB_Fixed_Cost_Price As CheckBox
    Friend WithEvents T_Notes As TextBox
    Friend WithEvents Label104 As Label
    Friend WithEvents B_Save As Button
    Friend WithEvents T_PO_Number As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents DG_Temp2 As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents T_P_Overall_Selling As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents T_P_Overall_Cost As TextBox
    Friend WithEvents T_P_Total_Cost As TextBox
    Friend WithEvents T_P_Selling_Price As TextBox
    Friend WithEvents T_P_Margin_Profit As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents T_P_Total_Labor_Selling As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_P_Equivalent_Platinum As TextBox
    Friend WithEvents T_P_Equivalent_Silver_952 As TextBox
    Friend WithEvents T_P_Equivalent_Gold_18K As TextBox
    Friend WithEvents T_P_Total_Diamond_Stones As TextBox
    Friend WithEvents T_P_Total_Other_Cost As TextBox
    Friend WithEvents P_Split_Charges As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Total_Gold_995 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents T_Total_Money As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
End Class
