<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Production_Order_View
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Production_Order_View))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.L_Ref_Number = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.L_Category = New System.Windows.Forms.Label()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_Product_Filter = New System.Windows.Forms.TextBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_PO_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.P_Product = New System.Windows.Forms.Panel()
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
        Me.B_Add = New System.Windows.Forms.Button()
        Me.CB_Product_Detail_Type = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DG_Product_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.P_Product_Totals = New System.Windows.Forms.GroupBox()
        Me.CB_Send_Email = New System.Windows.Forms.CheckBox()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.T_P_Overall_Cost = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.T_P_Selling_Price = New System.Windows.Forms.TextBox()
        Me.T_P_Margin_Profit = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_P_Equivalent_Silver_952 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.T_P_Equivalent_Gold_18K = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.T_P_Total_Diamond_Stones = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_P_Total_Other_Cost = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.CB_Fixed_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.CB_Product_Status = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.T_Notes = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.DG_Temp2 = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Product.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.P_Detail_Options.SuspendLayout()
        Me.G_Tag.SuspendLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Product_Totals.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DG_Temp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(841, 27)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.ReadOnly = True
        Me.T_Ref_Number.Size = New System.Drawing.Size(158, 26)
        Me.T_Ref_Number.TabIndex = 1922
        Me.T_Ref_Number.Visible = False
        '
        'L_Ref_Number
        '
        Me.L_Ref_Number.AutoSize = True
        Me.L_Ref_Number.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.L_Ref_Number.Location = New System.Drawing.Point(848, 3)
        Me.L_Ref_Number.Name = "L_Ref_Number"
        Me.L_Ref_Number.Size = New System.Drawing.Size(124, 20)
        Me.L_Ref_Number.TabIndex = 1921
        Me.L_Ref_Number.Text = "REF NUMBER"
        Me.L_Ref_Number.Visible = False
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(27, 27)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(327, 26)
        Me.T_Client_Name.TabIndex = 1918
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(427, 27)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(388, 28)
        Me.CB_Category.TabIndex = 1919
        '
        'L_Category
        '
        Me.L_Category.AutoSize = True
        Me.L_Category.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Category.ForeColor = System.Drawing.Color.Black
        Me.L_Category.Location = New System.Drawing.Point(423, 3)
        Me.L_Category.Name = "L_Category"
        Me.L_Category.Size = New System.Drawing.Size(106, 20)
        Me.L_Category.TabIndex = 1920
        Me.L_Category.Text = "CATEGORY"
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Details.Controls.Add(Me.T_Product_Filter)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.T_PO_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.CB_Product)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.Label2)
        Me.P_Details.Location = New System.Drawing.Point(14, 57)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1038, 130)
        Me.P_Details.TabIndex = 1917
        '
        'T_Product_Filter
        '
        Me.T_Product_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Product_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Product_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Product_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Product_Filter.Location = New System.Drawing.Point(239, 49)
        Me.T_Product_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Product_Filter.Name = "T_Product_Filter"
        Me.T_Product_Filter.Size = New System.Drawing.Size(113, 26)
        Me.T_Product_Filter.TabIndex = 18642
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(807, 4)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(209, 114)
        Me.PB_Gallery1.TabIndex = 1861
        Me.PB_Gallery1.TabStop = False
        '
        'T_PO_Number
        '
        Me.T_PO_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_Number.Enabled = False
        Me.T_PO_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PO_Number.ForeColor = System.Drawing.Color.Black
        Me.T_PO_Number.Location = New System.Drawing.Point(21, 49)
        Me.T_PO_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PO_Number.Name = "T_PO_Number"
        Me.T_PO_Number.ReadOnly = True
        Me.T_PO_Number.Size = New System.Drawing.Size(119, 26)
        Me.T_PO_Number.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 20)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "PO#"
        '
        'T_Description
        '
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(457, 28)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(26, 26)
        Me.T_Description.TabIndex = 3
        Me.T_Description.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(238, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 20)
        Me.Label13.TabIndex = 598
        Me.Label13.Text = "FILTER"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(167, 49)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(55, 26)
        Me.T_QTY.TabIndex = 4
        Me.T_QTY.Text = "1"
        '
        'CB_Product
        '
        Me.CB_Product.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Product.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product.ForeColor = System.Drawing.Color.Black
        Me.CB_Product.FormattingEnabled = True
        Me.CB_Product.Location = New System.Drawing.Point(371, 49)
        Me.CB_Product.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Product.Name = "CB_Product"
        Me.CB_Product.Size = New System.Drawing.Size(428, 28)
        Me.CB_Product.Sorted = True
        Me.CB_Product.TabIndex = 598
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(162, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 20)
        Me.Label12.TabIndex = 590
        Me.Label12.Text = "QTY"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(367, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 20)
        Me.Label2.TabIndex = 599
        Me.Label2.Text = "PRODUCT"
        '
        'P_Product
        '
        Me.P_Product.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product.Controls.Add(Me.Panel3)
        Me.P_Product.Controls.Add(Me.P_Detail_Options)
        Me.P_Product.Controls.Add(Me.G_Tag)
        Me.P_Product.Controls.Add(Me.B_Add)
        Me.P_Product.Controls.Add(Me.CB_Product_Detail_Type)
        Me.P_Product.Controls.Add(Me.Label4)
        Me.P_Product.Controls.Add(Me.DG_Product_Details)
        Me.P_Product.Controls.Add(Me.P_Product_Totals)
        Me.P_Product.Location = New System.Drawing.Point(14, 194)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1746, 643)
        Me.P_Product.TabIndex = 1923
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.B_Load)
        Me.Panel3.Controls.Add(Me.RB_Other)
        Me.Panel3.Controls.Add(Me.RB_Stones)
        Me.Panel3.Controls.Add(Me.RB_Gold)
        Me.Panel3.Location = New System.Drawing.Point(8, 73)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(746, 69)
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
        Me.B_Load.Location = New System.Drawing.Point(474, 4)
        Me.B_Load.BackColor = System.Drawing.Color.Gray
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(142, 50)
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
        Me.RB_Other.Location = New System.Drawing.Point(296, 16)
        Me.RB_Other.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Other.Name = "RB_Other"
        Me.RB_Other.Size = New System.Drawing.Size(119, 26)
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
        Me.RB_Stones.Location = New System.Drawing.Point(154, 16)
        Me.RB_Stones.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Stones.Name = "RB_Stones"
        Me.RB_Stones.Size = New System.Drawing.Size(119, 26)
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
        Me.RB_Gold.Location = New System.Drawing.Point(14, 16)
        Me.RB_Gold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Gold.Name = "RB_Gold"
        Me.RB_Gold.Size = New System.Drawing.Size(119, 26)
        Me.RB_Gold.TabIndex = 3
        Me.RB_Gold.TabStop = True
        Me.RB_Gold.Text = "GOLD"
        Me.RB_Gold.UseVisualStyleBackColor = True
        '
        'P_Detail_Options
        '
        Me.P_Detail_Options.Controls.Add(Me.B_View)
        Me.P_Detail_Options.Location = New System.Drawing.Point(662, 14)
        Me.P_Detail_Options.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Detail_Options.Name = "P_Detail_Options"
        Me.P_Detail_Options.Size = New System.Drawing.Size(166, 58)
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
        Me.B_View.Location = New System.Drawing.Point(3, 2)
        Me.B_View.BackColor = System.Drawing.Color.Gray
        Me.B_View.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_View.Name = "B_View"
        Me.B_View.Size = New System.Drawing.Size(142, 50)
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
        Me.G_Tag.ForeColor = System.Drawing.Color.Black
        Me.G_Tag.Location = New System.Drawing.Point(1218, 89)
        Me.G_Tag.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.G_Tag.Name = "G_Tag"
        Me.G_Tag.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.G_Tag.Size = New System.Drawing.Size(518, 283)
        Me.G_Tag.TabIndex = 18646
        Me.G_Tag.TabStop = False
        Me.G_Tag.Text = "TAG DETAILS"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(26, 252)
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
        Me.Label14.Location = New System.Drawing.Point(26, 219)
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
        Me.Label15.Location = New System.Drawing.Point(26, 184)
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
        Me.Label10.Location = New System.Drawing.Point(26, 134)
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
        Me.Label9.Location = New System.Drawing.Point(26, 93)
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
        Me.Label6.Location = New System.Drawing.Point(26, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 20)
        Me.Label6.TabIndex = 1929
        Me.Label6.Text = "BARCODE"
        '
        'T_Line6
        '
        Me.T_Line6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Line6.ForeColor = System.Drawing.Color.Black
        Me.T_Line6.Location = New System.Drawing.Point(152, 249)
        Me.T_Line6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line6.Name = "T_Line6"
        Me.T_Line6.Size = New System.Drawing.Size(300, 28)
        Me.T_Line6.TabIndex = 1871
        '
        'T_Line5
        '
        Me.T_Line5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Line5.ForeColor = System.Drawing.Color.Black
        Me.T_Line5.Location = New System.Drawing.Point(152, 215)
        Me.T_Line5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line5.Name = "T_Line5"
        Me.T_Line5.Size = New System.Drawing.Size(300, 28)
        Me.T_Line5.TabIndex = 1870
        '
        'T_Line4
        '
        Me.T_Line4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Line4.ForeColor = System.Drawing.Color.Black
        Me.T_Line4.Location = New System.Drawing.Point(152, 180)
        Me.T_Line4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line4.Name = "T_Line4"
        Me.T_Line4.Size = New System.Drawing.Size(300, 28)
        Me.T_Line4.TabIndex = 1869
        '
        'T_Line3
        '
        Me.T_Line3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Line3.ForeColor = System.Drawing.Color.Black
        Me.T_Line3.Location = New System.Drawing.Point(152, 127)
        Me.T_Line3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line3.Name = "T_Line3"
        Me.T_Line3.Size = New System.Drawing.Size(300, 28)
        Me.T_Line3.TabIndex = 1868
        '
        'T_Line2
        '
        Me.T_Line2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Line2.ForeColor = System.Drawing.Color.Black
        Me.T_Line2.Location = New System.Drawing.Point(152, 93)
        Me.T_Line2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line2.Name = "T_Line2"
        Me.T_Line2.Size = New System.Drawing.Size(300, 28)
        Me.T_Line2.TabIndex = 1867
        '
        'T_Line1
        '
        Me.T_Line1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Line1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Line1.ForeColor = System.Drawing.Color.Black
        Me.T_Line1.Location = New System.Drawing.Point(152, 59)
        Me.T_Line1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Line1.Name = "T_Line1"
        Me.T_Line1.Size = New System.Drawing.Size(300, 28)
        Me.T_Line1.TabIndex = 1866
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(482, 14)
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(142, 50)
        Me.B_Add.TabIndex = 18644
        Me.B_Add.Text = "ADD"
        Me.B_Add.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Add.UseCompatibleTextRendering = True
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'CB_Product_Detail_Type
        '
        Me.CB_Product_Detail_Type.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Product_Detail_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product_Detail_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product_Detail_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Product_Detail_Type.Items.AddRange(New Object() {"Gold/Silver", "White Diamond", "Black Diamond", "Colored Stone", "Labor", "Settings", "Polish", "Packaging", "Other"})
        Me.CB_Product_Detail_Type.Location = New System.Drawing.Point(11, 30)
        Me.CB_Product_Detail_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Product_Detail_Type.Name = "CB_Product_Detail_Type"
        Me.CB_Product_Detail_Type.Size = New System.Drawing.Size(411, 28)
        Me.CB_Product_Detail_Type.TabIndex = 18644
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(178, 20)
        Me.Label4.TabIndex = 18645
        Me.Label4.Text = "Product Detail Type"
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
        Me.DG_Product_Details.Location = New System.Drawing.Point(3, 148)
        Me.DG_Product_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Product_Details.Name = "DG_Product_Details"
        Me.DG_Product_Details.RowHeadersVisible = False
        Me.DG_Product_Details.RowHeadersWidth = 51
        Me.DG_Product_Details.RowTemplate.Height = 40
        Me.DG_Product_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Product_Details.Size = New System.Drawing.Size(1208, 291)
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
        Me.P_Product_Totals.Controls.Add(Me.CB_Send_Email)
        Me.P_Product_Totals.Controls.Add(Me.B_Print)
        Me.P_Product_Totals.Controls.Add(Me.Panel2)
        Me.P_Product_Totals.Controls.Add(Me.Panel1)
        Me.P_Product_Totals.Controls.Add(Me.B_Close)
        Me.P_Product_Totals.Controls.Add(Me.CB_Fixed_Selling_Price)
        Me.P_Product_Totals.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.P_Product_Totals.Controls.Add(Me.CB_Product_Status)
        Me.P_Product_Totals.Controls.Add(Me.Label64)
        Me.P_Product_Totals.Controls.Add(Me.T_Notes)
        Me.P_Product_Totals.Controls.Add(Me.Label104)
        Me.P_Product_Totals.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P_Product_Totals.ForeColor = System.Drawing.Color.Black
        Me.P_Product_Totals.Location = New System.Drawing.Point(3, 450)
        Me.P_Product_Totals.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Product_Totals.Name = "P_Product_Totals"
        Me.P_Product_Totals.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Product_Totals.Size = New System.Drawing.Size(1731, 185)
        Me.P_Product_Totals.TabIndex = 1937
        Me.P_Product_Totals.TabStop = False
        Me.P_Product_Totals.Text = "PRICING"
        '
        'CB_Send_Email
        '
        Me.CB_Send_Email.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_Email.Checked = True
        Me.CB_Send_Email.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Send_Email.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_Email.ForeColor = System.Drawing.Color.White
        Me.CB_Send_Email.Location = New System.Drawing.Point(1197, 89)
        Me.CB_Send_Email.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_Email.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Send_Email.Name = "CB_Send_Email"
        Me.CB_Send_Email.Size = New System.Drawing.Size(424, 24)
        Me.CB_Send_Email.TabIndex = 18657
        Me.CB_Send_Email.Text = "PRINT PROD SHEET"
        Me.CB_Send_Email.UseVisualStyleBackColor = True
        '
        'B_Print
        '
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(1197, 121)
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(227, 55)
        Me.B_Print.TabIndex = 18649
        Me.B_Print.Text = "PRINT"
        Me.B_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Print.UseCompatibleTextRendering = True
        Me.B_Print.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.T_P_Overall_Cost)
        Me.Panel2.Controls.Add(Me.T_P_Total_Cost)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.T_P_Selling_Price)
        Me.Panel2.Controls.Add(Me.T_P_Margin_Profit)
        Me.Panel2.Location = New System.Drawing.Point(381, 18)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(392, 158)
        Me.Panel2.TabIndex = 1927
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(211, 6)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(94, 20)
        Me.Label57.TabIndex = 1928
        Me.Label57.Text = "PROFIT %"
        '
        'T_P_Overall_Cost
        '
        Me.T_P_Overall_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Overall_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Overall_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Overall_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Overall_Cost.Location = New System.Drawing.Point(13, 33)
        Me.T_P_Overall_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Overall_Cost.Name = "T_P_Overall_Cost"
        Me.T_P_Overall_Cost.ReadOnly = True
        Me.T_P_Overall_Cost.Size = New System.Drawing.Size(150, 30)
        Me.T_P_Overall_Cost.TabIndex = 1884
        '
        'T_P_Total_Cost
        '
        Me.T_P_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_P_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Cost.Location = New System.Drawing.Point(13, 98)
        Me.T_P_Total_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Total_Cost.Name = "T_P_Total_Cost"
        Me.T_P_Total_Cost.ReadOnly = True
        Me.T_P_Total_Cost.Size = New System.Drawing.Size(150, 30)
        Me.T_P_Total_Cost.TabIndex = 1885
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(13, 74)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(122, 20)
        Me.Label50.TabIndex = 1886
        Me.Label50.Text = "FINAL COST "
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(211, 74)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(143, 20)
        Me.Label47.TabIndex = 1879
        Me.Label47.Text = "SELLING PRICE"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(13, 6)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(147, 20)
        Me.Label72.TabIndex = 1885
        Me.Label72.Text = "OVERALL COST"
        '
        'T_P_Selling_Price
        '
        Me.T_P_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_P_Selling_Price.Location = New System.Drawing.Point(216, 102)
        Me.T_P_Selling_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Selling_Price.Name = "T_P_Selling_Price"
        Me.T_P_Selling_Price.Size = New System.Drawing.Size(150, 26)
        Me.T_P_Selling_Price.TabIndex = 1878
        '
        'T_P_Margin_Profit
        '
        Me.T_P_Margin_Profit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Margin_Profit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Margin_Profit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_P_Margin_Profit.ForeColor = System.Drawing.Color.Black
        Me.T_P_Margin_Profit.Location = New System.Drawing.Point(216, 32)
        Me.T_P_Margin_Profit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Margin_Profit.Name = "T_P_Margin_Profit"
        Me.T_P_Margin_Profit.Size = New System.Drawing.Size(150, 26)
        Me.T_P_Margin_Profit.TabIndex = 1865
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.T_P_Equivalent_Silver_952)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.T_P_Equivalent_Gold_18K)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.T_P_Total_Diamond_Stones)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.T_P_Total_Other_Cost)
        Me.Panel1.Controls.Add(Me.Label49)
        Me.Panel1.Location = New System.Drawing.Point(6, 18)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(367, 158)
        Me.Panel1.TabIndex = 1926
        '
        'T_P_Equivalent_Silver_952
        '
        Me.T_P_Equivalent_Silver_952.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Equivalent_Silver_952.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Equivalent_Silver_952.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Equivalent_Silver_952.ForeColor = System.Drawing.Color.Black
        Me.T_P_Equivalent_Silver_952.Location = New System.Drawing.Point(3, 98)
        Me.T_P_Equivalent_Silver_952.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Equivalent_Silver_952.Name = "T_P_Equivalent_Silver_952"
        Me.T_P_Equivalent_Silver_952.ReadOnly = True
        Me.T_P_Equivalent_Silver_952.Size = New System.Drawing.Size(174, 24)
        Me.T_P_Equivalent_Silver_952.TabIndex = 1886
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(3, 73)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(158, 20)
        Me.Label69.TabIndex = 1887
        Me.Label69.Text = "EQUI SILVER 952"
        '
        'T_P_Equivalent_Gold_18K
        '
        Me.T_P_Equivalent_Gold_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Equivalent_Gold_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Equivalent_Gold_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Equivalent_Gold_18K.ForeColor = System.Drawing.Color.Black
        Me.T_P_Equivalent_Gold_18K.Location = New System.Drawing.Point(3, 33)
        Me.T_P_Equivalent_Gold_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Equivalent_Gold_18K.Name = "T_P_Equivalent_Gold_18K"
        Me.T_P_Equivalent_Gold_18K.ReadOnly = True
        Me.T_P_Equivalent_Gold_18K.Size = New System.Drawing.Size(180, 24)
        Me.T_P_Equivalent_Gold_18K.TabIndex = 1884
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(3, 9)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(152, 20)
        Me.Label68.TabIndex = 1885
        Me.Label68.Text = "EQUIV GOLD18K"
        '
        'T_P_Total_Diamond_Stones
        '
        Me.T_P_Total_Diamond_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Diamond_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Diamond_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Diamond_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Diamond_Stones.Location = New System.Drawing.Point(195, 33)
        Me.T_P_Total_Diamond_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Total_Diamond_Stones.Name = "T_P_Total_Diamond_Stones"
        Me.T_P_Total_Diamond_Stones.ReadOnly = True
        Me.T_P_Total_Diamond_Stones.Size = New System.Drawing.Size(157, 24)
        Me.T_P_Total_Diamond_Stones.TabIndex = 1859
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(191, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 20)
        Me.Label5.TabIndex = 1858
        Me.Label5.Text = "DMD && STONES"
        '
        'T_P_Total_Other_Cost
        '
        Me.T_P_Total_Other_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Other_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Total_Other_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Other_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Other_Cost.Location = New System.Drawing.Point(195, 98)
        Me.T_P_Total_Other_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Total_Other_Cost.Name = "T_P_Total_Other_Cost"
        Me.T_P_Total_Other_Cost.ReadOnly = True
        Me.T_P_Total_Other_Cost.Size = New System.Drawing.Size(157, 24)
        Me.T_P_Total_Other_Cost.TabIndex = 1882
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(195, 77)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(69, 20)
        Me.Label49.TabIndex = 1883
        Me.Label49.Text = "OTHER"
        '
        'B_Close
        '
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1462, 121)
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(159, 55)
        Me.B_Close.TabIndex = 18644
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Close.UseCompatibleTextRendering = True
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'CB_Fixed_Selling_Price
        '
        Me.CB_Fixed_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Selling_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Fixed_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Selling_Price.Location = New System.Drawing.Point(785, 59)
        Me.CB_Fixed_Selling_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Selling_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Fixed_Selling_Price.Name = "CB_Fixed_Selling_Price"
        Me.CB_Fixed_Selling_Price.Size = New System.Drawing.Size(257, 24)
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
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(785, 22)
        Me.CB_Fixed_Cost_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Cost_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(257, 24)
        Me.CB_Fixed_Cost_Price.TabIndex = 18647
        Me.CB_Fixed_Cost_Price.Text = "FIXED COST PRICE"
        Me.CB_Fixed_Cost_Price.UseVisualStyleBackColor = True
        Me.CB_Fixed_Cost_Price.Visible = False
        '
        'CB_Product_Status
        '
        Me.CB_Product_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Product_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Product_Status.FormattingEnabled = True
        Me.CB_Product_Status.Items.AddRange(New Object() {"Pending", "Finished - Sell", "Finished - Stock"})
        Me.CB_Product_Status.Location = New System.Drawing.Point(781, 122)
        Me.CB_Product_Status.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Product_Status.Name = "CB_Product_Status"
        Me.CB_Product_Status.Size = New System.Drawing.Size(261, 33)
        Me.CB_Product_Status.TabIndex = 1934
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(781, 98)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(75, 20)
        Me.Label64.TabIndex = 1935
        Me.Label64.Text = "STATUS"
        '
        'T_Notes
        '
        Me.T_Notes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_Notes.Location = New System.Drawing.Point(1197, 26)
        Me.T_Notes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Notes.Multiline = True
        Me.T_Notes.Name = "T_Notes"
        Me.T_Notes.Size = New System.Drawing.Size(423, 51)
        Me.T_Notes.TabIndex = 1968
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(1117, 21)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(68, 20)
        Me.Label104.TabIndex = 1969
        Me.Label104.Text = "NOTES"
        '
        'DG_Temp2
        '
        Me.DG_Temp2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp2.Location = New System.Drawing.Point(1538, 123)
        Me.DG_Temp2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp2.Name = "DG_Temp2"
        Me.DG_Temp2.RowHeadersWidth = 51
        Me.DG_Temp2.Size = New System.Drawing.Size(51, 32)
        Me.DG_Temp2.TabIndex = 18646
        Me.DG_Temp2.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1457, 123)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(51, 32)
        Me.DG_Temp.TabIndex = 18645
        Me.DG_Temp.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(32, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 20)
        Me.Label1.TabIndex = 18647
        Me.Label1.Text = "CLIENT NAME"
        '
        'Frm_Production_Order_View
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1819, 844)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG_Temp2)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.P_Product)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.L_Ref_Number)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.L_Category)
        Me.Controls.Add(Me.P_Details)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Production_Order_View"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Order View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Product.ResumeLayout(False)
        Me.P_Product.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.P_Detail_Options.ResumeLayout(False)
        Me.G_Tag.ResumeLayout(False)
        Me.G_Tag.PerformLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Product_Totals.ResumeLayout(False)
        Me.P_Product_Totals.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DG_Temp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents L_Ref_Number As Label
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents L_Category As Label
    Friend WithEvents P_Details As Panel
    Friend WithEvents T_Product_Filter As TextBox
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents T_PO_Number As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents CB_Product As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents P_Product As Panel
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
    Friend WithEvents B_Add As Button
    Friend WithEvents CB_Product_Detail_Type As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DG_Product_Details As DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents P_Product_Totals As GroupBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label57 As Label
    Friend WithEvents T_P_Overall_Cost As TextBox
    Friend WithEvents T_P_Total_Cost As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents T_P_Selling_Price As TextBox
    Friend WithEvents T_P_Margin_Profit As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents T_P_Equivalent_Silver_952 As TextBox
    Friend WithEvents Label69 As Label
    Friend WithEvents T_P_Equivalent_Gold_18K As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents T_P_Total_Diamond_Stones As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_P_Total_Other_Cost As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents CB_Fixed_Selling_Price As CheckBox
    Friend WithEvents CB_Fixed_Cost_Price As CheckBox
    Friend WithEvents CB_Product_Status As ComboBox
    Friend WithEvents Label64 As Label
    Friend WithEvents T_Notes As TextBox
    Friend WithEvents Label104 As Label
    Friend WithEvents B_Close As Button
    Friend WithEvents DG_Temp2 As DataGridView
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents B_Print As Button
    Friend WithEvents CB_Send_Email As CheckBox
    Friend WithEvents Label1 As Label
End Class
