<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Appraisal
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Appraisal))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CB_Approximate_Weight = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Dimensions = New System.Windows.Forms.TextBox()
        Me.CB_Stone_Name = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Stones_Count = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.T_Appraisal_Details = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.CB_Cut = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.B_DELETE_ROW = New System.Windows.Forms.Button()
        Me.B_UPDATE_ROW = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Address = New System.Windows.Forms.TextBox()
        Me.B_Save_Print = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTP_Appraisal_Date = New System.Windows.Forms.DateTimePicker()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.B_Create_Appraisal = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_PRICE = New System.Windows.Forms.TextBox()
        Me.CB_Print_On_Card = New System.Windows.Forms.CheckBox()
        Me.CB_Appraisal_Remarks = New System.Windows.Forms.ComboBox()
        Me.T_Total_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.B_Push_To_Sales = New System.Windows.Forms.Button()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.CB_Print3 = New System.Windows.Forms.CheckBox()
        Me.CB_Print4 = New System.Windows.Forms.CheckBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(495, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(201, 20)
        Me.Label4.TabIndex = 18867
        Me.Label4.Text = "APPRAISAL REMARKS"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(985, 885)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(294, 50)
        Me.Button1.TabIndex = 18862
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeight = 20
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG.Location = New System.Drawing.Point(4, 608)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 35
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1300, 262)
        Me.DG.TabIndex = 18864
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 22
        '
        'CB_Approximate_Weight
        '
        Me.CB_Approximate_Weight.BackColor = System.Drawing.Color.Gray
        Me.CB_Approximate_Weight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Approximate_Weight.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Approximate_Weight.ForeColor = System.Drawing.Color.White
        Me.CB_Approximate_Weight.Location = New System.Drawing.Point(980, 6)
        Me.CB_Approximate_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Approximate_Weight.Name = "CB_Approximate_Weight"
        Me.CB_Approximate_Weight.Size = New System.Drawing.Size(294, 48)
        Me.CB_Approximate_Weight.TabIndex = 18844
        Me.CB_Approximate_Weight.Text = "APPROXIMATE WEIGHT"
        Me.CB_Approximate_Weight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Approximate_Weight.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(269, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 20)
        Me.Label2.TabIndex = 18843
        Me.Label2.Text = "DIMENSIONS"
        '
        'T_Dimensions
        '
        Me.T_Dimensions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Dimensions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Dimensions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Dimensions.ForeColor = System.Drawing.Color.Black
        Me.T_Dimensions.Location = New System.Drawing.Point(269, 99)
        Me.T_Dimensions.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Dimensions.Name = "T_Dimensions"
        Me.T_Dimensions.Size = New System.Drawing.Size(240, 26)
        Me.T_Dimensions.TabIndex = 18842
        '
        'CB_Stone_Name
        '
        Me.CB_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Name.FormattingEnabled = True
        Me.CB_Stone_Name.Location = New System.Drawing.Point(3, 99)
        Me.CB_Stone_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stone_Name.Name = "CB_Stone_Name"
        Me.CB_Stone_Name.Size = New System.Drawing.Size(227, 28)
        Me.CB_Stone_Name.TabIndex = 18840
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(9, 73)
        Me.Label105.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(189, 20)
        Me.Label105.TabIndex = 18841
        Me.Label105.Text = "STONE NAME / TYPE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 20)
        Me.Label3.TabIndex = 18859
        Me.Label3.Text = "NAME"
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Enabled = False
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(16, 38)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.ReadOnly = True
        Me.T_Name.Size = New System.Drawing.Size(389, 26)
        Me.T_Name.TabIndex = 18857
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(571, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 20)
        Me.Label19.TabIndex = 18838
        Me.Label19.Text = "COLOR"
        '
        'T_Stones_Count
        '
        Me.T_Stones_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Count.Location = New System.Drawing.Point(729, 38)
        Me.T_Stones_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Stones_Count.Name = "T_Stones_Count"
        Me.T_Stones_Count.Size = New System.Drawing.Size(144, 26)
        Me.T_Stones_Count.TabIndex = 18834
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(364, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 20)
        Me.Label18.TabIndex = 18837
        Me.Label18.Text = "CLARITY"
        '
        'CB_Color
        '
        Me.CB_Color.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Items.AddRange(New Object() {"D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N-O", "P-R", "S-Z", "Other"})
        Me.CB_Color.Location = New System.Drawing.Point(575, 35)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(124, 28)
        Me.CB_Color.TabIndex = 18833
        '
        'CB_Clarity
        '
        Me.CB_Clarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Clarity.FormattingEnabled = True
        Me.CB_Clarity.Items.AddRange(New Object() {"LC", "VVS1", "VVS2", "VS1", "VS2", "SI1", "SI2", "SI3", "P1", "P2", "P3", "I1", "I2", "I3", "FL", "IF", "VS-GSI", "Other"})
        Me.CB_Clarity.Location = New System.Drawing.Point(368, 32)
        Me.CB_Clarity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Clarity.Name = "CB_Clarity"
        Me.CB_Clarity.Size = New System.Drawing.Size(141, 28)
        Me.CB_Clarity.TabIndex = 18832
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(725, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 18839
        Me.Label9.Text = "# STONES"
        '
        'T_Certificate_Number
        '
        Me.T_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Certificate_Number.Location = New System.Drawing.Point(575, 99)
        Me.T_Certificate_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Certificate_Number.Name = "T_Certificate_Number"
        Me.T_Certificate_Number.Size = New System.Drawing.Size(295, 26)
        Me.T_Certificate_Number.TabIndex = 18835
        '
        'T_Appraisal_Details
        '
        Me.T_Appraisal_Details.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Appraisal_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Appraisal_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Appraisal_Details.ForeColor = System.Drawing.Color.Black
        Me.T_Appraisal_Details.Location = New System.Drawing.Point(490, 39)
        Me.T_Appraisal_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Appraisal_Details.Multiline = True
        Me.T_Appraisal_Details.Name = "T_Appraisal_Details"
        Me.T_Appraisal_Details.Size = New System.Drawing.Size(727, 89)
        Me.T_Appraisal_Details.TabIndex = 18860
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(575, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(181, 20)
        Me.Label20.TabIndex = 18836
        Me.Label20.Text = "CERTIFICATE REF #"
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(3, 32)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(68, 26)
        Me.T_Carat.TabIndex = 18828
        '
        'CB_Cut
        '
        Me.CB_Cut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Cut.FormattingEnabled = True
        Me.CB_Cut.Items.AddRange(New Object() {"Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rose", "Round", "Round Brilliant", "Sheild", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_Cut.Location = New System.Drawing.Point(165, 32)
        Me.CB_Cut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Cut.Name = "CB_Cut"
        Me.CB_Cut.Size = New System.Drawing.Size(173, 28)
        Me.CB_Cut.TabIndex = 18829
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(168, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(124, 20)
        Me.Label16.TabIndex = 18831
        Me.Label16.Text = "CUT / SHAPE"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.B_DELETE_ROW)
        Me.Panel1.Controls.Add(Me.B_UPDATE_ROW)
        Me.Panel1.Controls.Add(Me.CB_Approximate_Weight)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.T_Dimensions)
        Me.Panel1.Controls.Add(Me.CB_Stone_Name)
        Me.Panel1.Controls.Add(Me.Label105)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.T_Stones_Count)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.CB_Color)
        Me.Panel1.Controls.Add(Me.CB_Clarity)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.T_Certificate_Number)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.T_Carat)
        Me.Panel1.Controls.Add(Me.CB_Cut)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.B_Add)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(4, 418)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1300, 183)
        Me.Panel1.TabIndex = 18863
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(77, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 20)
        Me.Label11.TabIndex = 18855
        Me.Label11.Text = "ct"
        '
        'B_DELETE_ROW
        '
        Me.B_DELETE_ROW.BackColor = System.Drawing.Color.Gray
        Me.B_DELETE_ROW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DELETE_ROW.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_DELETE_ROW.FlatAppearance.BorderSize = 0
        Me.B_DELETE_ROW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DELETE_ROW.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DELETE_ROW.ForeColor = System.Drawing.Color.White
        Me.B_DELETE_ROW.Location = New System.Drawing.Point(1134, 127)
        Me.B_DELETE_ROW.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_DELETE_ROW.Name = "B_DELETE_ROW"
        Me.B_DELETE_ROW.Size = New System.Drawing.Size(140, 50)
        Me.B_DELETE_ROW.TabIndex = 18854
        Me.B_DELETE_ROW.Text = "DELETE"
        Me.B_DELETE_ROW.UseVisualStyleBackColor = False
        Me.B_DELETE_ROW.Visible = False
        '
        'B_UPDATE_ROW
        '
        Me.B_UPDATE_ROW.BackColor = System.Drawing.Color.Gray
        Me.B_UPDATE_ROW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_UPDATE_ROW.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_UPDATE_ROW.FlatAppearance.BorderSize = 0
        Me.B_UPDATE_ROW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_UPDATE_ROW.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_UPDATE_ROW.ForeColor = System.Drawing.Color.White
        Me.B_UPDATE_ROW.Location = New System.Drawing.Point(980, 127)
        Me.B_UPDATE_ROW.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_UPDATE_ROW.Name = "B_UPDATE_ROW"
        Me.B_UPDATE_ROW.Size = New System.Drawing.Size(140, 50)
        Me.B_UPDATE_ROW.TabIndex = 18853
        Me.B_UPDATE_ROW.Text = "UPDATE"
        Me.B_UPDATE_ROW.UseVisualStyleBackColor = False
        Me.B_UPDATE_ROW.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(2, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 20)
        Me.Label17.TabIndex = 18830
        Me.Label17.Text = "CARAT"
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(980, 62)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(294, 50)
        Me.B_Add.TabIndex = 18827
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(495, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 20)
        Me.Label1.TabIndex = 18861
        Me.Label1.Text = "APPRAISAL DETAILS"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(12, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 20)
        Me.Label5.TabIndex = 18869
        Me.Label5.Text = "ADDRESS"
        '
        'T_Address
        '
        Me.T_Address.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Address.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Address.Enabled = False
        Me.T_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Address.ForeColor = System.Drawing.Color.Black
        Me.T_Address.Location = New System.Drawing.Point(16, 101)
        Me.T_Address.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Address.Multiline = True
        Me.T_Address.Name = "T_Address"
        Me.T_Address.ReadOnly = True
        Me.T_Address.Size = New System.Drawing.Size(442, 100)
        Me.T_Address.TabIndex = 18868
        '
        'B_Save_Print
        '
        Me.B_Save_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Print.Enabled = False
        Me.B_Save_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_Print.FlatAppearance.BorderSize = 0
        Me.B_Save_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Print.ForeColor = System.Drawing.Color.White
        Me.B_Save_Print.Location = New System.Drawing.Point(679, 885)
        Me.B_Save_Print.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save_Print.Name = "B_Save_Print"
        Me.B_Save_Print.Size = New System.Drawing.Size(274, 50)
        Me.B_Save_Print.TabIndex = 18870
        Me.B_Save_Print.Text = "SAVE && PRINT"
        Me.B_Save_Print.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(14, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 20)
        Me.Label6.TabIndex = 18872
        Me.Label6.Text = "WEIGHT OF GOLD"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(18, 242)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(217, 26)
        Me.T_Weight_Gold.TabIndex = 18871
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(22, 294)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 20)
        Me.Label7.TabIndex = 18874
        Me.Label7.Text = "ENTRY DATE"
        '
        'DTP_Appraisal_Date
        '
        Me.DTP_Appraisal_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Appraisal_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Appraisal_Date.Location = New System.Drawing.Point(17, 319)
        Me.DTP_Appraisal_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Appraisal_Date.Name = "DTP_Appraisal_Date"
        Me.DTP_Appraisal_Date.Size = New System.Drawing.Size(218, 27)
        Me.DTP_Appraisal_Date.TabIndex = 18873
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackgroundImage = My.Resources.Resources.camera_6726
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(783, 303)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(81, 65)
        Me.BP_Capture_Image.TabIndex = 18877
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackgroundImage = My.Resources.Resources.upload_900
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(783, 222)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(81, 68)
        Me.BP_Upload_Image.TabIndex = 18876
        Me.BP_Upload_Image.UseVisualStyleBackColor = True
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(490, 222)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(270, 166)
        Me.PB_Gallery1.TabIndex = 18875
        Me.PB_Gallery1.TabStop = False
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Client.BackgroundImage = My.Resources.Resources.search_2906
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.White
        Me.BP_Load_Client.Location = New System.Drawing.Point(412, 26)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(46, 38)
        Me.BP_Load_Client.TabIndex = 18878
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'B_Create_Appraisal
        '
        Me.B_Create_Appraisal.BackColor = System.Drawing.Color.Gray
        Me.B_Create_Appraisal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Appraisal.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Create_Appraisal.FlatAppearance.BorderSize = 0
        Me.B_Create_Appraisal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Appraisal.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create_Appraisal.ForeColor = System.Drawing.Color.White
        Me.B_Create_Appraisal.Location = New System.Drawing.Point(985, 319)
        Me.B_Create_Appraisal.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Create_Appraisal.Name = "B_Create_Appraisal"
        Me.B_Create_Appraisal.Size = New System.Drawing.Size(294, 48)
        Me.B_Create_Appraisal.TabIndex = 18879
        Me.B_Create_Appraisal.Text = "CREATE APPRAISAL"
        Me.B_Create_Appraisal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Create_Appraisal.UseCompatibleTextRendering = True
        Me.B_Create_Appraisal.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(261, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 20)
        Me.Label8.TabIndex = 18881
        Me.Label8.Text = "VALUATION PRICE"
        '
        'T_PRICE
        '
        Me.T_PRICE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PRICE.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE.Location = New System.Drawing.Point(265, 242)
        Me.T_PRICE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PRICE.Name = "T_PRICE"
        Me.T_PRICE.Size = New System.Drawing.Size(193, 26)
        Me.T_PRICE.TabIndex = 18880
        '
        'CB_Print_On_Card
        '
        Me.CB_Print_On_Card.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_On_Card.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_On_Card.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print_On_Card.ForeColor = System.Drawing.Color.White
        Me.CB_Print_On_Card.Location = New System.Drawing.Point(429, 885)
        Me.CB_Print_On_Card.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_On_Card.Name = "CB_Print_On_Card"
        Me.CB_Print_On_Card.Size = New System.Drawing.Size(219, 28)
        Me.CB_Print_On_Card.TabIndex = 18845
        Me.CB_Print_On_Card.Text = "PRINT ON CARD"
        Me.CB_Print_On_Card.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Print_On_Card.UseVisualStyleBackColor = True
        '
        'CB_Appraisal_Remarks
        '
        Me.CB_Appraisal_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Appraisal_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Appraisal_Remarks.ForeColor = System.Drawing.Color.Black
        Me.CB_Appraisal_Remarks.FormattingEnabled = True
        Me.CB_Appraisal_Remarks.Location = New System.Drawing.Point(490, 156)
        Me.CB_Appraisal_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Appraisal_Remarks.Name = "CB_Appraisal_Remarks"
        Me.CB_Appraisal_Remarks.Size = New System.Drawing.Size(727, 28)
        Me.CB_Appraisal_Remarks.TabIndex = 18845
        '
        'T_Total_Selling_Price
        '
        Me.T_Total_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price.Location = New System.Drawing.Point(11, 898)
        Me.T_Total_Selling_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling_Price.Name = "T_Total_Selling_Price"
        Me.T_Total_Selling_Price.Size = New System.Drawing.Size(144, 26)
        Me.T_Total_Selling_Price.TabIndex = 18845
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(12, 874)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 20)
        Me.Label10.TabIndex = 18846
        Me.Label10.Text = "SELLING PRICE"
        '
        'B_Push_To_Sales
        '
        Me.B_Push_To_Sales.BackColor = System.Drawing.Color.Gray
        Me.B_Push_To_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Push_To_Sales.Enabled = False
        Me.B_Push_To_Sales.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Push_To_Sales.FlatAppearance.BorderSize = 0
        Me.B_Push_To_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Push_To_Sales.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Push_To_Sales.ForeColor = System.Drawing.Color.White
        Me.B_Push_To_Sales.Location = New System.Drawing.Point(177, 885)
        Me.B_Push_To_Sales.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Push_To_Sales.Name = "B_Push_To_Sales"
        Me.B_Push_To_Sales.Size = New System.Drawing.Size(219, 50)
        Me.B_Push_To_Sales.TabIndex = 18882
        Me.B_Push_To_Sales.Text = "PUSH TO SALES"
        Me.B_Push_To_Sales.UseVisualStyleBackColor = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1276, 63)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(37, 32)
        Me.DG_Temp.TabIndex = 18883
        Me.DG_Temp.Visible = False
        '
        'CB_Print3
        '
        Me.CB_Print3.BackColor = System.Drawing.Color.Gray
        Me.CB_Print3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print3.ForeColor = System.Drawing.Color.White
        Me.CB_Print3.Location = New System.Drawing.Point(429, 926)
        Me.CB_Print3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print3.Name = "CB_Print3"
        Me.CB_Print3.Size = New System.Drawing.Size(219, 28)
        Me.CB_Print3.TabIndex = 18884
        Me.CB_Print3.Text = "PRINT TEMPLATE 3"
        Me.CB_Print3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Print3.UseVisualStyleBackColor = True
        '
        'CB_Print4
        '
        Me.CB_Print4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print4.ForeColor = System.Drawing.Color.White
        Me.CB_Print4.Location = New System.Drawing.Point(429, 968)
        Me.CB_Print4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print4.Name = "CB_Print4"
        Me.CB_Print4.Size = New System.Drawing.Size(219, 28)
        Me.CB_Print4.TabIndex = 18885
        Me.CB_Print4.Text = "PRINT TEMPLATE 4"
        Me.CB_Print4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Print4.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Appraisal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1351, 1020)
        Me.Controls.Add(Me.CB_Print4)
        Me.Controls.Add(Me.CB_Print3)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.B_Push_To_Sales)
        Me.Controls.Add(Me.T_Total_Selling_Price)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_Appraisal_Remarks)
        Me.Controls.Add(Me.CB_Print_On_Card)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_PRICE)
        Me.Controls.Add(Me.B_Create_Appraisal)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.BP_Upload_Image)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.DTP_Appraisal_Date)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Weight_Gold)
        Me.Controls.Add(Me.B_Save_Print)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Address)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.T_Appraisal_Details)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Appraisal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Appraisal"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label4 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents CB_Approximate_Weight As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Dimensions As TextBox
    Friend WithEvents CB_Stone_Name As ComboBox
    Friend WithEvents Label105 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Name As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Stones_Count As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents CB_Color As ComboBox
    Friend WithEvents CB_Clarity As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Certificate_Number As TextBox
    Friend WithEvents T_Appraisal_Details As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents CB_Cut As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label17 As Label
    Friend WithEvents B_Add As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Address As TextBox
    Friend WithEvents B_Save_Print As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Weight_Gold As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents DTP_Appraisal_Date As DateTimePicker
    Friend WithEvents BP_Capture_Image As Button
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents B_Create_Appraisal As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents T_PRICE As TextBox
    Friend WithEvents CB_Print_On_Card As CheckBox
    Friend WithEvents CB_Appraisal_Remarks As ComboBox
    Friend WithEvents T_Total_Selling_Price As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents B_Push_To_Sales As Button
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents B_DELETE_ROW As Button
    Friend WithEvents B_UPDATE_ROW As Button
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents CB_Print3 As CheckBox
    Friend WithEvents CB_Print4 As CheckBox
    Friend WithEvents Label11 As Label
End Class
