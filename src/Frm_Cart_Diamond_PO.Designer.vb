<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Cart_Diamond_PO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Cart_Diamond_PO))
        Me.T_Labor_Gram_B = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_Labor_Gram_A = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.T_CS_Specs = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_CS_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_CS_Stone_Count = New System.Windows.Forms.TextBox()
        Me.CB_Prefix3 = New System.Windows.Forms.ComboBox()
        Me.T_CS_Carat = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.T_OD_Specs = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_OD_Stone_Count = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_OD_Carat = New System.Windows.Forms.TextBox()
        Me.T_OD_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CB_Prefix2 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.T_MD_Carat = New System.Windows.Forms.TextBox()
        Me.T_MD_Specs = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_MD_Stone_Count = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_MD_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CB_Prefix1 = New System.Windows.Forms.ComboBox()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.T_P_Other1 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_P_Other2 = New System.Windows.Forms.TextBox()
        Me.T_P_Settings = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_P_Polish = New System.Windows.Forms.TextBox()
        Me.T_P_Overall_Cost = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.T_P_Total_Diamond_Stones = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_P_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.T_Tagged_Weight_B = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.T_Tagged_Weight_A = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage_B = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type_B = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold_B = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage_A = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type_A = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold_A = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.CB_Fixed_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_Labor_Gram_B
        '
        Me.T_Labor_Gram_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Gram_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Gram_B.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Gram_B.Location = New System.Drawing.Point(539, 197)
        Me.T_Labor_Gram_B.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_Gram_B.Name = "T_Labor_Gram_B"
        Me.T_Labor_Gram_B.Size = New System.Drawing.Size(107, 26)
        Me.T_Labor_Gram_B.TabIndex = 18727
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(540, 174)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(116, 20)
        Me.Label41.TabIndex = 18728
        Me.Label41.Text = "Labor /g (B)"
        '
        'T_Labor_Gram_A
        '
        Me.T_Labor_Gram_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Gram_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Gram_A.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Gram_A.Location = New System.Drawing.Point(540, 128)
        Me.T_Labor_Gram_A.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_Gram_A.Name = "T_Labor_Gram_A"
        Me.T_Labor_Gram_A.Size = New System.Drawing.Size(107, 26)
        Me.T_Labor_Gram_A.TabIndex = 18725
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(541, 103)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(117, 20)
        Me.Label40.TabIndex = 18726
        Me.Label40.Text = "Labor /g (A)"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.T_CS_Specs)
        Me.Panel6.Controls.Add(Me.Label39)
        Me.Panel6.Controls.Add(Me.T_CS_Price_Carat)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.T_CS_Stone_Count)
        Me.Panel6.Controls.Add(Me.CB_Prefix3)
        Me.Panel6.Controls.Add(Me.T_CS_Carat)
        Me.Panel6.Controls.Add(Me.Label34)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Location = New System.Drawing.Point(678, 268)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(318, 120)
        Me.Panel6.TabIndex = 18724
        '
        'T_CS_Specs
        '
        Me.T_CS_Specs.BackColor = System.Drawing.Color.White
        Me.T_CS_Specs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Specs.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Specs.Location = New System.Drawing.Point(199, 26)
        Me.T_CS_Specs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CS_Specs.Name = "T_CS_Specs"
        Me.T_CS_Specs.Size = New System.Drawing.Size(110, 26)
        Me.T_CS_Specs.TabIndex = 18683
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(225, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 20)
        Me.Label39.TabIndex = 18684
        Me.Label39.Text = "Specs"
        '
        'T_CS_Price_Carat
        '
        Me.T_CS_Price_Carat.BackColor = System.Drawing.Color.White
        Me.T_CS_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Price_Carat.Location = New System.Drawing.Point(167, 82)
        Me.T_CS_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CS_Price_Carat.Name = "T_CS_Price_Carat"
        Me.T_CS_Price_Carat.Size = New System.Drawing.Size(137, 26)
        Me.T_CS_Price_Carat.TabIndex = 18668
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(106, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 20)
        Me.Label19.TabIndex = 18657
        Me.Label19.Text = "# St(CS)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(3, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 20)
        Me.Label17.TabIndex = 18656
        Me.Label17.Text = "Carat (CS)"
        '
        'T_CS_Stone_Count
        '
        Me.T_CS_Stone_Count.BackColor = System.Drawing.Color.White
        Me.T_CS_Stone_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Stone_Count.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Stone_Count.Location = New System.Drawing.Point(108, 25)
        Me.T_CS_Stone_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CS_Stone_Count.Name = "T_CS_Stone_Count"
        Me.T_CS_Stone_Count.Size = New System.Drawing.Size(75, 26)
        Me.T_CS_Stone_Count.TabIndex = 13
        '
        'CB_Prefix3
        '
        Me.CB_Prefix3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Prefix3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Prefix3.ForeColor = System.Drawing.Color.Black
        Me.CB_Prefix3.FormattingEnabled = True
        Me.CB_Prefix3.Location = New System.Drawing.Point(3, 82)
        Me.CB_Prefix3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Prefix3.Name = "CB_Prefix3"
        Me.CB_Prefix3.Size = New System.Drawing.Size(143, 28)
        Me.CB_Prefix3.TabIndex = 18675
        '
        'T_CS_Carat
        '
        Me.T_CS_Carat.BackColor = System.Drawing.Color.White
        Me.T_CS_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CS_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_CS_Carat.Location = New System.Drawing.Point(5, 25)
        Me.T_CS_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CS_Carat.Name = "T_CS_Carat"
        Me.T_CS_Carat.Size = New System.Drawing.Size(88, 26)
        Me.T_CS_Carat.TabIndex = 12
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(3, 58)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 20)
        Me.Label34.TabIndex = 18676
        Me.Label34.Text = "Prefix 3"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(196, 58)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 20)
        Me.Label31.TabIndex = 18670
        Me.Label31.Text = "Price /ct"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.T_OD_Specs)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.T_OD_Stone_Count)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.T_OD_Carat)
        Me.Panel5.Controls.Add(Me.T_OD_Price_Carat)
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.CB_Prefix2)
        Me.Panel5.Location = New System.Drawing.Point(348, 268)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(318, 120)
        Me.Panel5.TabIndex = 18723
        '
        'T_OD_Specs
        '
        Me.T_OD_Specs.BackColor = System.Drawing.Color.White
        Me.T_OD_Specs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Specs.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Specs.Location = New System.Drawing.Point(199, 26)
        Me.T_OD_Specs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_OD_Specs.Name = "T_OD_Specs"
        Me.T_OD_Specs.Size = New System.Drawing.Size(110, 26)
        Me.T_OD_Specs.TabIndex = 18683
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(227, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 20)
        Me.Label38.TabIndex = 18684
        Me.Label38.Text = "Specs"
        '
        'T_OD_Stone_Count
        '
        Me.T_OD_Stone_Count.BackColor = System.Drawing.Color.White
        Me.T_OD_Stone_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Stone_Count.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Stone_Count.Location = New System.Drawing.Point(110, 26)
        Me.T_OD_Stone_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_OD_Stone_Count.Name = "T_OD_Stone_Count"
        Me.T_OD_Stone_Count.Size = New System.Drawing.Size(83, 26)
        Me.T_OD_Stone_Count.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(111, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 20)
        Me.Label7.TabIndex = 18653
        Me.Label7.Text = "# St(OD)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(9, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 20)
        Me.Label5.TabIndex = 18652
        Me.Label5.Text = "Carat (OD)"
        '
        'T_OD_Carat
        '
        Me.T_OD_Carat.BackColor = System.Drawing.Color.White
        Me.T_OD_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Carat.Location = New System.Drawing.Point(13, 26)
        Me.T_OD_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_OD_Carat.Name = "T_OD_Carat"
        Me.T_OD_Carat.Size = New System.Drawing.Size(89, 26)
        Me.T_OD_Carat.TabIndex = 10
        '
        'T_OD_Price_Carat
        '
        Me.T_OD_Price_Carat.BackColor = System.Drawing.Color.White
        Me.T_OD_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OD_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_OD_Price_Carat.Location = New System.Drawing.Point(162, 82)
        Me.T_OD_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_OD_Price_Carat.Name = "T_OD_Price_Carat"
        Me.T_OD_Price_Carat.Size = New System.Drawing.Size(142, 26)
        Me.T_OD_Price_Carat.TabIndex = 18666
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(196, 62)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 20)
        Me.Label30.TabIndex = 18669
        Me.Label30.Text = "Price /ct"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(10, 58)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 20)
        Me.Label33.TabIndex = 18674
        Me.Label33.Text = "Prefix 2"
        '
        'CB_Prefix2
        '
        Me.CB_Prefix2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Prefix2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Prefix2.ForeColor = System.Drawing.Color.Black
        Me.CB_Prefix2.FormattingEnabled = True
        Me.CB_Prefix2.Location = New System.Drawing.Point(10, 82)
        Me.CB_Prefix2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Prefix2.Name = "CB_Prefix2"
        Me.CB_Prefix2.Size = New System.Drawing.Size(144, 28)
        Me.CB_Prefix2.TabIndex = 18673
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.T_MD_Carat)
        Me.Panel4.Controls.Add(Me.T_MD_Specs)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.T_MD_Stone_Count)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.T_MD_Price_Carat)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.CB_Prefix1)
        Me.Panel4.Location = New System.Drawing.Point(10, 268)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(318, 120)
        Me.Panel4.TabIndex = 18720
        '
        'T_MD_Carat
        '
        Me.T_MD_Carat.BackColor = System.Drawing.Color.White
        Me.T_MD_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Carat.Location = New System.Drawing.Point(6, 30)
        Me.T_MD_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_MD_Carat.Name = "T_MD_Carat"
        Me.T_MD_Carat.Size = New System.Drawing.Size(93, 26)
        Me.T_MD_Carat.TabIndex = 8
        '
        'T_MD_Specs
        '
        Me.T_MD_Specs.BackColor = System.Drawing.Color.White
        Me.T_MD_Specs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Specs.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Specs.Location = New System.Drawing.Point(188, 31)
        Me.T_MD_Specs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_MD_Specs.Name = "T_MD_Specs"
        Me.T_MD_Specs.Size = New System.Drawing.Size(110, 26)
        Me.T_MD_Specs.TabIndex = 18681
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(104, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 20)
        Me.Label4.TabIndex = 18649
        Me.Label4.Text = "# St(MD)"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(216, 7)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 20)
        Me.Label37.TabIndex = 18682
        Me.Label37.Text = "Specs"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(5, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 20)
        Me.Label25.TabIndex = 18647
        Me.Label25.Text = "Carat (MD)"
        '
        'T_MD_Stone_Count
        '
        Me.T_MD_Stone_Count.BackColor = System.Drawing.Color.White
        Me.T_MD_Stone_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Stone_Count.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Stone_Count.Location = New System.Drawing.Point(103, 31)
        Me.T_MD_Stone_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_MD_Stone_Count.Name = "T_MD_Stone_Count"
        Me.T_MD_Stone_Count.Size = New System.Drawing.Size(79, 26)
        Me.T_MD_Stone_Count.TabIndex = 9
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(184, 63)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 20)
        Me.Label29.TabIndex = 18665
        Me.Label29.Text = "Price /ct"
        '
        'T_MD_Price_Carat
        '
        Me.T_MD_Price_Carat.BackColor = System.Drawing.Color.White
        Me.T_MD_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MD_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_MD_Price_Carat.Location = New System.Drawing.Point(161, 87)
        Me.T_MD_Price_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_MD_Price_Carat.Name = "T_MD_Price_Carat"
        Me.T_MD_Price_Carat.Size = New System.Drawing.Size(133, 26)
        Me.T_MD_Price_Carat.TabIndex = 18664
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(5, 62)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 20)
        Me.Label32.TabIndex = 18672
        Me.Label32.Text = "Prefix 1"
        '
        'CB_Prefix1
        '
        Me.CB_Prefix1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Prefix1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Prefix1.ForeColor = System.Drawing.Color.Black
        Me.CB_Prefix1.FormattingEnabled = True
        Me.CB_Prefix1.Location = New System.Drawing.Point(5, 85)
        Me.CB_Prefix1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Prefix1.Name = "CB_Prefix1"
        Me.CB_Prefix1.Size = New System.Drawing.Size(150, 28)
        Me.CB_Prefix1.TabIndex = 18671
        '
        'T_Remarks
        '
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Remarks.Location = New System.Drawing.Point(5, 587)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(553, 29)
        Me.T_Remarks.TabIndex = 18719
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.T_P_Other1)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.T_P_Other2)
        Me.Panel2.Controls.Add(Me.T_P_Settings)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.T_P_Polish)
        Me.Panel2.Controls.Add(Me.T_P_Overall_Cost)
        Me.Panel2.Controls.Add(Me.T_P_Total_Cost)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.T_P_Total_Diamond_Stones)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.T_P_Total_Labor)
        Me.Panel2.Location = New System.Drawing.Point(348, 391)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(437, 187)
        Me.Panel2.TabIndex = 18711
        '
        'T_P_Other1
        '
        Me.T_P_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other1.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other1.Location = New System.Drawing.Point(8, 154)
        Me.T_P_Other1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Other1.Name = "T_P_Other1"
        Me.T_P_Other1.Size = New System.Drawing.Size(118, 24)
        Me.T_P_Other1.TabIndex = 1891
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(3, 132)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 20)
        Me.Label27.TabIndex = 1893
        Me.Label27.Text = "Other1 $"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(176, 134)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(85, 20)
        Me.Label28.TabIndex = 1894
        Me.Label28.Text = "Other2 $"
        '
        'T_P_Other2
        '
        Me.T_P_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Other2.ForeColor = System.Drawing.Color.Black
        Me.T_P_Other2.Location = New System.Drawing.Point(175, 155)
        Me.T_P_Other2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Other2.Name = "T_P_Other2"
        Me.T_P_Other2.Size = New System.Drawing.Size(112, 24)
        Me.T_P_Other2.TabIndex = 1892
        '
        'T_P_Settings
        '
        Me.T_P_Settings.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Settings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Settings.ForeColor = System.Drawing.Color.Black
        Me.T_P_Settings.Location = New System.Drawing.Point(8, 89)
        Me.T_P_Settings.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Settings.Name = "T_P_Settings"
        Me.T_P_Settings.Size = New System.Drawing.Size(118, 24)
        Me.T_P_Settings.TabIndex = 1887
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(7, 66)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 20)
        Me.Label24.TabIndex = 1889
        Me.Label24.Text = "Settings $"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(176, 69)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 20)
        Me.Label26.TabIndex = 1890
        Me.Label26.Text = "Polish $"
        '
        'T_P_Polish
        '
        Me.T_P_Polish.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Polish.ForeColor = System.Drawing.Color.Black
        Me.T_P_Polish.Location = New System.Drawing.Point(175, 90)
        Me.T_P_Polish.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Polish.Name = "T_P_Polish"
        Me.T_P_Polish.Size = New System.Drawing.Size(112, 24)
        Me.T_P_Polish.TabIndex = 1888
        '
        'T_P_Overall_Cost
        '
        Me.T_P_Overall_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Overall_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Overall_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_P_Overall_Cost.Location = New System.Drawing.Point(329, 34)
        Me.T_P_Overall_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Overall_Cost.Name = "T_P_Overall_Cost"
        Me.T_P_Overall_Cost.ReadOnly = True
        Me.T_P_Overall_Cost.Size = New System.Drawing.Size(96, 30)
        Me.T_P_Overall_Cost.TabIndex = 1884
        '
        'T_P_Total_Cost
        '
        Me.T_P_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_P_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Cost.Location = New System.Drawing.Point(325, 148)
        Me.T_P_Total_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Total_Cost.Name = "T_P_Total_Cost"
        Me.T_P_Total_Cost.Size = New System.Drawing.Size(98, 30)
        Me.T_P_Total_Cost.TabIndex = 1885
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(313, 124)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(112, 20)
        Me.Label50.TabIndex = 1886
        Me.Label50.Text = "Final Cost $"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(308, 7)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(125, 20)
        Me.Label72.TabIndex = 1885
        Me.Label72.Text = "Overall Cost$"
        '
        'T_P_Total_Diamond_Stones
        '
        Me.T_P_Total_Diamond_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Diamond_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Diamond_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Diamond_Stones.Location = New System.Drawing.Point(8, 26)
        Me.T_P_Total_Diamond_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Total_Diamond_Stones.Name = "T_P_Total_Diamond_Stones"
        Me.T_P_Total_Diamond_Stones.Size = New System.Drawing.Size(118, 24)
        Me.T_P_Total_Diamond_Stones.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(3, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 20)
        Me.Label11.TabIndex = 1858
        Me.Label11.Text = "Diamonds && Stones"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(176, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 20)
        Me.Label12.TabIndex = 1860
        Me.Label12.Text = "Labor Cost $"
        '
        'T_P_Total_Labor
        '
        Me.T_P_Total_Labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Total_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Total_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_P_Total_Labor.Location = New System.Drawing.Point(175, 27)
        Me.T_P_Total_Labor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_P_Total_Labor.Name = "T_P_Total_Labor"
        Me.T_P_Total_Labor.Size = New System.Drawing.Size(112, 24)
        Me.T_P_Total_Labor.TabIndex = 15
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.T_Tagged_Weight_B)
        Me.Panel3.Controls.Add(Me.Label102)
        Me.Panel3.Controls.Add(Me.T_Tagged_Weight_A)
        Me.Panel3.Controls.Add(Me.Label101)
        Me.Panel3.Location = New System.Drawing.Point(5, 391)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(323, 133)
        Me.Panel3.TabIndex = 18710
        '
        'T_Tagged_Weight_B
        '
        Me.T_Tagged_Weight_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tagged_Weight_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tagged_Weight_B.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Tagged_Weight_B.Location = New System.Drawing.Point(113, 98)
        Me.T_Tagged_Weight_B.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Tagged_Weight_B.Name = "T_Tagged_Weight_B"
        Me.T_Tagged_Weight_B.Size = New System.Drawing.Size(96, 26)
        Me.T_Tagged_Weight_B.TabIndex = 1889
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(83, 76)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(171, 20)
        Me.Label102.TabIndex = 1890
        Me.Label102.Text = "Tagged Weight (B)"
        '
        'T_Tagged_Weight_A
        '
        Me.T_Tagged_Weight_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Tagged_Weight_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Tagged_Weight_A.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Tagged_Weight_A.Location = New System.Drawing.Point(115, 34)
        Me.T_Tagged_Weight_A.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Tagged_Weight_A.Name = "T_Tagged_Weight_A"
        Me.T_Tagged_Weight_A.Size = New System.Drawing.Size(96, 26)
        Me.T_Tagged_Weight_A.TabIndex = 1887
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(85, 12)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(172, 20)
        Me.Label101.TabIndex = 1888
        Me.Label101.Text = "Tagged Weight (A)"
        '
        'T_Loss_Percentage_B
        '
        Me.T_Loss_Percentage_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Percentage_B.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage_B.Location = New System.Drawing.Point(407, 197)
        Me.T_Loss_Percentage_B.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Loss_Percentage_B.Name = "T_Loss_Percentage_B"
        Me.T_Loss_Percentage_B.Size = New System.Drawing.Size(84, 26)
        Me.T_Loss_Percentage_B.TabIndex = 18696
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(409, 174)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 20)
        Me.Label10.TabIndex = 18718
        Me.Label10.Text = "Loss % (B)"
        '
        'CB_Stock_Type_B
        '
        Me.CB_Stock_Type_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type_B.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type_B.FormattingEnabled = True
        Me.CB_Stock_Type_B.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver"})
        Me.CB_Stock_Type_B.Location = New System.Drawing.Point(267, 194)
        Me.CB_Stock_Type_B.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Stock_Type_B.Name = "CB_Stock_Type_B"
        Me.CB_Stock_Type_B.Size = New System.Drawing.Size(86, 28)
        Me.CB_Stock_Type_B.TabIndex = 18695
        Me.CB_Stock_Type_B.Tag = ""
        Me.CB_Stock_Type_B.Text = "18K"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(261, 170)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 20)
        Me.Label15.TabIndex = 18717
        Me.Label15.Text = "Stock Type (B)"
        '
        'T_Weight_Gold_B
        '
        Me.T_Weight_Gold_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold_B.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold_B.Location = New System.Drawing.Point(153, 197)
        Me.T_Weight_Gold_B.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight_Gold_B.Name = "T_Weight_Gold_B"
        Me.T_Weight_Gold_B.Size = New System.Drawing.Size(102, 26)
        Me.T_Weight_Gold_B.TabIndex = 18694
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(150, 174)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 20)
        Me.Label18.TabIndex = 18716
        Me.Label18.Text = "Weight (B)"
        '
        'T_Loss_Percentage_A
        '
        Me.T_Loss_Percentage_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Percentage_A.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage_A.Location = New System.Drawing.Point(414, 127)
        Me.T_Loss_Percentage_A.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Loss_Percentage_A.Name = "T_Loss_Percentage_A"
        Me.T_Loss_Percentage_A.Size = New System.Drawing.Size(84, 26)
        Me.T_Loss_Percentage_A.TabIndex = 18693
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(416, 103)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(103, 20)
        Me.Label21.TabIndex = 18715
        Me.Label21.Text = "Loss % (A)"
        '
        'T_Qty
        '
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(13, 126)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(52, 26)
        Me.T_Qty.TabIndex = 18699
        Me.T_Qty.Text = "1"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(13, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 20)
        Me.Label20.TabIndex = 18714
        Me.Label20.Text = "Qty"
        '
        'CB_Stock_Type_A
        '
        Me.CB_Stock_Type_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type_A.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type_A.FormattingEnabled = True
        Me.CB_Stock_Type_A.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver"})
        Me.CB_Stock_Type_A.Location = New System.Drawing.Point(274, 126)
        Me.CB_Stock_Type_A.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Stock_Type_A.Name = "CB_Stock_Type_A"
        Me.CB_Stock_Type_A.Size = New System.Drawing.Size(86, 28)
        Me.CB_Stock_Type_A.TabIndex = 18692
        Me.CB_Stock_Type_A.Tag = ""
        Me.CB_Stock_Type_A.Text = "18K"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(269, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 20)
        Me.Label9.TabIndex = 18707
        Me.Label9.Text = "Stock Type (A)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(911, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 20)
        Me.Label1.TabIndex = 18706
        Me.Label1.Text = "Color"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.Gray
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.White
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Items.AddRange(New Object() {"White", "Gold", "Pink", "2 Colors", "3 Colors"})
        Me.CB_COLOR.Location = New System.Drawing.Point(909, 43)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(167, 28)
        Me.CB_COLOR.TabIndex = 18713
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(13, 43)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.ReadOnly = True
        Me.T_Barcode.Size = New System.Drawing.Size(139, 26)
        Me.T_Barcode.TabIndex = 18702
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 18704
        Me.Label3.Text = "Ref Number"
        '
        'T_Weight_Gold_A
        '
        Me.T_Weight_Gold_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold_A.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold_A.Location = New System.Drawing.Point(160, 127)
        Me.T_Weight_Gold_A.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight_Gold_A.Name = "T_Weight_Gold_A"
        Me.T_Weight_Gold_A.Size = New System.Drawing.Size(102, 26)
        Me.T_Weight_Gold_A.TabIndex = 18691
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(157, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 20)
        Me.Label14.TabIndex = 18705
        Me.Label14.Text = "Weight (A)"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(479, 43)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(404, 26)
        Me.T_Description.TabIndex = 18690
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(475, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 20)
        Me.Label13.TabIndex = 18703
        Me.Label13.Text = "Description"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(175, 43)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(290, 28)
        Me.CB_Category.TabIndex = 18700
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(175, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 18701
        Me.Label2.Text = "Category"
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(722, 90)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(217, 171)
        Me.PB_Gallery1.TabIndex = 18708
        Me.PB_Gallery1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(8, 558)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 20)
        Me.Label16.TabIndex = 18721
        Me.Label16.Text = "Remarks"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(5, 587)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(781, 50)
        Me.TextBox3.TabIndex = 18719
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(815, 575)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(204, 58)
        Me.B_Close.TabIndex = 18729
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(1013, 128)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(45, 50)
        Me.DG.TabIndex = 18730
        Me.DG.Visible = False
        '
        'CB_Fixed_Selling_Price
        '
        Me.CB_Fixed_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Selling_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Fixed_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Selling_Price.Location = New System.Drawing.Point(815, 487)
        Me.CB_Fixed_Selling_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Selling_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Fixed_Selling_Price.Name = "CB_Fixed_Selling_Price"
        Me.CB_Fixed_Selling_Price.Size = New System.Drawing.Size(204, 30)
        Me.CB_Fixed_Selling_Price.TabIndex = 18672
        Me.CB_Fixed_Selling_Price.Text = "Fixed Selling Price"
        Me.CB_Fixed_Selling_Price.UseVisualStyleBackColor = True
        '
        'CB_Fixed_Cost_Price
        '
        Me.CB_Fixed_Cost_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Cost_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Fixed_Cost_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(815, 416)
        Me.CB_Fixed_Cost_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Cost_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(204, 30)
        Me.CB_Fixed_Cost_Price.TabIndex = 18671
        Me.CB_Fixed_Cost_Price.Text = "Fixed Cost Price"
        Me.CB_Fixed_Cost_Price.UseVisualStyleBackColor = True
        '
        'Frm_Cart_Diamond_PO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1095, 642)
        Me.Controls.Add(Me.CB_Fixed_Selling_Price)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.T_Labor_Gram_B)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.T_Labor_Gram_A)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.T_Loss_Percentage_B)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_Stock_Type_B)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_Weight_Gold_B)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_Loss_Percentage_A)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.CB_Stock_Type_A)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Weight_Gold_A)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Cart_Diamond_PO"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cart Diamond Details"
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Labor_Gram_B As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents T_Labor_Gram_A As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents T_CS_Specs As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents T_CS_Price_Carat As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents T_CS_Stone_Count As TextBox
    Friend WithEvents CB_Prefix3 As ComboBox
    Friend WithEvents T_CS_Carat As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents T_OD_Specs As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents T_OD_Stone_Count As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_OD_Carat As TextBox
    Friend WithEvents T_OD_Price_Carat As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents CB_Prefix2 As ComboBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents T_MD_Carat As TextBox
    Friend WithEvents T_MD_Specs As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents T_MD_Stone_Count As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents T_MD_Price_Carat As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CB_Prefix1 As ComboBox
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents T_P_Other1 As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents T_P_Other2 As TextBox
    Friend WithEvents T_P_Settings As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents T_P_Polish As TextBox
    Friend WithEvents T_P_Overall_Cost As TextBox
    Friend WithEvents T_P_Total_Cost As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents T_P_Total_Diamond_Stones As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents T_P_Total_Labor As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents T_Tagged_Weight_B As TextBox
    Friend WithEvents Label102 As Label
    Friend WithEvents T_Tagged_Weight_A As TextBox
    Friend WithEvents Label101 As Label
    Friend WithEvents T_Loss_Percentage_B As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents CB_Stock_Type_B As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Weight_Gold_B As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Loss_Percentage_A As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents CB_Stock_Type_A As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_COLOR As ComboBox
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Weight_Gold_A As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents B_Close As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents CB_Fixed_Selling_Price As CheckBox
    Friend WithEvents CB_Fixed_Cost_Price As CheckBox
End Class
