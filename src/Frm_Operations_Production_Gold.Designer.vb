<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Production_Gold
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Gold))
        Me.T_Weight_Gold_After = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.T_Labor_Cost_Price_Usd_Fixed = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.T_Loss = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.T_Weight_Import1 = New System.Windows.Forms.TextBox()
        Me.L_G_Weight_Import1 = New System.Windows.Forms.Label()
        Me.BP_Import_Item = New System.Windows.Forms.Button()
        Me.T_Barcode_Existing = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.T_Labor_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.BP_Load_Supplier_Gold = New System.Windows.Forms.Button()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.L_Type = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CB_Line6 = New System.Windows.Forms.CheckBox()
        Me.CB_Line5 = New System.Windows.Forms.CheckBox()
        Me.CB_Line4 = New System.Windows.Forms.CheckBox()
        Me.CB_Line3 = New System.Windows.Forms.CheckBox()
        Me.T_Labor_Selling_Price_Usd_Fixed = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Labor_Selling_Price_Usd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Size = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB_Show_Production_Sheet = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Weight_Before = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Weight_After = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.L_ATTENTION = New System.Windows.Forms.Label()
        Me.T_Weight_Gold_After_Selling = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Loss_Selling = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.P_Production_Loss_Selling = New System.Windows.Forms.Panel()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Production_Loss_Selling.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Weight_Gold_After
        '
        Me.T_Weight_Gold_After.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold_After.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold_After.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Weight_Gold_After.Location = New System.Drawing.Point(378, 314)
        Me.T_Weight_Gold_After.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold_After.Name = "T_Weight_Gold_After"
        Me.T_Weight_Gold_After.ReadOnly = True
        Me.T_Weight_Gold_After.Size = New System.Drawing.Size(129, 26)
        Me.T_Weight_Gold_After.TabIndex = 3
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.White
        Me.Label80.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(373, 290)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(118, 20)
        Me.Label80.TabIndex = 18661
        Me.Label80.Text = "AFTER LOSS"
        '
        'T_Labor_Cost_Price_Usd_Fixed
        '
        Me.T_Labor_Cost_Price_Usd_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Usd_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Usd_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Cost_Price_Usd_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Usd_Fixed.Location = New System.Drawing.Point(382, 489)
        Me.T_Labor_Cost_Price_Usd_Fixed.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Labor_Cost_Price_Usd_Fixed.Name = "T_Labor_Cost_Price_Usd_Fixed"
        Me.T_Labor_Cost_Price_Usd_Fixed.Size = New System.Drawing.Size(129, 26)
        Me.T_Labor_Cost_Price_Usd_Fixed.TabIndex = 5
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(356, 461)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(241, 20)
        Me.Label76.TabIndex = 18659
        Me.Label76.Text = "LABOR COST PRICE FIXED"
        '
        'T_Loss
        '
        Me.T_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_Loss.Location = New System.Drawing.Point(212, 314)
        Me.T_Loss.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Loss.Name = "T_Loss"
        Me.T_Loss.Size = New System.Drawing.Size(129, 26)
        Me.T_Loss.TabIndex = 2
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(213, 290)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(70, 20)
        Me.Label62.TabIndex = 18658
        Me.Label62.Text = "LOSS%"
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(42, 126)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(463, 26)
        Me.T_Supplier_Name.TabIndex = 18656
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.T_Weight_Import1)
        Me.Panel9.Controls.Add(Me.L_G_Weight_Import1)
        Me.Panel9.Controls.Add(Me.BP_Import_Item)
        Me.Panel9.Controls.Add(Me.T_Barcode_Existing)
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Location = New System.Drawing.Point(830, 92)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(342, 183)
        Me.Panel9.TabIndex = 18655
        '
        'T_Weight_Import1
        '
        Me.T_Weight_Import1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Import1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Import1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Import1.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Import1.Location = New System.Drawing.Point(4, 123)
        Me.T_Weight_Import1.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Import1.Name = "T_Weight_Import1"
        Me.T_Weight_Import1.Size = New System.Drawing.Size(172, 26)
        Me.T_Weight_Import1.TabIndex = 1964
        '
        'L_G_Weight_Import1
        '
        Me.L_G_Weight_Import1.AutoSize = True
        Me.L_G_Weight_Import1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_G_Weight_Import1.ForeColor = System.Drawing.Color.Black
        Me.L_G_Weight_Import1.Location = New System.Drawing.Point(5, 100)
        Me.L_G_Weight_Import1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_G_Weight_Import1.Name = "L_G_Weight_Import1"
        Me.L_G_Weight_Import1.Size = New System.Drawing.Size(156, 20)
        Me.L_G_Weight_Import1.TabIndex = 1965
        Me.L_G_Weight_Import1.Text = "IMPORT WEIGHT"
        '
        'BP_Import_Item
        '
        Me.BP_Import_Item.BackColor = System.Drawing.Color.White
        Me.BP_Import_Item.BackgroundImage = CType(resources.GetObject("BP_Import_Item.BackgroundImage"), System.Drawing.Image)
        Me.BP_Import_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Import_Item.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Import_Item.FlatAppearance.BorderSize = 0
        Me.BP_Import_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Import_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Import_Item.ForeColor = System.Drawing.Color.White
        Me.BP_Import_Item.Location = New System.Drawing.Point(219, 80)
        Me.BP_Import_Item.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Import_Item.Name = "BP_Import_Item"
        Me.BP_Import_Item.Size = New System.Drawing.Size(85, 69)
        Me.BP_Import_Item.TabIndex = 1871
        Me.BP_Import_Item.UseVisualStyleBackColor = False
        '
        'T_Barcode_Existing
        '
        Me.T_Barcode_Existing.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Existing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Existing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_Existing.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_Existing.Location = New System.Drawing.Point(4, 38)
        Me.T_Barcode_Existing.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Barcode_Existing.Name = "T_Barcode_Existing"
        Me.T_Barcode_Existing.Size = New System.Drawing.Size(312, 26)
        Me.T_Barcode_Existing.TabIndex = 1871
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(-1, 14)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(299, 20)
        Me.Label11.TabIndex = 1872
        Me.Label11.Text = "IMPORT RAW MATERIAL BY REF#"
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "995", "Silver", "Platinum"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(53, 217)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(129, 28)
        Me.CB_Stock_Type.TabIndex = 18653
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(52, 190)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(54, 20)
        Me.Label42.TabIndex = 18654
        Me.Label42.Text = "TYPE"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(213, 190)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(72, 20)
        Me.Label54.TabIndex = 18651
        Me.Label54.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.Gray
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.White
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Items.AddRange(New Object() {"White", "Gold", "Pink", "2 Colors", "3 Colors"})
        Me.CB_COLOR.Location = New System.Drawing.Point(205, 217)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(129, 28)
        Me.CB_COLOR.TabIndex = 18647
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(373, 190)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(49, 20)
        Me.Label56.TabIndex = 18652
        Me.Label56.Text = "SIZE"
        '
        'T_Labor_Cost_Price_Usd
        '
        Me.T_Labor_Cost_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Usd.Location = New System.Drawing.Point(56, 489)
        Me.T_Labor_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Labor_Cost_Price_Usd.Name = "T_Labor_Cost_Price_Usd"
        Me.T_Labor_Cost_Price_Usd.Size = New System.Drawing.Size(129, 26)
        Me.T_Labor_Cost_Price_Usd.TabIndex = 4
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(49, 461)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(184, 20)
        Me.Label58.TabIndex = 18650
        Me.Label58.Text = "LABOR COST/GRAM"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(53, 314)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(129, 26)
        Me.T_Weight.TabIndex = 1
        '
        'BP_Load_Supplier_Gold
        '
        Me.BP_Load_Supplier_Gold.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Supplier_Gold.BackgroundImage = CType(resources.GetObject("BP_Load_Supplier_Gold.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Supplier_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Supplier_Gold.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Supplier_Gold.FlatAppearance.BorderSize = 0
        Me.BP_Load_Supplier_Gold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Supplier_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Supplier_Gold.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Supplier_Gold.Location = New System.Drawing.Point(528, 111)
        Me.BP_Load_Supplier_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Load_Supplier_Gold.Name = "BP_Load_Supplier_Gold"
        Me.BP_Load_Supplier_Gold.Size = New System.Drawing.Size(92, 46)
        Me.BP_Load_Supplier_Gold.TabIndex = 18662
        Me.BP_Load_Supplier_Gold.UseVisualStyleBackColor = False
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
        Me.B_Cancel.Location = New System.Drawing.Point(1027, 584)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(141, 64)
        Me.B_Cancel.TabIndex = 18666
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
        Me.B_Save.Location = New System.Drawing.Point(839, 584)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(160, 64)
        Me.B_Save.TabIndex = 8
        Me.B_Save.Text = "SAVE"
        Me.B_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Save.UseCompatibleTextRendering = True
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'L_Type
        '
        Me.L_Type.AutoSize = True
        Me.L_Type.Font = New System.Drawing.Font("Gotham Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Type.ForeColor = System.Drawing.Color.Black
        Me.L_Type.Location = New System.Drawing.Point(37, 41)
        Me.L_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Type.Name = "L_Type"
        Me.L_Type.Size = New System.Drawing.Size(98, 36)
        Me.L_Type.TabIndex = 18667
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
        Me.Panel8.Location = New System.Drawing.Point(635, 448)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(534, 96)
        Me.Panel8.TabIndex = 18668
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(8, 10)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(124, 20)
        Me.Label24.TabIndex = 1906
        Me.Label24.Text = "TAG LAYOUT"
        '
        'CB_Line6
        '
        Me.CB_Line6.BackColor = System.Drawing.Color.Gray
        Me.CB_Line6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Line6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Line6.ForeColor = System.Drawing.Color.White
        Me.CB_Line6.Location = New System.Drawing.Point(391, 66)
        Me.CB_Line6.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Line6.Name = "CB_Line6"
        Me.CB_Line6.Size = New System.Drawing.Size(136, 25)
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
        Me.CB_Line5.Location = New System.Drawing.Point(200, 66)
        Me.CB_Line5.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Line5.Name = "CB_Line5"
        Me.CB_Line5.Size = New System.Drawing.Size(136, 25)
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
        Me.CB_Line4.Location = New System.Drawing.Point(391, 11)
        Me.CB_Line4.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Line4.Name = "CB_Line4"
        Me.CB_Line4.Size = New System.Drawing.Size(136, 25)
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
        Me.CB_Line3.Location = New System.Drawing.Point(200, 11)
        Me.CB_Line3.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Line3.Name = "CB_Line3"
        Me.CB_Line3.Size = New System.Drawing.Size(136, 25)
        Me.CB_Line3.TabIndex = 0
        Me.CB_Line3.Text = "LINE 3"
        Me.CB_Line3.UseVisualStyleBackColor = True
        '
        'T_Labor_Selling_Price_Usd_Fixed
        '
        Me.T_Labor_Selling_Price_Usd_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_Usd_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_Usd_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Selling_Price_Usd_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_Usd_Fixed.Location = New System.Drawing.Point(378, 612)
        Me.T_Labor_Selling_Price_Usd_Fixed.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Labor_Selling_Price_Usd_Fixed.Name = "T_Labor_Selling_Price_Usd_Fixed"
        Me.T_Labor_Selling_Price_Usd_Fixed.Size = New System.Drawing.Size(129, 26)
        Me.T_Labor_Selling_Price_Usd_Fixed.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(345, 585)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 20)
        Me.Label2.TabIndex = 18672
        Me.Label2.Text = "LABOR SELLING PRICE FIXED"
        '
        'T_Labor_Selling_Price_Usd
        '
        Me.T_Labor_Selling_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Selling_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_Usd.Location = New System.Drawing.Point(57, 612)
        Me.T_Labor_Selling_Price_Usd.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Labor_Selling_Price_Usd.Name = "T_Labor_Selling_Price_Usd"
        Me.T_Labor_Selling_Price_Usd.Size = New System.Drawing.Size(129, 26)
        Me.T_Labor_Selling_Price_Usd.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(42, 585)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(213, 20)
        Me.Label3.TabIndex = 18671
        Me.Label3.Text = "LABOR SELLING/GRAM"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1182, 231)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(52, 32)
        Me.DG_Temp.TabIndex = 18673
        Me.DG_Temp.Visible = False
        '
        'T_Size
        '
        Me.T_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Size.ForeColor = System.Drawing.Color.Black
        Me.T_Size.Location = New System.Drawing.Point(378, 217)
        Me.T_Size.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Size.Name = "T_Size"
        Me.T_Size.Size = New System.Drawing.Size(129, 26)
        Me.T_Size.TabIndex = 18674
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(57, 290)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 20)
        Me.Label1.TabIndex = 18675
        Me.Label1.Text = "WEIGHT"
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
        Me.Button1.Location = New System.Drawing.Point(209, 516)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 47)
        Me.Button1.TabIndex = 18676
        Me.Button1.Text = "COPY"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CB_Show_Production_Sheet
        '
        Me.CB_Show_Production_Sheet.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Production_Sheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_Production_Sheet.Checked = True
        Me.CB_Show_Production_Sheet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_Production_Sheet.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Show_Production_Sheet.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Production_Sheet.Location = New System.Drawing.Point(841, 322)
        Me.CB_Show_Production_Sheet.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Show_Production_Sheet.Name = "CB_Show_Production_Sheet"
        Me.CB_Show_Production_Sheet.Size = New System.Drawing.Size(332, 25)
        Me.CB_Show_Production_Sheet.TabIndex = 18680
        Me.CB_Show_Production_Sheet.Text = "SHOW IN PRODUCTION SHEET"
        Me.CB_Show_Production_Sheet.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(641, 190)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(158, 20)
        Me.Label4.TabIndex = 18682
        Me.Label4.Text = "WEIGHT BEFORE"
        '
        'T_Weight_Before
        '
        Me.T_Weight_Before.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Before.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Before.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Before.Location = New System.Drawing.Point(644, 217)
        Me.T_Weight_Before.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Before.Name = "T_Weight_Before"
        Me.T_Weight_Before.Size = New System.Drawing.Size(167, 26)
        Me.T_Weight_Before.TabIndex = 18681
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'CB_Status
        '
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Status.Location = New System.Drawing.Point(640, 611)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(167, 28)
        Me.CB_Status.TabIndex = 18683
        Me.CB_Status.Tag = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(636, 584)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 18684
        Me.Label5.Text = "STATUS"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(644, 129)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(167, 26)
        Me.T_Ref_Number.TabIndex = 18685
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(649, 107)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 20)
        Me.Label6.TabIndex = 18686
        Me.Label6.Text = "REF BARCODE"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(45, 102)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 20)
        Me.Label7.TabIndex = 18688
        Me.Label7.Text = "SELECT SUPPLIER"
        '
        'T_Weight_After
        '
        Me.T_Weight_After.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_After.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_After.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Weight_After.Location = New System.Drawing.Point(640, 314)
        Me.T_Weight_After.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_After.Name = "T_Weight_After"
        Me.T_Weight_After.Size = New System.Drawing.Size(165, 26)
        Me.T_Weight_After.TabIndex = 18689
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(634, 290)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 20)
        Me.Label8.TabIndex = 18690
        Me.Label8.Text = "WEIGHT AFTER"
        '
        'L_ATTENTION
        '
        Me.L_ATTENTION.AutoSize = True
        Me.L_ATTENTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.L_ATTENTION.ForeColor = System.Drawing.Color.Red
        Me.L_ATTENTION.Location = New System.Drawing.Point(486, 41)
        Me.L_ATTENTION.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_ATTENTION.Name = "L_ATTENTION"
        Me.L_ATTENTION.Size = New System.Drawing.Size(682, 20)
        Me.L_ATTENTION.TabIndex = 18746
        Me.L_ATTENTION.Text = "ATTENTION: AFTER EDIT IMPORTED GOLD ARE RETURNED TO INVENTORY"
        Me.L_ATTENTION.Visible = False
        '
        'T_Weight_Gold_After_Selling
        '
        Me.T_Weight_Gold_After_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold_After_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold_After_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold_After_Selling.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Weight_Gold_After_Selling.Location = New System.Drawing.Point(176, 29)
        Me.T_Weight_Gold_After_Selling.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold_After_Selling.Name = "T_Weight_Gold_After_Selling"
        Me.T_Weight_Gold_After_Selling.ReadOnly = True
        Me.T_Weight_Gold_After_Selling.Size = New System.Drawing.Size(129, 26)
        Me.T_Weight_Gold_After_Selling.TabIndex = 18748
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(171, 5)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 20)
        Me.Label9.TabIndex = 18750
        Me.Label9.Text = "AFTER LOSS"
        '
        'T_Loss_Selling
        '
        Me.T_Loss_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Selling.Location = New System.Drawing.Point(10, 29)
        Me.T_Loss_Selling.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Loss_Selling.Name = "T_Loss_Selling"
        Me.T_Loss_Selling.Size = New System.Drawing.Size(129, 26)
        Me.T_Loss_Selling.TabIndex = 18747
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(11, 5)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 20)
        Me.Label10.TabIndex = 18749
        Me.Label10.Text = "LOSS% (SELL)"
        '
        'P_Production_Loss_Selling
        '
        Me.P_Production_Loss_Selling.Controls.Add(Me.T_Weight_Gold_After_Selling)
        Me.P_Production_Loss_Selling.Controls.Add(Me.Label10)
        Me.P_Production_Loss_Selling.Controls.Add(Me.Label9)
        Me.P_Production_Loss_Selling.Controls.Add(Me.T_Loss_Selling)
        Me.P_Production_Loss_Selling.Location = New System.Drawing.Point(202, 365)
        Me.P_Production_Loss_Selling.Name = "P_Production_Loss_Selling"
        Me.P_Production_Loss_Selling.Size = New System.Drawing.Size(309, 68)
        Me.P_Production_Loss_Selling.TabIndex = 18751
        '
        'Frm_Operations_Production_Gold
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1291, 661)
        Me.Controls.Add(Me.P_Production_Loss_Selling)
        Me.Controls.Add(Me.L_ATTENTION)
        Me.Controls.Add(Me.T_Weight_After)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.CB_Status)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Weight_Before)
        Me.Controls.Add(Me.CB_Show_Production_Sheet)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Size)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_Labor_Selling_Price_Usd_Fixed)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Labor_Selling_Price_Usd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.L_Type)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.BP_Load_Supplier_Gold)
        Me.Controls.Add(Me.T_Weight_Gold_After)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.T_Labor_Cost_Price_Usd_Fixed)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.T_Loss)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.T_Supplier_Name)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.T_Labor_Cost_Price_Usd)
        Me.Controls.Add(Me.Label58)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "Frm_Operations_Production_Gold"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Details"
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Production_Loss_Selling.ResumeLayout(False)
        Me.P_Production_Loss_Selling.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BP_Load_Supplier_Gold As Button
    Friend WithEvents T_Weight_Gold_After As TextBox
    Friend WithEvents Label80 As Label
    Friend WithEvents T_Labor_Cost_Price_Usd_Fixed As TextBox
    Friend WithEvents Label76 As Label
    Friend WithEvents T_Loss As TextBox
    Friend WithEvents Label62 As Label
    Friend WithEvents T_Supplier_Name As TextBox
    Friend WithEvents Panel9 As Panel
    Friend WithEvents T_Weight_Import1 As TextBox
    Friend WithEvents L_G_Weight_Import1 As Label
    Friend WithEvents BP_Import_Item As Button
    Friend WithEvents T_Barcode_Existing As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents Label42 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents CB_COLOR As ComboBox
    Friend WithEvents Label56 As Label
    Friend WithEvents T_Labor_Cost_Price_Usd As TextBox
    Friend WithEvents Label58 As Label
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents B_Cancel As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents L_Type As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents CB_Line6 As CheckBox
    Friend WithEvents CB_Line5 As CheckBox
    Friend WithEvents CB_Line4 As CheckBox
    Friend WithEvents CB_Line3 As CheckBox
    Friend WithEvents T_Labor_Selling_Price_Usd_Fixed As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Labor_Selling_Price_Usd As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents T_Size As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents CB_Show_Production_Sheet As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Weight_Before As TextBox
    Friend WithEvents Timer2 As Timer
    Friend WithEvents CB_Status As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Weight_After As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents L_ATTENTION As Label
    Friend WithEvents T_Weight_Gold_After_Selling As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Loss_Selling As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents P_Production_Loss_Selling As Panel
End Class
