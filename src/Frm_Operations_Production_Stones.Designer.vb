<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Production_Stones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Stones))
        Me.P_CS = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_Price_CT = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Purchase_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Purchase_Discount = New System.Windows.Forms.TextBox()
        Me.T_Stone_Size = New System.Windows.Forms.TextBox()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.T_Stone_Count = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.CB_Stone_Name = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.BP_Select = New System.Windows.Forms.Button()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.CB_Certificate = New System.Windows.Forms.CheckBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.CB_Cut = New System.Windows.Forms.ComboBox()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Selling_Discount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Carat = New System.Windows.Forms.TextBox()
        Me.T_Total_Selling_Price_CT = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.P_Import = New System.Windows.Forms.Panel()
        Me.T_Import_Stones = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_Import_Cachette = New System.Windows.Forms.TextBox()
        Me.T_Import_Carat = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.BP_Import = New System.Windows.Forms.Button()
        Me.T_Import_Ref_Number = New System.Windows.Forms.TextBox()
        Me.P_Diamond_Colored_Stone_Certificate = New System.Windows.Forms.Panel()
        Me.B_Get_Net_Cachette_Number = New System.Windows.Forms.Button()
        Me.T_Cachette_Number = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.CB_Certificate_Type = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.L_Type = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CB_Line6 = New System.Windows.Forms.CheckBox()
        Me.CB_Line5 = New System.Windows.Forms.CheckBox()
        Me.CB_Line4 = New System.Windows.Forms.CheckBox()
        Me.CB_Line3 = New System.Windows.Forms.CheckBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.PB_Shape = New System.Windows.Forms.PictureBox()
        Me.CB_Show_Production_Sheet = New System.Windows.Forms.CheckBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.T_Weight_After = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.T_Weight_Before = New System.Windows.Forms.TextBox()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.L_ATTENTION = New System.Windows.Forms.Label()
        Me.P_CS.SuspendLayout()
        Me.P_Import.SuspendLayout()
        Me.P_Diamond_Colored_Stone_Certificate.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Shape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'P_CS
        '
        Me.P_CS.Controls.Add(Me.Label7)
        Me.P_CS.Controls.Add(Me.T_Total_Cost_Price_CT)
        Me.P_CS.Controls.Add(Me.Label21)
        Me.P_CS.Controls.Add(Me.T_Purchase_Price_Carat)
        Me.P_CS.Controls.Add(Me.Label10)
        Me.P_CS.Controls.Add(Me.Label4)
        Me.P_CS.Controls.Add(Me.T_Purchase_Discount)
        Me.P_CS.Controls.Add(Me.T_Stone_Size)
        Me.P_CS.Controls.Add(Me.T_Carat)
        Me.P_CS.Controls.Add(Me.T_Stone_Count)
        Me.P_CS.Controls.Add(Me.Label82)
        Me.P_CS.Controls.Add(Me.CB_Stone_Name)
        Me.P_CS.Controls.Add(Me.Label105)
        Me.P_CS.Controls.Add(Me.BP_Select)
        Me.P_CS.Controls.Add(Me.Label85)
        Me.P_CS.Controls.Add(Me.CB_Certificate)
        Me.P_CS.Controls.Add(Me.Label84)
        Me.P_CS.Controls.Add(Me.Label83)
        Me.P_CS.Controls.Add(Me.Label52)
        Me.P_CS.Controls.Add(Me.T_Supplier_Name)
        Me.P_CS.Controls.Add(Me.Label51)
        Me.P_CS.Controls.Add(Me.CB_Color)
        Me.P_CS.Controls.Add(Me.CB_Cut)
        Me.P_CS.Controls.Add(Me.CB_Clarity)
        Me.P_CS.Location = New System.Drawing.Point(24, 58)
        Me.P_CS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_CS.Name = "P_CS"
        Me.P_CS.Size = New System.Drawing.Size(755, 315)
        Me.P_CS.TabIndex = 2003
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(16, 7)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 20)
        Me.Label7.TabIndex = 18734
        Me.Label7.Text = "SELECT SUPPLIER"
        '
        'T_Total_Cost_Price_CT
        '
        Me.T_Total_Cost_Price_CT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_Price_CT.Location = New System.Drawing.Point(423, 264)
        Me.T_Total_Cost_Price_CT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost_Price_CT.Name = "T_Total_Cost_Price_CT"
        Me.T_Total_Cost_Price_CT.ReadOnly = True
        Me.T_Total_Cost_Price_CT.Size = New System.Drawing.Size(135, 26)
        Me.T_Total_Cost_Price_CT.TabIndex = 18732
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(6, 236)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(180, 20)
        Me.Label21.TabIndex = 18728
        Me.Label21.Text = "PURCHASE AMT/CT"
        '
        'T_Purchase_Price_Carat
        '
        Me.T_Purchase_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Price_Carat.Location = New System.Drawing.Point(10, 257)
        Me.T_Purchase_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purchase_Price_Carat.Name = "T_Purchase_Price_Carat"
        Me.T_Purchase_Price_Carat.Size = New System.Drawing.Size(138, 26)
        Me.T_Purchase_Price_Carat.TabIndex = 18724
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(423, 241)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 20)
        Me.Label10.TabIndex = 18733
        Me.Label10.Text = "TOTAL COST"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(222, 237)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 20)
        Me.Label4.TabIndex = 18730
        Me.Label4.Text = "DISC%"
        '
        'T_Purchase_Discount
        '
        Me.T_Purchase_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Discount.Location = New System.Drawing.Point(222, 260)
        Me.T_Purchase_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purchase_Discount.Name = "T_Purchase_Discount"
        Me.T_Purchase_Discount.Size = New System.Drawing.Size(155, 26)
        Me.T_Purchase_Discount.TabIndex = 18725
        '
        'T_Stone_Size
        '
        Me.T_Stone_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stone_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stone_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stone_Size.ForeColor = System.Drawing.Color.Black
        Me.T_Stone_Size.Location = New System.Drawing.Point(10, 174)
        Me.T_Stone_Size.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stone_Size.Name = "T_Stone_Size"
        Me.T_Stone_Size.Size = New System.Drawing.Size(138, 26)
        Me.T_Stone_Size.TabIndex = 18723
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(9, 107)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(139, 26)
        Me.T_Carat.TabIndex = 1
        '
        'T_Stone_Count
        '
        Me.T_Stone_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stone_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stone_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stone_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Stone_Count.Location = New System.Drawing.Point(222, 174)
        Me.T_Stone_Count.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stone_Count.Name = "T_Stone_Count"
        Me.T_Stone_Count.Size = New System.Drawing.Size(155, 26)
        Me.T_Stone_Count.TabIndex = 5
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(222, 151)
        Me.Label82.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(85, 20)
        Me.Label82.TabIndex = 1977
        Me.Label82.Text = "# STONE"
        '
        'CB_Stone_Name
        '
        Me.CB_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Name.FormattingEnabled = True
        Me.CB_Stone_Name.Location = New System.Drawing.Point(423, 172)
        Me.CB_Stone_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stone_Name.Name = "CB_Stone_Name"
        Me.CB_Stone_Name.Size = New System.Drawing.Size(318, 28)
        Me.CB_Stone_Name.TabIndex = 7
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(423, 149)
        Me.Label105.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(125, 20)
        Me.Label105.TabIndex = 18643
        Me.Label105.Text = "STONE NAME"
        '
        'BP_Select
        '
        Me.BP_Select.BackColor = System.Drawing.Color.Transparent
        Me.BP_Select.BackgroundImage = CType(resources.GetObject("BP_Select.BackgroundImage"), System.Drawing.Image)
        Me.BP_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Select.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Select.FlatAppearance.BorderSize = 0
        Me.BP_Select.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Select.ForeColor = System.Drawing.Color.Black
        Me.BP_Select.Location = New System.Drawing.Point(386, 12)
        Me.BP_Select.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Select.Name = "BP_Select"
        Me.BP_Select.Size = New System.Drawing.Size(78, 45)
        Me.BP_Select.TabIndex = 18642
        Me.BP_Select.UseVisualStyleBackColor = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(10, 86)
        Me.Label85.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(69, 20)
        Me.Label85.TabIndex = 1923
        Me.Label85.Text = "CARAT"
        '
        'CB_Certificate
        '
        Me.CB_Certificate.AutoSize = True
        Me.CB_Certificate.BackColor = System.Drawing.Color.Gray
        Me.CB_Certificate.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Certificate.ForeColor = System.Drawing.Color.White
        Me.CB_Certificate.Location = New System.Drawing.Point(574, 259)
        Me.CB_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Certificate.Name = "CB_Certificate"
        Me.CB_Certificate.Size = New System.Drawing.Size(147, 24)
        Me.CB_Certificate.TabIndex = 1935
        Me.CB_Certificate.Text = "CERTIFICATE"
        Me.CB_Certificate.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(222, 84)
        Me.Label84.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(111, 20)
        Me.Label84.TabIndex = 1925
        Me.Label84.Text = "CUT/SHAPE"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(423, 86)
        Me.Label83.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(87, 20)
        Me.Label83.TabIndex = 1927
        Me.Label83.Text = "CLARITY"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(583, 83)
        Me.Label52.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(72, 20)
        Me.Label52.TabIndex = 1929
        Me.Label52.Text = "COLOR"
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(10, 31)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(356, 26)
        Me.T_Supplier_Name.TabIndex = 1998
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(10, 149)
        Me.Label51.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(113, 20)
        Me.Label51.TabIndex = 1933
        Me.Label51.Text = "STONE SIZE"
        '
        'CB_Color
        '
        Me.CB_Color.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Items.AddRange(New Object() {"D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N-O", "P-R", "S-Z", "Other"})
        Me.CB_Color.Location = New System.Drawing.Point(587, 107)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(146, 28)
        Me.CB_Color.TabIndex = 4
        '
        'CB_Cut
        '
        Me.CB_Cut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Cut.FormattingEnabled = True
        Me.CB_Cut.Items.AddRange(New Object() {"Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rose", "Round", "Round Brilliant", "Sheild", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_Cut.Location = New System.Drawing.Point(222, 107)
        Me.CB_Cut.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Cut.Name = "CB_Cut"
        Me.CB_Cut.Size = New System.Drawing.Size(155, 28)
        Me.CB_Cut.TabIndex = 2
        Me.CB_Cut.Text = "Round"
        '
        'CB_Clarity
        '
        Me.CB_Clarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Clarity.FormattingEnabled = True
        Me.CB_Clarity.Items.AddRange(New Object() {"LC", "VVS1", "VVS2", "VS", "VS1", "VS2", "SI1", "SI2", "P1", "P2", "P3", "Other"})
        Me.CB_Clarity.Location = New System.Drawing.Point(423, 107)
        Me.CB_Clarity.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Clarity.Name = "CB_Clarity"
        Me.CB_Clarity.Size = New System.Drawing.Size(139, 28)
        Me.CB_Clarity.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(442, 424)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(146, 20)
        Me.Label5.TabIndex = 18735
        Me.Label5.Text = "TOTAL SELLING"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(250, 424)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 20)
        Me.Label8.TabIndex = 18731
        Me.Label8.Text = "DISC%"
        '
        'T_Selling_Discount
        '
        Me.T_Selling_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Discount.Location = New System.Drawing.Point(250, 448)
        Me.T_Selling_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Discount.Name = "T_Selling_Discount"
        Me.T_Selling_Discount.Size = New System.Drawing.Size(155, 26)
        Me.T_Selling_Discount.TabIndex = 18727
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(40, 424)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 20)
        Me.Label1.TabIndex = 18729
        Me.Label1.Text = "SELLING AMT/CT"
        '
        'T_Selling_Price_Carat
        '
        Me.T_Selling_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Carat.Location = New System.Drawing.Point(39, 448)
        Me.T_Selling_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_Price_Carat.Name = "T_Selling_Price_Carat"
        Me.T_Selling_Price_Carat.Size = New System.Drawing.Size(134, 26)
        Me.T_Selling_Price_Carat.TabIndex = 18726
        '
        'T_Total_Selling_Price_CT
        '
        Me.T_Total_Selling_Price_CT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price_CT.Location = New System.Drawing.Point(447, 448)
        Me.T_Total_Selling_Price_CT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling_Price_CT.Name = "T_Total_Selling_Price_CT"
        Me.T_Total_Selling_Price_CT.ReadOnly = True
        Me.T_Total_Selling_Price_CT.Size = New System.Drawing.Size(135, 26)
        Me.T_Total_Selling_Price_CT.TabIndex = 18734
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(45, 383)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 30)
        Me.Button1.TabIndex = 18678
        Me.Button1.Text = "COPY"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'P_Import
        '
        Me.P_Import.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Import.Controls.Add(Me.T_Import_Stones)
        Me.P_Import.Controls.Add(Me.Label2)
        Me.P_Import.Controls.Add(Me.Label36)
        Me.P_Import.Controls.Add(Me.T_Import_Cachette)
        Me.P_Import.Controls.Add(Me.T_Import_Carat)
        Me.P_Import.Controls.Add(Me.Label38)
        Me.P_Import.Controls.Add(Me.Label39)
        Me.P_Import.Controls.Add(Me.BP_Import)
        Me.P_Import.Controls.Add(Me.T_Import_Ref_Number)
        Me.P_Import.Location = New System.Drawing.Point(1029, 36)
        Me.P_Import.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Import.Name = "P_Import"
        Me.P_Import.Size = New System.Drawing.Size(449, 169)
        Me.P_Import.TabIndex = 2005
        '
        'T_Import_Stones
        '
        Me.T_Import_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Import_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Import_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Import_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Import_Stones.Location = New System.Drawing.Point(213, 102)
        Me.T_Import_Stones.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Import_Stones.Name = "T_Import_Stones"
        Me.T_Import_Stones.Size = New System.Drawing.Size(100, 26)
        Me.T_Import_Stones.TabIndex = 1923
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(209, 79)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 20)
        Me.Label2.TabIndex = 1924
        Me.Label2.Text = "#STONES"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(13, 10)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(129, 20)
        Me.Label36.TabIndex = 1922
        Me.Label36.Text = "IMPORT REF#"
        '
        'T_Import_Cachette
        '
        Me.T_Import_Cachette.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Import_Cachette.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Import_Cachette.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Import_Cachette.ForeColor = System.Drawing.Color.Black
        Me.T_Import_Cachette.Location = New System.Drawing.Point(213, 33)
        Me.T_Import_Cachette.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Import_Cachette.Name = "T_Import_Cachette"
        Me.T_Import_Cachette.Size = New System.Drawing.Size(206, 26)
        Me.T_Import_Cachette.TabIndex = 1921
        Me.T_Import_Cachette.Visible = False
        '
        'T_Import_Carat
        '
        Me.T_Import_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Import_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Import_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Import_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Import_Carat.Location = New System.Drawing.Point(13, 102)
        Me.T_Import_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Import_Carat.Name = "T_Import_Carat"
        Me.T_Import_Carat.Size = New System.Drawing.Size(170, 26)
        Me.T_Import_Carat.TabIndex = 1919
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(208, 10)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(190, 20)
        Me.Label38.TabIndex = 1902
        Me.Label38.Text = "IMPORT CACHETTE#"
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(9, 79)
        Me.Label39.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 20)
        Me.Label39.TabIndex = 1920
        Me.Label39.Text = "CARAT"
        '
        'BP_Import
        '
        Me.BP_Import.BackColor = System.Drawing.Color.White
        Me.BP_Import.BackgroundImage = CType(resources.GetObject("BP_Import.BackgroundImage"), System.Drawing.Image)
        Me.BP_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Import.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Import.FlatAppearance.BorderSize = 0
        Me.BP_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Import.ForeColor = System.Drawing.Color.White
        Me.BP_Import.Location = New System.Drawing.Point(333, 71)
        Me.BP_Import.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Import.Name = "BP_Import"
        Me.BP_Import.Size = New System.Drawing.Size(87, 81)
        Me.BP_Import.TabIndex = 1919
        Me.BP_Import.UseVisualStyleBackColor = False
        '
        'T_Import_Ref_Number
        '
        Me.T_Import_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Import_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Import_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Import_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Import_Ref_Number.Location = New System.Drawing.Point(13, 33)
        Me.T_Import_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Import_Ref_Number.Name = "T_Import_Ref_Number"
        Me.T_Import_Ref_Number.Size = New System.Drawing.Size(159, 26)
        Me.T_Import_Ref_Number.TabIndex = 1920
        '
        'P_Diamond_Colored_Stone_Certificate
        '
        Me.P_Diamond_Colored_Stone_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Diamond_Colored_Stone_Certificate.Controls.Add(Me.B_Get_Net_Cachette_Number)
        Me.P_Diamond_Colored_Stone_Certificate.Controls.Add(Me.T_Cachette_Number)
        Me.P_Diamond_Colored_Stone_Certificate.Controls.Add(Me.Label40)
        Me.P_Diamond_Colored_Stone_Certificate.Controls.Add(Me.T_Certificate_Number)
        Me.P_Diamond_Colored_Stone_Certificate.Controls.Add(Me.CB_Certificate_Type)
        Me.P_Diamond_Colored_Stone_Certificate.Controls.Add(Me.Label41)
        Me.P_Diamond_Colored_Stone_Certificate.Location = New System.Drawing.Point(775, 200)
        Me.P_Diamond_Colored_Stone_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Diamond_Colored_Stone_Certificate.Name = "P_Diamond_Colored_Stone_Certificate"
        Me.P_Diamond_Colored_Stone_Certificate.Size = New System.Drawing.Size(235, 227)
        Me.P_Diamond_Colored_Stone_Certificate.TabIndex = 2004
        Me.P_Diamond_Colored_Stone_Certificate.Visible = False
        '
        'B_Get_Net_Cachette_Number
        '
        Me.B_Get_Net_Cachette_Number.BackColor = System.Drawing.Color.Gray
        Me.B_Get_Net_Cachette_Number.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Get_Net_Cachette_Number.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Get_Net_Cachette_Number.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Get_Net_Cachette_Number.ForeColor = System.Drawing.Color.White
        Me.B_Get_Net_Cachette_Number.Location = New System.Drawing.Point(13, 150)
        Me.B_Get_Net_Cachette_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Get_Net_Cachette_Number.Name = "B_Get_Net_Cachette_Number"
        Me.B_Get_Net_Cachette_Number.Size = New System.Drawing.Size(208, 32)
        Me.B_Get_Net_Cachette_Number.TabIndex = 1926
        Me.B_Get_Net_Cachette_Number.Text = "GET CACHETTE#"
        Me.B_Get_Net_Cachette_Number.UseVisualStyleBackColor = True
        Me.B_Get_Net_Cachette_Number.Visible = False
        '
        'T_Cachette_Number
        '
        Me.T_Cachette_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cachette_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cachette_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Cachette_Number.Location = New System.Drawing.Point(13, 181)
        Me.T_Cachette_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cachette_Number.Name = "T_Cachette_Number"
        Me.T_Cachette_Number.Size = New System.Drawing.Size(207, 26)
        Me.T_Cachette_Number.TabIndex = 1923
        Me.T_Cachette_Number.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(13, 8)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(175, 20)
        Me.Label40.TabIndex = 1920
        Me.Label40.Text = "CERTIFICATE TYPE"
        '
        'T_Certificate_Number
        '
        Me.T_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Certificate_Number.Location = New System.Drawing.Point(9, 106)
        Me.T_Certificate_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Certificate_Number.Name = "T_Certificate_Number"
        Me.T_Certificate_Number.Size = New System.Drawing.Size(207, 26)
        Me.T_Certificate_Number.TabIndex = 1911
        '
        'CB_Certificate_Type
        '
        Me.CB_Certificate_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Certificate_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Certificate_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Certificate_Type.FormattingEnabled = True
        Me.CB_Certificate_Type.Items.AddRange(New Object() {"HRD", "GIA", "IGL", "AGL", "GIT"})
        Me.CB_Certificate_Type.Location = New System.Drawing.Point(9, 32)
        Me.CB_Certificate_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Certificate_Type.Name = "CB_Certificate_Type"
        Me.CB_Certificate_Type.Size = New System.Drawing.Size(207, 28)
        Me.CB_Certificate_Type.TabIndex = 1919
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(9, 82)
        Me.Label41.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(142, 20)
        Me.Label41.TabIndex = 1912
        Me.Label41.Text = "CERTIFICATE #"
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(1290, 514)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(159, 64)
        Me.B_Cancel.TabIndex = 18658
        Me.B_Cancel.Text = "CANCEL"
        Me.B_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Cancel.UseCompatibleTextRendering = True
        Me.B_Cancel.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1290, 438)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(159, 64)
        Me.B_Save.TabIndex = 16
        Me.B_Save.Text = "SAVE"
        Me.B_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Save.UseCompatibleTextRendering = True
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'L_Type
        '
        Me.L_Type.AutoSize = True
        Me.L_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Type.ForeColor = System.Drawing.Color.Black
        Me.L_Type.Location = New System.Drawing.Point(17, 9)
        Me.L_Type.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Type.Name = "L_Type"
        Me.L_Type.Size = New System.Drawing.Size(94, 36)
        Me.L_Type.TabIndex = 18659
        Me.L_Type.Text = "Type:"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label24)
        Me.Panel8.Controls.Add(Me.CB_Line6)
        Me.Panel8.Controls.Add(Me.CB_Line5)
        Me.Panel8.Controls.Add(Me.CB_Line4)
        Me.Panel8.Controls.Add(Me.CB_Line3)
        Me.Panel8.Location = New System.Drawing.Point(611, 435)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(608, 143)
        Me.Panel8.TabIndex = 18660
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(29, 10)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(119, 20)
        Me.Label24.TabIndex = 1906
        Me.Label24.Text = "TAG LAYOUT"
        '
        'CB_Line6
        '
        Me.CB_Line6.BackColor = System.Drawing.Color.Gray
        Me.CB_Line6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Line6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Line6.ForeColor = System.Drawing.Color.White
        Me.CB_Line6.Location = New System.Drawing.Point(438, 97)
        Me.CB_Line6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Line6.Name = "CB_Line6"
        Me.CB_Line6.Size = New System.Drawing.Size(139, 24)
        Me.CB_Line6.TabIndex = 3
        Me.CB_Line6.Text = "LINE 6"
        Me.CB_Line6.UseVisualStyleBackColor = True
        '
        'CB_Line5
        '
        Me.CB_Line5.BackColor = System.Drawing.Color.Gray
        Me.CB_Line5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Line5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Line5.ForeColor = System.Drawing.Color.White
        Me.CB_Line5.Location = New System.Drawing.Point(181, 97)
        Me.CB_Line5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Line5.Name = "CB_Line5"
        Me.CB_Line5.Size = New System.Drawing.Size(203, 24)
        Me.CB_Line5.TabIndex = 2
        Me.CB_Line5.Text = "LINE 5"
        Me.CB_Line5.UseVisualStyleBackColor = True
        '
        'CB_Line4
        '
        Me.CB_Line4.BackColor = System.Drawing.Color.Gray
        Me.CB_Line4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Line4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Line4.ForeColor = System.Drawing.Color.White
        Me.CB_Line4.Location = New System.Drawing.Point(438, 23)
        Me.CB_Line4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Line4.Name = "CB_Line4"
        Me.CB_Line4.Size = New System.Drawing.Size(139, 24)
        Me.CB_Line4.TabIndex = 1
        Me.CB_Line4.Text = "LINE 4"
        Me.CB_Line4.UseVisualStyleBackColor = True
        '
        'CB_Line3
        '
        Me.CB_Line3.BackColor = System.Drawing.Color.Gray
        Me.CB_Line3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Line3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Line3.ForeColor = System.Drawing.Color.White
        Me.CB_Line3.Location = New System.Drawing.Point(181, 23)
        Me.CB_Line3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Line3.Name = "CB_Line3"
        Me.CB_Line3.Size = New System.Drawing.Size(203, 24)
        Me.CB_Line3.TabIndex = 0
        Me.CB_Line3.Text = "LINE 3"
        Me.CB_Line3.UseVisualStyleBackColor = True
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1102, 197)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp.TabIndex = 18661
        Me.DG_Temp.Visible = False
        '
        'PB_Shape
        '
        Me.PB_Shape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Shape.Location = New System.Drawing.Point(829, 75)
        Me.PB_Shape.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Shape.Name = "PB_Shape"
        Me.PB_Shape.Size = New System.Drawing.Size(147, 117)
        Me.PB_Shape.TabIndex = 18713
        Me.PB_Shape.TabStop = False
        '
        'CB_Show_Production_Sheet
        '
        Me.CB_Show_Production_Sheet.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Production_Sheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_Production_Sheet.Checked = True
        Me.CB_Show_Production_Sheet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_Production_Sheet.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Show_Production_Sheet.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Production_Sheet.Location = New System.Drawing.Point(1047, 278)
        Me.CB_Show_Production_Sheet.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Show_Production_Sheet.Name = "CB_Show_Production_Sheet"
        Me.CB_Show_Production_Sheet.Size = New System.Drawing.Size(402, 24)
        Me.CB_Show_Production_Sheet.TabIndex = 18736
        Me.CB_Show_Production_Sheet.Text = "SHOW IN PRODUCTION SHEET"
        Me.CB_Show_Production_Sheet.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(246, 511)
        Me.Label99.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(145, 20)
        Me.Label99.TabIndex = 18740
        Me.Label99.Text = "WEIGHT AFTER"
        '
        'T_Weight_After
        '
        Me.T_Weight_After.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_After.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_After.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_After.Location = New System.Drawing.Point(250, 533)
        Me.T_Weight_After.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_After.Name = "T_Weight_After"
        Me.T_Weight_After.Size = New System.Drawing.Size(155, 26)
        Me.T_Weight_After.TabIndex = 18739
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(40, 511)
        Me.Label100.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(158, 20)
        Me.Label100.TabIndex = 18738
        Me.Label100.Text = "WEIGHT BEFORE"
        '
        'T_Weight_Before
        '
        Me.T_Weight_Before.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Before.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Before.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Before.Location = New System.Drawing.Point(45, 533)
        Me.T_Weight_Before.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Before.Name = "T_Weight_Before"
        Me.T_Weight_Before.Size = New System.Drawing.Size(124, 26)
        Me.T_Weight_Before.TabIndex = 18737
        '
        'CB_Status
        '
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Status.Location = New System.Drawing.Point(1291, 345)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(157, 28)
        Me.CB_Status.TabIndex = 18741
        Me.CB_Status.Tag = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1289, 321)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 20)
        Me.Label3.TabIndex = 18742
        Me.Label3.Text = "STATUS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1042, 321)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 20)
        Me.Label6.TabIndex = 18744
        Me.Label6.Text = "REF BARCODE"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(1047, 347)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(155, 26)
        Me.T_Ref_Number.TabIndex = 18743
        '
        'L_ATTENTION
        '
        Me.L_ATTENTION.AutoSize = True
        Me.L_ATTENTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.L_ATTENTION.ForeColor = System.Drawing.Color.Red
        Me.L_ATTENTION.Location = New System.Drawing.Point(607, 9)
        Me.L_ATTENTION.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_ATTENTION.Name = "L_ATTENTION"
        Me.L_ATTENTION.Size = New System.Drawing.Size(682, 20)
        Me.L_ATTENTION.TabIndex = 18745
        Me.L_ATTENTION.Text = "ATTENTION: AFTER EDIT IMPORTED GEMS ARE RETURNED TO INVENTORY"
        Me.L_ATTENTION.Visible = False
        '
        'Frm_Operations_Production_Stones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1553, 637)
        Me.Controls.Add(Me.L_ATTENTION)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.CB_Status)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.T_Weight_After)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.T_Weight_Before)
        Me.Controls.Add(Me.CB_Show_Production_Sheet)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PB_Shape)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.L_Type)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.T_Selling_Discount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.T_Selling_Price_Carat)
        Me.Controls.Add(Me.P_Import)
        Me.Controls.Add(Me.P_Diamond_Colored_Stone_Certificate)
        Me.Controls.Add(Me.P_CS)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Total_Selling_Price_CT)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Name = "Frm_Operations_Production_Stones"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Production Stones"
        Me.P_CS.ResumeLayout(False)
        Me.P_CS.PerformLayout()
        Me.P_Import.ResumeLayout(False)
        Me.P_Import.PerformLayout()
        Me.P_Diamond_Colored_Stone_Certificate.ResumeLayout(False)
        Me.P_Diamond_Colored_Stone_Certificate.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Shape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P_CS As Panel
    Friend WithEvents CB_Stone_Name As ComboBox
    Friend WithEvents Label105 As Label
    Friend WithEvents BP_Select As Button
    Friend WithEvents T_Stone_Count As TextBox
    Friend WithEvents Label85 As Label
    Friend WithEvents CB_Certificate As CheckBox
    Friend WithEvents Label84 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents T_Supplier_Name As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents CB_Color As ComboBox
    Friend WithEvents Label82 As Label
    Friend WithEvents CB_Cut As ComboBox
    Friend WithEvents CB_Clarity As ComboBox
    Friend WithEvents P_Import As Panel
    Friend WithEvents Label36 As Label
    Friend WithEvents T_Import_Cachette As TextBox
    Friend WithEvents T_Import_Carat As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents BP_Import As Button
    Friend WithEvents T_Import_Ref_Number As TextBox
    Friend WithEvents P_Diamond_Colored_Stone_Certificate As Panel
    Friend WithEvents B_Get_Net_Cachette_Number As Button
    Friend WithEvents T_Cachette_Number As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents T_Certificate_Number As TextBox
    Friend WithEvents CB_Certificate_Type As ComboBox
    Friend WithEvents Label41 As Label
    Friend WithEvents B_Cancel As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents L_Type As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents CB_Line6 As CheckBox
    Friend WithEvents CB_Line5 As CheckBox
    Friend WithEvents CB_Line4 As CheckBox
    Friend WithEvents CB_Line3 As CheckBox
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents PB_Shape As PictureBox
    Friend WithEvents T_Stone_Size As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Total_Cost_Price_CT As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Purchase_Price_Carat As TextBox
    Friend WithEvents T_Selling_Discount As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Selling_Price_Carat As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Purchase_Discount As TextBox
    Friend WithEvents T_Total_Selling_Price_CT As TextBox
    Friend WithEvents T_Import_Stones As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CB_Show_Production_Sheet As CheckBox
    Friend WithEvents Label99 As Label
    Friend WithEvents T_Weight_After As TextBox
    Friend WithEvents Label100 As Label
    Friend WithEvents T_Weight_Before As TextBox
    Friend WithEvents CB_Status As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents L_ATTENTION As Label
End Class
