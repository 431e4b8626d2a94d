<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_WholeSale3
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_WholeSale3))
        Me.L_Balance_Money = New System.Windows.Forms.Label()
        Me.L_Balance_Gold = New System.Windows.Forms.Label()
        Me.T_GOLD_OUNCE = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.P_Money_Only = New System.Windows.Forms.Panel()
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Conversion_Rate = New System.Windows.Forms.TextBox()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.T_Loss = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Gold_Factor = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Total_Operation_Gold = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Operation_Labor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_Money = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Labor = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Weight_995 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CB_Money_Only = New System.Windows.Forms.CheckBox()
        Me.CB_Print_Invoice_Receipt = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.RB_Sales = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RB_Return = New System.Windows.Forms.RadioButton()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.BP_utton2 = New System.Windows.Forms.Button()
        Me.T_Unit_Price = New System.Windows.Forms.TextBox()
        Me.L_Unit = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.T_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.L_Alloy = New System.Windows.Forms.Label()
        Me.T_Alloy_Weight = New System.Windows.Forms.TextBox()
        Me.L_Alloy_Weight = New System.Windows.Forms.Label()
        Me.T_Alloy_Price = New System.Windows.Forms.TextBox()
        Me.L_Alloy_Price = New System.Windows.Forms.Label()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.T_Total_Operation_Silver = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_Service = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Weight_995_Silver = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Alloy = New System.Windows.Forms.TextBox()
        Me.CB_Send_Whatsapp = New System.Windows.Forms.CheckBox()
        Me.RB_Payment = New System.Windows.Forms.RadioButton()
        Me.CB_Weight_Only = New System.Windows.Forms.CheckBox()
        Me.L_Balance_Silver = New System.Windows.Forms.Label()
        Me.P_Money_Only.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_Balance_Money
        '
        Me.L_Balance_Money.AutoSize = True
        Me.L_Balance_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_Money.ForeColor = System.Drawing.Color.Red
        Me.L_Balance_Money.Location = New System.Drawing.Point(1219, 79)
        Me.L_Balance_Money.Name = "L_Balance_Money"
        Me.L_Balance_Money.Size = New System.Drawing.Size(125, 17)
        Me.L_Balance_Money.TabIndex = 18811
        Me.L_Balance_Money.Text = "BALANCE MONEY"
        '
        'L_Balance_Gold
        '
        Me.L_Balance_Gold.AutoSize = True
        Me.L_Balance_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_Gold.ForeColor = System.Drawing.Color.Red
        Me.L_Balance_Gold.Location = New System.Drawing.Point(1219, 51)
        Me.L_Balance_Gold.Name = "L_Balance_Gold"
        Me.L_Balance_Gold.Size = New System.Drawing.Size(115, 17)
        Me.L_Balance_Gold.TabIndex = 18810
        Me.L_Balance_Gold.Text = "BALANCE GOLD"
        '
        'T_GOLD_OUNCE
        '
        Me.T_GOLD_OUNCE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GOLD_OUNCE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GOLD_OUNCE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_GOLD_OUNCE.ForeColor = System.Drawing.Color.Black
        Me.T_GOLD_OUNCE.Location = New System.Drawing.Point(2, 23)
        Me.T_GOLD_OUNCE.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_GOLD_OUNCE.Name = "T_GOLD_OUNCE"
        Me.T_GOLD_OUNCE.Size = New System.Drawing.Size(166, 22)
        Me.T_GOLD_OUNCE.TabIndex = 18785
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(2, 3)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(101, 17)
        Me.Label28.TabIndex = 18786
        Me.Label28.Text = "GOLD OUNCE"
        '
        'P_Money_Only
        '
        Me.P_Money_Only.Controls.Add(Me.T_GOLD_OUNCE)
        Me.P_Money_Only.Controls.Add(Me.Label28)
        Me.P_Money_Only.Location = New System.Drawing.Point(951, 57)
        Me.P_Money_Only.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_Money_Only.Name = "P_Money_Only"
        Me.P_Money_Only.Size = New System.Drawing.Size(182, 55)
        Me.P_Money_Only.TabIndex = 18809
        '
        'CB_Product
        '
        Me.CB_Product.BackColor = System.Drawing.Color.White
        Me.CB_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product.ForeColor = System.Drawing.Color.Black
        Me.CB_Product.FormattingEnabled = True
        Me.CB_Product.Location = New System.Drawing.Point(9, 144)
        Me.CB_Product.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Product.Name = "CB_Product"
        Me.CB_Product.Size = New System.Drawing.Size(235, 24)
        Me.CB_Product.TabIndex = 18806
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(10, 123)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 17)
        Me.Label9.TabIndex = 18807
        Me.Label9.Text = "Product"
        '
        'T_Conversion_Rate
        '
        Me.T_Conversion_Rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Conversion_Rate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Conversion_Rate.ForeColor = System.Drawing.Color.Black
        Me.T_Conversion_Rate.Location = New System.Drawing.Point(265, 248)
        Me.T_Conversion_Rate.Name = "T_Conversion_Rate"
        Me.T_Conversion_Rate.Size = New System.Drawing.Size(106, 23)
        Me.T_Conversion_Rate.TabIndex = 18805
        Me.T_Conversion_Rate.Text = "995"
        '
        'Timer_Scale
        '
        '
        'T_Loss
        '
        Me.T_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_Loss.Location = New System.Drawing.Point(454, 147)
        Me.T_Loss.Name = "T_Loss"
        Me.T_Loss.Size = New System.Drawing.Size(54, 23)
        Me.T_Loss.TabIndex = 18803
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(451, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 17)
        Me.Label8.TabIndex = 18804
        Me.Label8.Text = "Loss %"
        '
        'T_Gold_Factor
        '
        Me.T_Gold_Factor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Factor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Factor.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Factor.Location = New System.Drawing.Point(265, 193)
        Me.T_Gold_Factor.Name = "T_Gold_Factor"
        Me.T_Gold_Factor.Size = New System.Drawing.Size(106, 23)
        Me.T_Gold_Factor.TabIndex = 18800
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(598, 37)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(81, 17)
        Me.L_Warehouse.TabIndex = 18798
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(602, 57)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(151, 24)
        Me.CB_Warehouse.TabIndex = 18799
        '
        'T_Total_Operation_Gold
        '
        Me.T_Total_Operation_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Operation_Gold.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Operation_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Operation_Gold.Location = New System.Drawing.Point(214, 682)
        Me.T_Total_Operation_Gold.Name = "T_Total_Operation_Gold"
        Me.T_Total_Operation_Gold.Size = New System.Drawing.Size(166, 23)
        Me.T_Total_Operation_Gold.TabIndex = 18794
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(220, 661)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 17)
        Me.Label7.TabIndex = 18795
        Me.Label7.Text = "Total Gold"
        '
        'T_Total_Operation_Labor
        '
        Me.T_Total_Operation_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Operation_Labor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Operation_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Operation_Labor.Location = New System.Drawing.Point(13, 682)
        Me.T_Total_Operation_Labor.Name = "T_Total_Operation_Labor"
        Me.T_Total_Operation_Labor.Size = New System.Drawing.Size(166, 23)
        Me.T_Total_Operation_Labor.TabIndex = 18792
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(17, 661)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 17)
        Me.Label6.TabIndex = 18793
        Me.Label6.Text = "Total Money"
        '
        'T_Total_Money
        '
        Me.T_Total_Money.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Money.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Money.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Money.Location = New System.Drawing.Point(1077, 148)
        Me.T_Total_Money.Name = "T_Total_Money"
        Me.T_Total_Money.ReadOnly = True
        Me.T_Total_Money.Size = New System.Drawing.Size(115, 23)
        Me.T_Total_Money.TabIndex = 18790
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1082, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 17)
        Me.Label5.TabIndex = 18791
        Me.Label5.Text = "Total Money"
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeight = 29
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle7
        Me.DG.Location = New System.Drawing.Point(9, 287)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 40
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(969, 356)
        Me.DG.TabIndex = 18789
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Delete Item"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Delete Item"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 66
        '
        'T_Labor
        '
        Me.T_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Labor.Location = New System.Drawing.Point(662, 146)
        Me.T_Labor.Name = "T_Labor"
        Me.T_Labor.Size = New System.Drawing.Size(68, 23)
        Me.T_Labor.TabIndex = 18787
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(666, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 18788
        Me.Label3.Text = "Price / g"
        '
        'T_Weight_995
        '
        Me.T_Weight_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_995.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight_995.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_995.Location = New System.Drawing.Point(518, 146)
        Me.T_Weight_995.Name = "T_Weight_995"
        Me.T_Weight_995.ReadOnly = True
        Me.T_Weight_995.Size = New System.Drawing.Size(129, 23)
        Me.T_Weight_995.TabIndex = 18785
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(513, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 17)
        Me.Label1.TabIndex = 18786
        Me.Label1.Text = "Net Weight Gold (g)"
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(87, 728)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(27, 42)
        Me.DG_Drop.TabIndex = 18783
        Me.DG_Drop.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(11, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 17)
        Me.Label4.TabIndex = 18781
        Me.Label4.Text = "Description"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(262, 126)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 17)
        Me.Label12.TabIndex = 18779
        Me.Label12.Text = "Purity"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(434, 58)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(132, 23)
        Me.DTP_Entry_Date.TabIndex = 18776
        '
        'T_Description
        '
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(10, 193)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(234, 62)
        Me.T_Description.TabIndex = 18774
        '
        'T_Weight
        '
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(386, 148)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(63, 23)
        Me.T_Weight.TabIndex = 18773
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"995", "18K", "14K", "21K", "22K", "24K", "Silver 925", "Silver 980", "Silver 995", "Copper", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(266, 147)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(107, 24)
        Me.CB_Stock_Type.TabIndex = 18772
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.White
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(10, 19)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.ReadOnly = True
        Me.T_Name.Size = New System.Drawing.Size(310, 22)
        Me.T_Name.TabIndex = 18780
        Me.T_Name.Text = "Select Client"
        Me.T_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(440, 35)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 17)
        Me.Label2.TabIndex = 18777
        Me.Label2.Text = "Entry Date"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(51, 728)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(27, 42)
        Me.DG_Temp.TabIndex = 18778
        Me.DG_Temp.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(382, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 17)
        Me.Label15.TabIndex = 18775
        Me.Label15.Text = "Weight (g)"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1214, 206)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(157, 37)
        Me.Button5.TabIndex = 18813
        Me.Button5.Text = "REPORT"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'CB_Money_Only
        '
        Me.CB_Money_Only.BackColor = System.Drawing.Color.Gray
        Me.CB_Money_Only.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Money_Only.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Money_Only.ForeColor = System.Drawing.Color.White
        Me.CB_Money_Only.Location = New System.Drawing.Point(951, 19)
        Me.CB_Money_Only.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Money_Only.Name = "CB_Money_Only"
        Me.CB_Money_Only.Size = New System.Drawing.Size(168, 20)
        Me.CB_Money_Only.TabIndex = 18771
        Me.CB_Money_Only.Text = "MONEY ONLY"
        Me.CB_Money_Only.UseVisualStyleBackColor = False
        '
        'CB_Print_Invoice_Receipt
        '
        Me.CB_Print_Invoice_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Invoice_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Invoice_Receipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Print_Invoice_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Invoice_Receipt.Location = New System.Drawing.Point(-86, -326)
        Me.CB_Print_Invoice_Receipt.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Print_Invoice_Receipt.Name = "CB_Print_Invoice_Receipt"
        Me.CB_Print_Invoice_Receipt.Size = New System.Drawing.Size(152, 49)
        Me.CB_Print_Invoice_Receipt.TabIndex = 18808
        Me.CB_Print_Invoice_Receipt.Text = "PRINT INV RECEIPT"
        Me.CB_Print_Invoice_Receipt.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1214, 145)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(157, 37)
        Me.Button4.TabIndex = 18812
        Me.Button4.Text = "CLIENT STATEMENT"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'RB_Sales
        '
        Me.RB_Sales.BackColor = System.Drawing.Color.Gray
        Me.RB_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Sales.Checked = True
        Me.RB_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Sales.ForeColor = System.Drawing.Color.White
        Me.RB_Sales.Location = New System.Drawing.Point(778, 19)
        Me.RB_Sales.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Sales.Name = "RB_Sales"
        Me.RB_Sales.Size = New System.Drawing.Size(158, 24)
        Me.RB_Sales.TabIndex = 18801
        Me.RB_Sales.TabStop = True
        Me.RB_Sales.Text = "SALES"
        Me.RB_Sales.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1005, 661)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(152, 48)
        Me.Button3.TabIndex = 18797
        Me.Button3.Text = "Cancel"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(798, 661)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 48)
        Me.Button1.TabIndex = 18796
        Me.Button1.Text = "Save && Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'RB_Return
        '
        Me.RB_Return.BackColor = System.Drawing.Color.Gray
        Me.RB_Return.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Return.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Return.ForeColor = System.Drawing.Color.White
        Me.RB_Return.Location = New System.Drawing.Point(778, 77)
        Me.RB_Return.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Return.Name = "RB_Return"
        Me.RB_Return.Size = New System.Drawing.Size(158, 24)
        Me.RB_Return.TabIndex = 18802
        Me.RB_Return.Text = "RETURNS"
        Me.RB_Return.UseVisualStyleBackColor = False
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1075, 193)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(117, 49)
        Me.B_Add.TabIndex = 18784
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'BP_utton2
        '
        Me.BP_utton2.BackgroundImage = CType(resources.GetObject("BP_utton2.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_utton2.FlatAppearance.BorderSize = 0
        Me.BP_utton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton2.ForeColor = System.Drawing.Color.Black
        Me.BP_utton2.Location = New System.Drawing.Point(326, 14)
        Me.BP_utton2.Name = "BP_utton2"
        Me.BP_utton2.Size = New System.Drawing.Size(29, 30)
        Me.BP_utton2.TabIndex = 18782
        Me.BP_utton2.UseVisualStyleBackColor = True
        '
        'T_Unit_Price
        '
        Me.T_Unit_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Unit_Price.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Unit_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Unit_Price.Location = New System.Drawing.Point(950, 148)
        Me.T_Unit_Price.Name = "T_Unit_Price"
        Me.T_Unit_Price.Size = New System.Drawing.Size(108, 23)
        Me.T_Unit_Price.TabIndex = 18814
        '
        'L_Unit
        '
        Me.L_Unit.AutoSize = True
        Me.L_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Unit.ForeColor = System.Drawing.Color.Black
        Me.L_Unit.Location = New System.Drawing.Point(852, 126)
        Me.L_Unit.Name = "L_Unit"
        Me.L_Unit.Size = New System.Drawing.Size(76, 17)
        Me.L_Unit.TabIndex = 18817
        Me.L_Unit.Text = "Carat / Qty"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(947, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 17)
        Me.Label10.TabIndex = 18818
        Me.Label10.Text = "Price"
        '
        'T_Carat
        '
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(855, 147)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(68, 23)
        Me.T_Carat.TabIndex = 18819
        '
        'T_Total_Labor
        '
        Me.T_Total_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Labor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor.Location = New System.Drawing.Point(743, 145)
        Me.T_Total_Labor.Name = "T_Total_Labor"
        Me.T_Total_Labor.ReadOnly = True
        Me.T_Total_Labor.Size = New System.Drawing.Size(90, 23)
        Me.T_Total_Labor.TabIndex = 18820
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(748, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 17)
        Me.Label13.TabIndex = 18821
        Me.Label13.Text = "Total Labor"
        '
        'L_Alloy
        '
        Me.L_Alloy.AutoSize = True
        Me.L_Alloy.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Alloy.ForeColor = System.Drawing.Color.Black
        Me.L_Alloy.Location = New System.Drawing.Point(386, 227)
        Me.L_Alloy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Alloy.Name = "L_Alloy"
        Me.L_Alloy.Size = New System.Drawing.Size(74, 17)
        Me.L_Alloy.TabIndex = 18823
        Me.L_Alloy.Text = "Alloy Type"
        Me.L_Alloy.Visible = False
        '
        'T_Alloy_Weight
        '
        Me.T_Alloy_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Alloy_Weight.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Alloy_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Alloy_Weight.Location = New System.Drawing.Point(518, 249)
        Me.T_Alloy_Weight.Name = "T_Alloy_Weight"
        Me.T_Alloy_Weight.ReadOnly = True
        Me.T_Alloy_Weight.Size = New System.Drawing.Size(129, 23)
        Me.T_Alloy_Weight.TabIndex = 18824
        Me.T_Alloy_Weight.Visible = False
        '
        'L_Alloy_Weight
        '
        Me.L_Alloy_Weight.AutoSize = True
        Me.L_Alloy_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Alloy_Weight.ForeColor = System.Drawing.Color.Black
        Me.L_Alloy_Weight.Location = New System.Drawing.Point(515, 227)
        Me.L_Alloy_Weight.Name = "L_Alloy_Weight"
        Me.L_Alloy_Weight.Size = New System.Drawing.Size(86, 17)
        Me.L_Alloy_Weight.TabIndex = 18825
        Me.L_Alloy_Weight.Text = "Alloy Weight"
        Me.L_Alloy_Weight.Visible = False
        '
        'T_Alloy_Price
        '
        Me.T_Alloy_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Alloy_Price.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Alloy_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Alloy_Price.Location = New System.Drawing.Point(662, 248)
        Me.T_Alloy_Price.Name = "T_Alloy_Price"
        Me.T_Alloy_Price.Size = New System.Drawing.Size(68, 23)
        Me.T_Alloy_Price.TabIndex = 18826
        Me.T_Alloy_Price.Visible = False
        '
        'L_Alloy_Price
        '
        Me.L_Alloy_Price.AutoSize = True
        Me.L_Alloy_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Alloy_Price.ForeColor = System.Drawing.Color.Black
        Me.L_Alloy_Price.Location = New System.Drawing.Point(663, 227)
        Me.L_Alloy_Price.Name = "L_Alloy_Price"
        Me.L_Alloy_Price.Size = New System.Drawing.Size(74, 17)
        Me.L_Alloy_Price.TabIndex = 18827
        Me.L_Alloy_Price.Text = "Alloy Price"
        Me.L_Alloy_Price.Visible = False
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(612, 661)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(152, 20)
        Me.CB_Send_SMS.TabIndex = 18830
        Me.CB_Send_SMS.Text = "SEND SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = False
        '
        'T_Total_Operation_Silver
        '
        Me.T_Total_Operation_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Operation_Silver.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Operation_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Operation_Silver.Location = New System.Drawing.Point(400, 681)
        Me.T_Total_Operation_Silver.Name = "T_Total_Operation_Silver"
        Me.T_Total_Operation_Silver.Size = New System.Drawing.Size(166, 23)
        Me.T_Total_Operation_Silver.TabIndex = 18831
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(406, 661)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(79, 17)
        Me.Label11.TabIndex = 18832
        Me.Label11.Text = "Total Silver"
        '
        'CB_Service
        '
        Me.CB_Service.BackColor = System.Drawing.Color.White
        Me.CB_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Service.ForeColor = System.Drawing.Color.Black
        Me.CB_Service.FormattingEnabled = True
        Me.CB_Service.Location = New System.Drawing.Point(9, 96)
        Me.CB_Service.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Service.Name = "CB_Service"
        Me.CB_Service.Size = New System.Drawing.Size(235, 24)
        Me.CB_Service.TabIndex = 18833
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(10, 75)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 17)
        Me.Label14.TabIndex = 18834
        Me.Label14.Text = "Service"
        '
        'T_Weight_995_Silver
        '
        Me.T_Weight_995_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_995_Silver.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight_995_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_995_Silver.Location = New System.Drawing.Point(518, 193)
        Me.T_Weight_995_Silver.Name = "T_Weight_995_Silver"
        Me.T_Weight_995_Silver.ReadOnly = True
        Me.T_Weight_995_Silver.Size = New System.Drawing.Size(129, 23)
        Me.T_Weight_995_Silver.TabIndex = 18835
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(515, 173)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(139, 17)
        Me.Label16.TabIndex = 18836
        Me.Label16.Text = "Net Weight Silver (g)"
        '
        'T_Alloy
        '
        Me.T_Alloy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Alloy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Alloy.ForeColor = System.Drawing.Color.Black
        Me.T_Alloy.Location = New System.Drawing.Point(386, 249)
        Me.T_Alloy.Name = "T_Alloy"
        Me.T_Alloy.ReadOnly = True
        Me.T_Alloy.Size = New System.Drawing.Size(122, 23)
        Me.T_Alloy.TabIndex = 18837
        Me.T_Alloy.Visible = False
        '
        'CB_Send_Whatsapp
        '
        Me.CB_Send_Whatsapp.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_Whatsapp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_Whatsapp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Send_Whatsapp.ForeColor = System.Drawing.Color.White
        Me.CB_Send_Whatsapp.Location = New System.Drawing.Point(612, 689)
        Me.CB_Send_Whatsapp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Send_Whatsapp.Name = "CB_Send_Whatsapp"
        Me.CB_Send_Whatsapp.Size = New System.Drawing.Size(152, 20)
        Me.CB_Send_Whatsapp.TabIndex = 18838
        Me.CB_Send_Whatsapp.Text = "SEND WhatsApp"
        Me.CB_Send_Whatsapp.UseVisualStyleBackColor = False
        '
        'RB_Payment
        '
        Me.RB_Payment.BackColor = System.Drawing.Color.Gray
        Me.RB_Payment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Payment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Payment.ForeColor = System.Drawing.Color.White
        Me.RB_Payment.Location = New System.Drawing.Point(778, 49)
        Me.RB_Payment.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Payment.Name = "RB_Payment"
        Me.RB_Payment.Size = New System.Drawing.Size(158, 21)
        Me.RB_Payment.TabIndex = 18839
        Me.RB_Payment.Text = "Payments"
        Me.RB_Payment.UseVisualStyleBackColor = False
        '
        'CB_Weight_Only
        '
        Me.CB_Weight_Only.BackColor = System.Drawing.Color.Gray
        Me.CB_Weight_Only.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Weight_Only.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Weight_Only.ForeColor = System.Drawing.Color.White
        Me.CB_Weight_Only.Location = New System.Drawing.Point(1127, 19)
        Me.CB_Weight_Only.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Weight_Only.Name = "CB_Weight_Only"
        Me.CB_Weight_Only.Size = New System.Drawing.Size(168, 20)
        Me.CB_Weight_Only.TabIndex = 18840
        Me.CB_Weight_Only.Text = "Silver Weight Only"
        Me.CB_Weight_Only.UseVisualStyleBackColor = False
        '
        'L_Balance_Silver
        '
        Me.L_Balance_Silver.AutoSize = True
        Me.L_Balance_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_Silver.ForeColor = System.Drawing.Color.Red
        Me.L_Balance_Silver.Location = New System.Drawing.Point(1219, 107)
        Me.L_Balance_Silver.Name = "L_Balance_Silver"
        Me.L_Balance_Silver.Size = New System.Drawing.Size(98, 17)
        Me.L_Balance_Silver.TabIndex = 18841
        Me.L_Balance_Silver.Text = "Balance Silver"
        '
        'Frm_Operations_WholeSale3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.L_Balance_Silver)
        Me.Controls.Add(Me.CB_Weight_Only)
        Me.Controls.Add(Me.RB_Payment)
        Me.Controls.Add(Me.CB_Send_Whatsapp)
        Me.Controls.Add(Me.T_Alloy)
        Me.Controls.Add(Me.T_Weight_995_Silver)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CB_Service)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T_Total_Operation_Silver)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CB_Send_SMS)
        Me.Controls.Add(Me.T_Alloy_Price)
        Me.Controls.Add(Me.L_Alloy_Price)
        Me.Controls.Add(Me.T_Alloy_Weight)
        Me.Controls.Add(Me.L_Alloy_Weight)
        Me.Controls.Add(Me.L_Alloy)
        Me.Controls.Add(Me.T_Total_Labor)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_Carat)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.L_Unit)
        Me.Controls.Add(Me.T_Unit_Price)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.L_Balance_Money)
        Me.Controls.Add(Me.L_Balance_Gold)
        Me.Controls.Add(Me.CB_Money_Only)
        Me.Controls.Add(Me.CB_Print_Invoice_Receipt)
        Me.Controls.Add(Me.P_Money_Only)
        Me.Controls.Add(Me.CB_Product)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Conversion_Rate)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.T_Loss)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.RB_Sales)
        Me.Controls.Add(Me.T_Gold_Factor)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Total_Operation_Gold)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Total_Operation_Labor)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Total_Money)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.RB_Return)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_Labor)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Weight_995)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.BP_utton2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label15)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Frm_Operations_WholeSale3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WholeSale"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Money_Only.ResumeLayout(False)
        Me.P_Money_Only.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button5 As Button
    Friend WithEvents L_Balance_Money As Label
    Friend WithEvents L_Balance_Gold As Label
    Friend WithEvents CB_Money_Only As CheckBox
    Friend WithEvents CB_Print_Invoice_Receipt As CheckBox
    Friend WithEvents T_GOLD_OUNCE As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents P_Money_Only As Panel
    Friend WithEvents CB_Product As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Conversion_Rate As TextBox
    Friend WithEvents Timer_Scale As Timer
    Friend WithEvents Button4 As Button
    Friend WithEvents T_Loss As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents RB_Sales As RadioButton
    Friend WithEvents T_Gold_Factor As TextBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents T_Total_Operation_Gold As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Operation_Labor As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Total_Money As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents RB_Return As RadioButton
    Friend WithEvents DG As DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents T_Labor As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Weight_995 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents B_Add As Button
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents BP_utton2 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents DTP_Entry_Date As DateTimePicker
    Friend WithEvents T_Description As TextBox
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents T_Name As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Unit_Price As TextBox
    Friend WithEvents L_Unit As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents T_Total_Labor As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents L_Alloy As Label
    Friend WithEvents T_Alloy_Weight As TextBox
    Friend WithEvents L_Alloy_Weight As Label
    Friend WithEvents T_Alloy_Price As TextBox
    Friend WithEvents L_Alloy_Price As Label
    Friend WithEvents CB_Send_SMS As CheckBox
    Friend WithEvents T_Total_Operation_Silver As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CB_Service As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Weight_995_Silver As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Alloy As TextBox
    Friend WithEvents CB_Send_Whatsapp As CheckBox
    Friend WithEvents RB_Payment As RadioButton
    Friend WithEvents CB_Weight_Only As CheckBox
    Friend WithEvents L_Balance_Silver As Label
End Class
