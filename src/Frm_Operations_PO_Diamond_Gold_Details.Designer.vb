<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_PO_Diamond_Gold_Details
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_PO_Diamond_Gold_Details))
        Me.L_WEIGHT_BEFORE_LOSS = New System.Windows.Forms.Label()
        Me.T_WEIGHT_BEFORE_LOSS = New System.Windows.Forms.TextBox()
        Me.T_G_Total_After_Loss = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_G_Average_Loss = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_G_Equivalent_Platinum = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.T_G_Equivalent_Silver_952 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.T_G_Equivalent_Gold_18K = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.T_G_Total_Weight = New System.Windows.Forms.TextBox()
        Me.T_G_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Notes_Gold = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Labor_FIXED = New System.Windows.Forms.TextBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T_Labor_Gram = New System.Windows.Forms.TextBox()
        Me.DG_Gold = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name_Gold = New System.Windows.Forms.TextBox()
        Me.BP_Import_Gold = New System.Windows.Forms.Button()
        Me.B_ADD_GOLD = New System.Windows.Forms.Button()
        Me.CB_G_Add_Cost = New System.Windows.Forms.CheckBox()
        Me.BP_loup = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DG_Gold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_WEIGHT_BEFORE_LOSS
        '
        Me.L_WEIGHT_BEFORE_LOSS.AutoSize = True
        Me.L_WEIGHT_BEFORE_LOSS.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WEIGHT_BEFORE_LOSS.ForeColor = System.Drawing.Color.Black
        Me.L_WEIGHT_BEFORE_LOSS.Location = New System.Drawing.Point(25, 159)
        Me.L_WEIGHT_BEFORE_LOSS.Name = "L_WEIGHT_BEFORE_LOSS"
        Me.L_WEIGHT_BEFORE_LOSS.Size = New System.Drawing.Size(209, 20)
        Me.L_WEIGHT_BEFORE_LOSS.TabIndex = 18934
        Me.L_WEIGHT_BEFORE_LOSS.Text = "WEIGHT BEFORE LOSS"
        '
        'T_WEIGHT_BEFORE_LOSS
        '
        Me.T_WEIGHT_BEFORE_LOSS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_BEFORE_LOSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_BEFORE_LOSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WEIGHT_BEFORE_LOSS.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_BEFORE_LOSS.Location = New System.Drawing.Point(22, 180)
        Me.T_WEIGHT_BEFORE_LOSS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_WEIGHT_BEFORE_LOSS.Name = "T_WEIGHT_BEFORE_LOSS"
        Me.T_WEIGHT_BEFORE_LOSS.Size = New System.Drawing.Size(274, 26)
        Me.T_WEIGHT_BEFORE_LOSS.TabIndex = 18933
        '
        'T_G_Total_After_Loss
        '
        Me.T_G_Total_After_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Total_After_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Total_After_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Total_After_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_G_Total_After_Loss.Location = New System.Drawing.Point(492, 645)
        Me.T_G_Total_After_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Total_After_Loss.Name = "T_G_Total_After_Loss"
        Me.T_G_Total_After_Loss.Size = New System.Drawing.Size(199, 26)
        Me.T_G_Total_After_Loss.TabIndex = 18931
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(484, 621)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(179, 20)
        Me.Label33.TabIndex = 18932
        Me.Label33.Text = "TOTAL AFTER LOSS"
        '
        'T_G_Average_Loss
        '
        Me.T_G_Average_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Average_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Average_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Average_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_G_Average_Loss.Location = New System.Drawing.Point(260, 645)
        Me.T_G_Average_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Average_Loss.Name = "T_G_Average_Loss"
        Me.T_G_Average_Loss.Size = New System.Drawing.Size(204, 26)
        Me.T_G_Average_Loss.TabIndex = 18930
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(262, 621)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(143, 20)
        Me.Label36.TabIndex = 18929
        Me.Label36.Text = "AVERAGE LOSS"
        '
        'T_G_Equivalent_Platinum
        '
        Me.T_G_Equivalent_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Equivalent_Platinum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Equivalent_Platinum.ForeColor = System.Drawing.Color.Black
        Me.T_G_Equivalent_Platinum.Location = New System.Drawing.Point(492, 706)
        Me.T_G_Equivalent_Platinum.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Equivalent_Platinum.Name = "T_G_Equivalent_Platinum"
        Me.T_G_Equivalent_Platinum.ReadOnly = True
        Me.T_G_Equivalent_Platinum.Size = New System.Drawing.Size(204, 26)
        Me.T_G_Equivalent_Platinum.TabIndex = 18927
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(492, 685)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(161, 20)
        Me.Label44.TabIndex = 18928
        Me.Label44.Text = "EQUIV PALTINUM"
        '
        'T_G_Equivalent_Silver_952
        '
        Me.T_G_Equivalent_Silver_952.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Equivalent_Silver_952.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Equivalent_Silver_952.ForeColor = System.Drawing.Color.Black
        Me.T_G_Equivalent_Silver_952.Location = New System.Drawing.Point(256, 706)
        Me.T_G_Equivalent_Silver_952.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Equivalent_Silver_952.Name = "T_G_Equivalent_Silver_952"
        Me.T_G_Equivalent_Silver_952.ReadOnly = True
        Me.T_G_Equivalent_Silver_952.Size = New System.Drawing.Size(204, 26)
        Me.T_G_Equivalent_Silver_952.TabIndex = 18925
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(256, 684)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(158, 20)
        Me.Label69.TabIndex = 18926
        Me.Label69.Text = "EQUI SILVER 925"
        '
        'T_G_Equivalent_Gold_18K
        '
        Me.T_G_Equivalent_Gold_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Equivalent_Gold_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Equivalent_Gold_18K.ForeColor = System.Drawing.Color.Black
        Me.T_G_Equivalent_Gold_18K.Location = New System.Drawing.Point(18, 703)
        Me.T_G_Equivalent_Gold_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Equivalent_Gold_18K.Name = "T_G_Equivalent_Gold_18K"
        Me.T_G_Equivalent_Gold_18K.ReadOnly = True
        Me.T_G_Equivalent_Gold_18K.Size = New System.Drawing.Size(204, 26)
        Me.T_G_Equivalent_Gold_18K.TabIndex = 18923
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(18, 682)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(157, 20)
        Me.Label68.TabIndex = 18924
        Me.Label68.Text = "EQUIV GOLD 18K"
        '
        'T_G_Total_Weight
        '
        Me.T_G_Total_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Total_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Total_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_G_Total_Weight.Location = New System.Drawing.Point(18, 645)
        Me.T_G_Total_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Total_Weight.Name = "T_G_Total_Weight"
        Me.T_G_Total_Weight.Size = New System.Drawing.Size(204, 26)
        Me.T_G_Total_Weight.TabIndex = 18922
        '
        'T_G_Total_Labor
        '
        Me.T_G_Total_Labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_Total_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_Total_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_G_Total_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_G_Total_Labor.Location = New System.Drawing.Point(732, 645)
        Me.T_G_Total_Labor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_G_Total_Labor.Name = "T_G_Total_Labor"
        Me.T_G_Total_Labor.Size = New System.Drawing.Size(199, 26)
        Me.T_G_Total_Labor.TabIndex = 18920
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(20, 621)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(143, 20)
        Me.Label34.TabIndex = 18919
        Me.Label34.Text = "TOTAL WEIGHT"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(724, 621)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(132, 20)
        Me.Label35.TabIndex = 18921
        Me.Label35.Text = "TOTAL LABOR"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(330, 156)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 20)
        Me.Label32.TabIndex = 18918
        Me.Label32.Text = "NOTES"
        '
        'T_Notes_Gold
        '
        Me.T_Notes_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Notes_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Notes_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Notes_Gold.Location = New System.Drawing.Point(327, 180)
        Me.T_Notes_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Notes_Gold.Multiline = True
        Me.T_Notes_Gold.Name = "T_Notes_Gold"
        Me.T_Notes_Gold.Size = New System.Drawing.Size(486, 70)
        Me.T_Notes_Gold.TabIndex = 18917
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(324, 89)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(108, 17)
        Me.Label31.TabIndex = 18916
        Me.Label31.Text = "LABOR FIXED"
        '
        'T_Labor_FIXED
        '
        Me.T_Labor_FIXED.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_FIXED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_FIXED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_FIXED.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_FIXED.Location = New System.Drawing.Point(324, 110)
        Me.T_Labor_FIXED.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_FIXED.Name = "T_Labor_FIXED"
        Me.T_Labor_FIXED.Size = New System.Drawing.Size(138, 26)
        Me.T_Labor_FIXED.TabIndex = 18915
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "Titanium", "Leather", "Silicone", "Rubber", "Plastic", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(159, 39)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(113, 28)
        Me.CB_Stock_Type.TabIndex = 18908
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(153, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(119, 20)
        Me.Label28.TabIndex = 18912
        Me.Label28.Text = "STOCK TYPE"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(28, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 20)
        Me.Label29.TabIndex = 18911
        Me.Label29.Text = "WEIGHT"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(25, 39)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(104, 26)
        Me.T_Weight_Gold.TabIndex = 18907
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(25, 89)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 17)
        Me.Label30.TabIndex = 18913
        Me.Label30.Text = "LOSS %"
        '
        'T_Loss_Percentage
        '
        Me.T_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage.Location = New System.Drawing.Point(25, 108)
        Me.T_Loss_Percentage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Loss_Percentage.Name = "T_Loss_Percentage"
        Me.T_Loss_Percentage.Size = New System.Drawing.Size(104, 26)
        Me.T_Loss_Percentage.TabIndex = 18909
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(158, 89)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(86, 17)
        Me.Label40.TabIndex = 18914
        Me.Label40.Text = "LABOR / G"
        '
        'T_Labor_Gram
        '
        Me.T_Labor_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Gram.Location = New System.Drawing.Point(158, 110)
        Me.T_Labor_Gram.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_Gram.Name = "T_Labor_Gram"
        Me.T_Labor_Gram.Size = New System.Drawing.Size(138, 26)
        Me.T_Labor_Gram.TabIndex = 18910
        '
        'DG_Gold
        '
        Me.DG_Gold.BackgroundColor = System.Drawing.Color.White
        Me.DG_Gold.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Gold.ColumnHeadersHeight = 20
        Me.DG_Gold.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Gold.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Gold.Location = New System.Drawing.Point(7, 275)
        Me.DG_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Gold.Name = "DG_Gold"
        Me.DG_Gold.RowHeadersVisible = False
        Me.DG_Gold.RowHeadersWidth = 57
        Me.DG_Gold.RowTemplate.Height = 35
        Me.DG_Gold.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Gold.Size = New System.Drawing.Size(1261, 331)
        Me.DG_Gold.TabIndex = 18905
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "DELETE"
        Me.DataGridViewButtonColumn2.MinimumWidth = 7
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "DELETE"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 22
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(542, 10)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(173, 20)
        Me.Label27.TabIndex = 18902
        Me.Label27.Text = " SELECT SUPPLIER"
        '
        'T_Supplier_Name_Gold
        '
        Me.T_Supplier_Name_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name_Gold.Location = New System.Drawing.Point(546, 34)
        Me.T_Supplier_Name_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier_Name_Gold.Name = "T_Supplier_Name_Gold"
        Me.T_Supplier_Name_Gold.ReadOnly = True
        Me.T_Supplier_Name_Gold.Size = New System.Drawing.Size(267, 26)
        Me.T_Supplier_Name_Gold.TabIndex = 18900
        Me.T_Supplier_Name_Gold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BP_Import_Gold
        '
        Me.BP_Import_Gold.BackColor = System.Drawing.Color.White
        Me.BP_Import_Gold.BackgroundImage = CType(resources.GetObject("BP_Import_Gold.BackgroundImage"), System.Drawing.Image)
        Me.BP_Import_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Import_Gold.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Import_Gold.FlatAppearance.BorderSize = 0
        Me.BP_Import_Gold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Import_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Import_Gold.ForeColor = System.Drawing.Color.White
        Me.BP_Import_Gold.Location = New System.Drawing.Point(360, 20)
        Me.BP_Import_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Import_Gold.Name = "BP_Import_Gold"
        Me.BP_Import_Gold.Size = New System.Drawing.Size(54, 54)
        Me.BP_Import_Gold.TabIndex = 18906
        Me.BP_Import_Gold.UseVisualStyleBackColor = False
        '
        'B_ADD_GOLD
        '
        Me.B_ADD_GOLD.BackColor = System.Drawing.Color.Gray
        Me.B_ADD_GOLD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_ADD_GOLD.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_ADD_GOLD.FlatAppearance.BorderSize = 0
        Me.B_ADD_GOLD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ADD_GOLD.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ADD_GOLD.ForeColor = System.Drawing.Color.White
        Me.B_ADD_GOLD.Location = New System.Drawing.Point(891, 189)
        Me.B_ADD_GOLD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_ADD_GOLD.Name = "B_ADD_GOLD"
        Me.B_ADD_GOLD.Size = New System.Drawing.Size(157, 50)
        Me.B_ADD_GOLD.TabIndex = 18904
        Me.B_ADD_GOLD.Text = "ADD"
        Me.B_ADD_GOLD.UseVisualStyleBackColor = False
        '
        'CB_G_Add_Cost
        '
        Me.CB_G_Add_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_G_Add_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_G_Add_Cost.Checked = True
        Me.CB_G_Add_Cost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_G_Add_Cost.Font = New System.Drawing.Font("Gotham Bold", 9.52!)
        Me.CB_G_Add_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_G_Add_Cost.Location = New System.Drawing.Point(546, 89)
        Me.CB_G_Add_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_G_Add_Cost.Name = "CB_G_Add_Cost"
        Me.CB_G_Add_Cost.Size = New System.Drawing.Size(267, 30)
        Me.CB_G_Add_Cost.TabIndex = 18903
        Me.CB_G_Add_Cost.Text = "ADD COST TO SUPPLIER"
        Me.CB_G_Add_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_G_Add_Cost.UseVisualStyleBackColor = True
        '
        'BP_loup
        '
        Me.BP_loup.BackColor = System.Drawing.Color.Transparent
        Me.BP_loup.BackgroundImage = CType(resources.GetObject("BP_loup.BackgroundImage"), System.Drawing.Image)
        Me.BP_loup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_loup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_loup.FlatAppearance.BorderSize = 0
        Me.BP_loup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_loup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_loup.ForeColor = System.Drawing.Color.Black
        Me.BP_loup.Location = New System.Drawing.Point(840, 15)
        Me.BP_loup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_loup.Name = "BP_loup"
        Me.BP_loup.Size = New System.Drawing.Size(73, 49)
        Me.BP_loup.TabIndex = 18901
        Me.BP_loup.UseVisualStyleBackColor = False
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
        Me.Button1.Location = New System.Drawing.Point(1129, 189)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(153, 50)
        Me.Button1.TabIndex = 18935
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Operations_PO_Diamond_Gold_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1303, 749)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.L_WEIGHT_BEFORE_LOSS)
        Me.Controls.Add(Me.T_WEIGHT_BEFORE_LOSS)
        Me.Controls.Add(Me.T_G_Total_After_Loss)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.T_G_Average_Loss)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.T_G_Equivalent_Platinum)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.T_G_Equivalent_Silver_952)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.T_G_Equivalent_Gold_18K)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.T_G_Total_Weight)
        Me.Controls.Add(Me.T_G_Total_Labor)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.T_Notes_Gold)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.T_Labor_FIXED)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.T_Weight_Gold)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.T_Loss_Percentage)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.T_Labor_Gram)
        Me.Controls.Add(Me.DG_Gold)
        Me.Controls.Add(Me.BP_Import_Gold)
        Me.Controls.Add(Me.B_ADD_GOLD)
        Me.Controls.Add(Me.CB_G_Add_Cost)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.BP_loup)
        Me.Controls.Add(Me.T_Supplier_Name_Gold)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_PO_Diamond_Gold_Details"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gold Details"
        CType(Me.DG_Gold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_WEIGHT_BEFORE_LOSS As Label
    Friend WithEvents T_WEIGHT_BEFORE_LOSS As TextBox
    Friend WithEvents T_G_Total_After_Loss As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_G_Average_Loss As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents T_G_Equivalent_Platinum As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents T_G_Equivalent_Silver_952 As TextBox
    Friend WithEvents Label69 As Label
    Friend WithEvents T_G_Equivalent_Gold_18K As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents T_G_Total_Weight As TextBox
    Friend WithEvents T_G_Total_Labor As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents T_Notes_Gold As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents T_Labor_FIXED As TextBox
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents T_Weight_Gold As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents T_Loss_Percentage As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents T_Labor_Gram As TextBox
    Friend WithEvents DG_Gold As DataGridView
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents BP_Import_Gold As Button
    Friend WithEvents B_ADD_GOLD As Button
    Friend WithEvents CB_G_Add_Cost As CheckBox
    Friend WithEvents Label27 As Label
    Friend WithEvents BP_loup As Button
    Friend WithEvents T_Supplier_Name_Gold As TextBox
    Friend WithEvents Button1 As Button
End Class
