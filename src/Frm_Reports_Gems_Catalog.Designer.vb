<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Gems_Catalog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Gems_Catalog))
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Order_By = New System.Windows.Forms.ComboBox()
        Me.DG = New Zuby.ADGV.AdvancedDataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_STONE_NAME = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_CUT = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.T_Range_Max = New System.Windows.Forms.TextBox()
        Me.T_Range_Min = New System.Windows.Forms.TextBox()
        Me.RB_Carat_Between = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CB_Certificate = New System.Windows.Forms.CheckBox()
        Me.CB_Show_Images = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.B_Close = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(1249, 168)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(203, 28)
        Me.CB_Group.TabIndex = 18933
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(1255, 148)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 16)
        Me.Label25.TabIndex = 18934
        Me.Label25.Text = "Item Group"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 7.8!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1772, 149)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(257, 66)
        Me.Button1.TabIndex = 18932
        Me.Button1.Text = "LOAD REPORT BASED ON RAPNET"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1458, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 20)
        Me.Label12.TabIndex = 18930
        Me.Label12.Text = "SORT BY"
        '
        'CB_Order_By
        '
        Me.CB_Order_By.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Order_By.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Order_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Order_By.ForeColor = System.Drawing.Color.Black
        Me.CB_Order_By.FormattingEnabled = True
        Me.CB_Order_By.Items.AddRange(New Object() {"Order by Cut, Carat asc", "Order by Entry_Date asc", "Order by Entry_Date desc", "Order by Barcode asc", "Order by Stone_Type asc", "Order by Round,Cut,Carat,Color,Clarity asc", "Order by Round,Cut,Carat,Color,Clarity desc"})
        Me.CB_Order_By.Location = New System.Drawing.Point(1462, 113)
        Me.CB_Order_By.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Order_By.Name = "CB_Order_By"
        Me.CB_Order_By.Size = New System.Drawing.Size(293, 24)
        Me.CB_Order_By.TabIndex = 18929
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AllowUserToOrderColumns = True
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.FilterAndSortEnabled = True
        Me.DG.FilterStringChangedInvokeBeforeDatasourceUpdate = True
        Me.DG.Location = New System.Drawing.Point(26, 222)
        Me.DG.Name = "DG"
        Me.DG.ReadOnly = True
        Me.DG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 24
        Me.DG.Size = New System.Drawing.Size(1651, 530)
        Me.DG.SortStringChangedInvokeBeforeDatasourceUpdate = True
        Me.DG.TabIndex = 18928
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(24, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 20)
        Me.Label10.TabIndex = 18921
        Me.Label10.Text = "STONE NAME"
        '
        'CB_STONE_NAME
        '
        Me.CB_STONE_NAME.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_STONE_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_STONE_NAME.ForeColor = System.Drawing.Color.Black
        Me.CB_STONE_NAME.FormattingEnabled = True
        Me.CB_STONE_NAME.Location = New System.Drawing.Point(26, 167)
        Me.CB_STONE_NAME.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_STONE_NAME.Name = "CB_STONE_NAME"
        Me.CB_STONE_NAME.Size = New System.Drawing.Size(320, 28)
        Me.CB_STONE_NAME.TabIndex = 18920
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(988, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 20)
        Me.Label9.TabIndex = 18919
        Me.Label9.Text = "CUT / SHAPE"
        '
        'CB_CUT
        '
        Me.CB_CUT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_CUT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_CUT.ForeColor = System.Drawing.Color.Black
        Me.CB_CUT.FormattingEnabled = True
        Me.CB_CUT.Items.AddRange(New Object() {"Rough", "Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Mixed", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rectangular", "Rose", "Round", "Round Brilliant", "Sheild", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_CUT.Location = New System.Drawing.Point(990, 167)
        Me.CB_CUT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_CUT.Name = "CB_CUT"
        Me.CB_CUT.Size = New System.Drawing.Size(241, 28)
        Me.CB_CUT.TabIndex = 18918
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(723, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 18917
        Me.Label3.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(725, 167)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(242, 28)
        Me.CB_COLOR.TabIndex = 18916
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Prices_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Prices_Secondary_Currency.Checked = True
        Me.CB_Prices_Secondary_Currency.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Prices_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 6.8!)
        Me.CB_Prices_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(1772, 110)
        Me.CB_Prices_Secondary_Currency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(257, 33)
        Me.CB_Prices_Secondary_Currency.TabIndex = 18911
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN $"
        Me.CB_Prices_Secondary_Currency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Prices_Secondary_Currency.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(417, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 20)
        Me.Label18.TabIndex = 18910
        Me.Label18.Text = "CLARITY"
        '
        'CB_Clarity
        '
        Me.CB_Clarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Clarity.FormattingEnabled = True
        Me.CB_Clarity.Location = New System.Drawing.Point(419, 167)
        Me.CB_Clarity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Clarity.Name = "CB_Clarity"
        Me.CB_Clarity.Size = New System.Drawing.Size(279, 28)
        Me.CB_Clarity.TabIndex = 18909
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(722, 103)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(245, 28)
        Me.CB_Collection.TabIndex = 18908
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 35)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(135, 57)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.T_Range_Max)
        Me.GroupBox2.Controls.Add(Me.T_Range_Min)
        Me.GroupBox2.Controls.Add(Me.RB_Carat_Between)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(1249, 5)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(203, 132)
        Me.GroupBox2.TabIndex = 18899
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ct Remaining"
        '
        'T_Range_Max
        '
        Me.T_Range_Max.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range_Max.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Range_Max.ForeColor = System.Drawing.Color.Black
        Me.T_Range_Max.Location = New System.Drawing.Point(144, 101)
        Me.T_Range_Max.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range_Max.Name = "T_Range_Max"
        Me.T_Range_Max.Size = New System.Drawing.Size(47, 26)
        Me.T_Range_Max.TabIndex = 304
        '
        'T_Range_Min
        '
        Me.T_Range_Min.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Range_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Range_Min.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Range_Min.ForeColor = System.Drawing.Color.Black
        Me.T_Range_Min.Location = New System.Drawing.Point(5, 101)
        Me.T_Range_Min.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Range_Min.Name = "T_Range_Min"
        Me.T_Range_Min.Size = New System.Drawing.Size(47, 26)
        Me.T_Range_Min.TabIndex = 303
        '
        'RB_Carat_Between
        '
        Me.RB_Carat_Between.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Carat_Between.Font = New System.Drawing.Font("Gotham Bold", 6.8!)
        Me.RB_Carat_Between.ForeColor = System.Drawing.Color.Black
        Me.RB_Carat_Between.Location = New System.Drawing.Point(58, 93)
        Me.RB_Carat_Between.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Carat_Between.Name = "RB_Carat_Between"
        Me.RB_Carat_Between.Size = New System.Drawing.Size(80, 42)
        Me.RB_Carat_Between.TabIndex = 302
        Me.RB_Carat_Between.Text = "Carat Range"
        Me.RB_Carat_Between.UseVisualStyleBackColor = True
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Gotham Bold", 7.8!)
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(26, 64)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(80, 24)
        Me.RB_QTY_Less_1.TabIndex = 301
        Me.RB_QTY_Less_1.Text = "<="
        Me.RB_QTY_Less_1.UseVisualStyleBackColor = True
        '
        'T_NUM
        '
        Me.T_NUM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NUM.ForeColor = System.Drawing.Color.Black
        Me.T_NUM.Location = New System.Drawing.Point(113, 64)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(78, 26)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Qty_All.Font = New System.Drawing.Font("Gotham Bold", 7.8!)
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(118, 32)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(79, 24)
        Me.RB_Qty_All.TabIndex = 267
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_QTY_Greater_Zero.Checked = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Gotham Bold", 7.8!)
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(31, 31)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(80, 24)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.TabStop = True
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(166, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 20)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(987, 78)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18897
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(990, 103)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(241, 28)
        Me.CB_Warehouse.TabIndex = 18898
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(717, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 20)
        Me.Label8.TabIndex = 18895
        Me.Label8.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(722, 35)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(245, 28)
        Me.CB_Supplier.TabIndex = 18894
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(420, 105)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(278, 26)
        Me.T_Description.TabIndex = 18892
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(415, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 18893
        Me.Label6.Text = "DESCRIPTION"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(18, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(395, 107)
        Me.GroupBox1.TabIndex = 18891
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM ENTRY DATE"
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(242, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(142, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(166, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 20)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(242, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(142, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(721, 80)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(126, 20)
        Me.Label45.TabIndex = 18907
        Me.Label45.Text = "COLLECTION"
        '
        'CB_Certificate
        '
        Me.CB_Certificate.BackColor = System.Drawing.Color.Gray
        Me.CB_Certificate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Certificate.Font = New System.Drawing.Font("Gotham Bold", 6.8!)
        Me.CB_Certificate.ForeColor = System.Drawing.Color.White
        Me.CB_Certificate.Location = New System.Drawing.Point(1458, 16)
        Me.CB_Certificate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Certificate.Name = "CB_Certificate"
        Me.CB_Certificate.Size = New System.Drawing.Size(297, 31)
        Me.CB_Certificate.TabIndex = 18884
        Me.CB_Certificate.Text = "WITH CERTIFICATE"
        Me.CB_Certificate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Certificate.UseVisualStyleBackColor = True
        '
        'CB_Show_Images
        '
        Me.CB_Show_Images.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Images.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_Images.Font = New System.Drawing.Font("Gotham Bold", 6.8!)
        Me.CB_Show_Images.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Images.Location = New System.Drawing.Point(1458, 53)
        Me.CB_Show_Images.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Show_Images.Name = "CB_Show_Images"
        Me.CB_Show_Images.Size = New System.Drawing.Size(297, 28)
        Me.CB_Show_Images.TabIndex = 18901
        Me.CB_Show_Images.Text = "SHOW IMAGES"
        Me.CB_Show_Images.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Show_Images.UseVisualStyleBackColor = True
        Me.CB_Show_Images.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 7.8!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1458, 149)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(297, 66)
        Me.Button2.TabIndex = 18896
        Me.Button2.Text = "LOAD REPORT"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1787, 40)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(51, 32)
        Me.DG_TEMP.TabIndex = 18889
        Me.DG_TEMP.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(415, 9)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(106, 20)
        Me.Label29.TabIndex = 18888
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(420, 33)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(278, 28)
        Me.CB_S_Category.TabIndex = 18885
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(990, 40)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(241, 26)
        Me.T_S_REF_NUMBER.TabIndex = 18886
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(986, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 20)
        Me.Label23.TabIndex = 18887
        Me.Label23.Text = "REF NUMBER"
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1441, 777)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(219, 54)
        Me.B_Close.TabIndex = 18890
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Gems_Catalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1843, 1055)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_Order_By)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_STONE_NAME)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB_CUT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CB_Clarity)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.CB_Certificate)
        Me.Controls.Add(Me.CB_Show_Images)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.B_Close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Gems_Catalog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Gems Catalog"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_Group As ComboBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Order_By As ComboBox
    Friend WithEvents DG As Zuby.ADGV.AdvancedDataGridView
    Friend WithEvents Label10 As Label
    Friend WithEvents CB_STONE_NAME As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_CUT As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents CB_COLOR As ComboBox
    Friend WithEvents CB_Prices_Secondary_Currency As CheckBox
    Friend WithEvents Label18 As Label
    Friend WithEvents CB_Clarity As ComboBox
    Friend WithEvents CB_Collection As ComboBox
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents T_Range_Max As TextBox
    Friend WithEvents T_Range_Min As TextBox
    Friend WithEvents RB_Carat_Between As RadioButton
    Friend WithEvents RB_QTY_Less_1 As RadioButton
    Friend WithEvents T_NUM As TextBox
    Friend WithEvents RB_Qty_All As RadioButton
    Friend WithEvents RB_QTY_Greater_Zero As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents CB_Supplier As ComboBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents Label45 As Label
    Friend WithEvents CB_Certificate As CheckBox
    Friend WithEvents CB_Show_Images As CheckBox
    Friend WithEvents Button2 As Button
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_S_Category As ComboBox
    Friend WithEvents T_S_REF_NUMBER As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents B_Close As Button
End Class
