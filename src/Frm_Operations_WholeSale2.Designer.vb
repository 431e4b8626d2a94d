<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_WholeSale2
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_WholeSale2))
        Me.T_Gold_Factor = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Total_Operation_Gold = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Operation_Labor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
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
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.RB_Sales = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RB_Return = New System.Windows.Forms.RadioButton()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.BP_utton2 = New System.Windows.Forms.Button()
        Me.T_Loss = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.T_Conversion_Rate = New System.Windows.Forms.TextBox()
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.P_Money_Only = New System.Windows.Forms.Panel()
        Me.T_GOLD_OUNCE = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CB_Print_Invoice_Receipt = New System.Windows.Forms.CheckBox()
        Me.CB_Money_Only = New System.Windows.Forms.CheckBox()
        Me.L_Balance_Gold = New System.Windows.Forms.Label()
        Me.L_Balance_Money = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Money_Only.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Gold_Factor
        '
        Me.T_Gold_Factor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Factor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Factor.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Factor.Location = New System.Drawing.Point(349, 189)
        Me.T_Gold_Factor.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gold_Factor.Name = "T_Gold_Factor"
        Me.T_Gold_Factor.Size = New System.Drawing.Size(141, 27)
        Me.T_Gold_Factor.TabIndex = 18757
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(792, 16)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(106, 20)
        Me.L_Warehouse.TabIndex = 18755
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(796, 40)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(200, 28)
        Me.CB_Warehouse.TabIndex = 18756
        '
        'T_Total_Operation_Gold
        '
        Me.T_Total_Operation_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Operation_Gold.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Operation_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Operation_Gold.Location = New System.Drawing.Point(349, 815)
        Me.T_Total_Operation_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Operation_Gold.Name = "T_Total_Operation_Gold"
        Me.T_Total_Operation_Gold.Size = New System.Drawing.Size(221, 27)
        Me.T_Total_Operation_Gold.TabIndex = 18751
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(356, 789)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 20)
        Me.Label7.TabIndex = 18752
        Me.Label7.Text = "Total Gold 995"
        '
        'T_Total_Operation_Labor
        '
        Me.T_Total_Operation_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Operation_Labor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Operation_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Operation_Labor.Location = New System.Drawing.Point(56, 815)
        Me.T_Total_Operation_Labor.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Operation_Labor.Name = "T_Total_Operation_Labor"
        Me.T_Total_Operation_Labor.Size = New System.Drawing.Size(221, 27)
        Me.T_Total_Operation_Labor.TabIndex = 18749
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(63, 789)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 20)
        Me.Label6.TabIndex = 18750
        Me.Label6.Text = "Total Labor$"
        '
        'T_Total_Labor
        '
        Me.T_Total_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Labor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor.Location = New System.Drawing.Point(1264, 151)
        Me.T_Total_Labor.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Labor.Name = "T_Total_Labor"
        Me.T_Total_Labor.ReadOnly = True
        Me.T_Total_Labor.Size = New System.Drawing.Size(221, 27)
        Me.T_Total_Labor.TabIndex = 18747
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1271, 125)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 20)
        Me.Label5.TabIndex = 18748
        Me.Label5.Text = "Total Labor"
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
        'DG_Details
        '
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeight = 29
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Details.Location = New System.Drawing.Point(7, 281)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 40
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1292, 487)
        Me.DG_Details.TabIndex = 18746
        '
        'T_Labor
        '
        Me.T_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Labor.Location = New System.Drawing.Point(1059, 152)
        Me.T_Labor.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Labor.Name = "T_Labor"
        Me.T_Labor.Size = New System.Drawing.Size(170, 27)
        Me.T_Labor.TabIndex = 18744
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1065, 126)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 20)
        Me.Label3.TabIndex = 18745
        Me.Label3.Text = "Labor"
        '
        'T_Weight_995
        '
        Me.T_Weight_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_995.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight_995.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_995.Location = New System.Drawing.Point(841, 152)
        Me.T_Weight_995.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_995.Name = "T_Weight_995"
        Me.T_Weight_995.ReadOnly = True
        Me.T_Weight_995.Size = New System.Drawing.Size(196, 27)
        Me.T_Weight_995.TabIndex = 18742
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(837, 127)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 20)
        Me.Label1.TabIndex = 18743
        Me.Label1.Text = "Net Weight (g)"
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(110, 866)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(36, 52)
        Me.DG_Drop.TabIndex = 18740
        Me.DG_Drop.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(13, 129)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 20)
        Me.Label4.TabIndex = 18738
        Me.Label4.Text = "Description"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(344, 125)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.TabIndex = 18736
        Me.Label12.Text = "Purity"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(573, 41)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(175, 27)
        Me.DTP_Entry_Date.TabIndex = 18733
        '
        'T_Description
        '
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(13, 151)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(312, 76)
        Me.T_Description.TabIndex = 18731
        '
        'T_Weight
        '
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(508, 152)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(141, 27)
        Me.T_Weight.TabIndex = 18730
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"995", "18K", "14K", "21K", "22K", "24K", "Silver", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(349, 151)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(141, 27)
        Me.CB_Stock_Type.TabIndex = 18729
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.White
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(7, 25)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.ReadOnly = True
        Me.T_Name.Size = New System.Drawing.Size(412, 26)
        Me.T_Name.TabIndex = 18737
        Me.T_Name.Text = "Select Client"
        Me.T_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(504, 126)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(103, 20)
        Me.Label15.TabIndex = 18732
        Me.Label15.Text = "Weight (g)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(580, 13)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 18734
        Me.Label2.Text = "Entry Date"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(62, 866)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(36, 52)
        Me.DG_Temp.TabIndex = 18735
        Me.DG_Temp.Visible = False
        '
        'RB_Sales
        '
        Me.RB_Sales.BackgroundImage = CType(resources.GetObject("RB_Sales.BackgroundImage"), System.Drawing.Image)
        Me.RB_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Sales.Checked = True
        Me.RB_Sales.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Sales.ForeColor = System.Drawing.Color.White
        Me.RB_Sales.Location = New System.Drawing.Point(1031, 7)
        Me.RB_Sales.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Sales.Name = "RB_Sales"
        Me.RB_Sales.Size = New System.Drawing.Size(210, 37)
        Me.RB_Sales.TabIndex = 18758
        Me.RB_Sales.TabStop = True
        Me.RB_Sales.Text = "SALES"
        Me.RB_Sales.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1329, 789)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(156, 60)
        Me.Button3.TabIndex = 18754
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
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(676, 796)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(195, 60)
        Me.Button1.TabIndex = 18753
        Me.Button1.Text = "Save && Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'RB_Return
        '
        Me.RB_Return.BackgroundImage = CType(resources.GetObject("RB_Return.BackgroundImage"), System.Drawing.Image)
        Me.RB_Return.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Return.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Return.ForeColor = System.Drawing.Color.White
        Me.RB_Return.Location = New System.Drawing.Point(1031, 53)
        Me.RB_Return.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Return.Name = "RB_Return"
        Me.RB_Return.Size = New System.Drawing.Size(210, 37)
        Me.RB_Return.TabIndex = 18759
        Me.RB_Return.Text = "RETURNS"
        Me.RB_Return.UseVisualStyleBackColor = True
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1299, 208)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(156, 60)
        Me.B_Add.TabIndex = 18741
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'BP_utton2
        '
        Me.BP_utton2.BackColor = System.Drawing.Color.Transparent
        Me.BP_utton2.BackgroundImage = CType(resources.GetObject("BP_utton2.BackgroundImage"), System.Drawing.Image)
        Me.BP_utton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_utton2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_utton2.FlatAppearance.BorderSize = 0
        Me.BP_utton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_utton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_utton2.ForeColor = System.Drawing.Color.Black
        Me.BP_utton2.Location = New System.Drawing.Point(433, 22)
        Me.BP_utton2.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_utton2.Name = "BP_utton2"
        Me.BP_utton2.Size = New System.Drawing.Size(57, 46)
        Me.BP_utton2.TabIndex = 18739
        Me.BP_utton2.UseVisualStyleBackColor = False
        '
        'T_Loss
        '
        Me.T_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_Loss.Location = New System.Drawing.Point(676, 151)
        Me.T_Loss.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Loss.Name = "T_Loss"
        Me.T_Loss.Size = New System.Drawing.Size(141, 27)
        Me.T_Loss.TabIndex = 18760
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(672, 125)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 20)
        Me.Label8.TabIndex = 18761
        Me.Label8.Text = "Loss %"
        '
        'Timer_Scale
        '
        '
        'T_Conversion_Rate
        '
        Me.T_Conversion_Rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Conversion_Rate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Conversion_Rate.ForeColor = System.Drawing.Color.Black
        Me.T_Conversion_Rate.Location = New System.Drawing.Point(349, 227)
        Me.T_Conversion_Rate.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Conversion_Rate.Name = "T_Conversion_Rate"
        Me.T_Conversion_Rate.Size = New System.Drawing.Size(141, 27)
        Me.T_Conversion_Rate.TabIndex = 18762
        Me.T_Conversion_Rate.Text = "995"
        '
        'CB_Product
        '
        Me.CB_Product.BackColor = System.Drawing.Color.White
        Me.CB_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product.ForeColor = System.Drawing.Color.Black
        Me.CB_Product.FormattingEnabled = True
        Me.CB_Product.Location = New System.Drawing.Point(13, 92)
        Me.CB_Product.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Product.Name = "CB_Product"
        Me.CB_Product.Size = New System.Drawing.Size(312, 28)
        Me.CB_Product.TabIndex = 18763
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(13, 70)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 20)
        Me.Label9.TabIndex = 18764
        Me.Label9.Text = "Product"
        '
        'P_Money_Only
        '
        Me.P_Money_Only.Controls.Add(Me.T_GOLD_OUNCE)
        Me.P_Money_Only.Controls.Add(Me.Label28)
        Me.P_Money_Only.Location = New System.Drawing.Point(1262, 40)
        Me.P_Money_Only.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_Money_Only.Name = "P_Money_Only"
        Me.P_Money_Only.Size = New System.Drawing.Size(242, 68)
        Me.P_Money_Only.TabIndex = 18766
        '
        'T_GOLD_OUNCE
        '
        Me.T_GOLD_OUNCE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_GOLD_OUNCE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GOLD_OUNCE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_GOLD_OUNCE.ForeColor = System.Drawing.Color.Black
        Me.T_GOLD_OUNCE.Location = New System.Drawing.Point(3, 28)
        Me.T_GOLD_OUNCE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_GOLD_OUNCE.Name = "T_GOLD_OUNCE"
        Me.T_GOLD_OUNCE.Size = New System.Drawing.Size(220, 26)
        Me.T_GOLD_OUNCE.TabIndex = 18785
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(3, 4)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(129, 20)
        Me.Label28.TabIndex = 18786
        Me.Label28.Text = "GOLD OUNCE"
        '
        'CB_Print_Invoice_Receipt
        '
        Me.CB_Print_Invoice_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Invoice_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Invoice_Receipt.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Print_Invoice_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Invoice_Receipt.Location = New System.Drawing.Point(-121, -431)
        Me.CB_Print_Invoice_Receipt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_Invoice_Receipt.Name = "CB_Print_Invoice_Receipt"
        Me.CB_Print_Invoice_Receipt.Size = New System.Drawing.Size(203, 60)
        Me.CB_Print_Invoice_Receipt.TabIndex = 18765
        Me.CB_Print_Invoice_Receipt.Text = "PRINT INV RECEIPT"
        Me.CB_Print_Invoice_Receipt.UseVisualStyleBackColor = False
        '
        'CB_Money_Only
        '
        Me.CB_Money_Only.BackColor = System.Drawing.Color.Gray
        Me.CB_Money_Only.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Money_Only.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Money_Only.ForeColor = System.Drawing.Color.White
        Me.CB_Money_Only.Location = New System.Drawing.Point(1262, 9)
        Me.CB_Money_Only.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Money_Only.Name = "CB_Money_Only"
        Me.CB_Money_Only.Size = New System.Drawing.Size(203, 24)
        Me.CB_Money_Only.TabIndex = 18662
        Me.CB_Money_Only.Text = "MONEY ONLY"
        Me.CB_Money_Only.UseVisualStyleBackColor = False
        '
        'L_Balance_Gold
        '
        Me.L_Balance_Gold.AutoSize = True
        Me.L_Balance_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_Gold.ForeColor = System.Drawing.Color.Red
        Me.L_Balance_Gold.Location = New System.Drawing.Point(1545, 35)
        Me.L_Balance_Gold.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Balance_Gold.Name = "L_Balance_Gold"
        Me.L_Balance_Gold.Size = New System.Drawing.Size(151, 20)
        Me.L_Balance_Gold.TabIndex = 18767
        Me.L_Balance_Gold.Text = "BALANCE GOLD"
        '
        'L_Balance_Money
        '
        Me.L_Balance_Money.AutoSize = True
        Me.L_Balance_Money.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_Money.ForeColor = System.Drawing.Color.Red
        Me.L_Balance_Money.Location = New System.Drawing.Point(1545, 70)
        Me.L_Balance_Money.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Balance_Money.Name = "L_Balance_Money"
        Me.L_Balance_Money.Size = New System.Drawing.Size(165, 20)
        Me.L_Balance_Money.TabIndex = 18768
        Me.L_Balance_Money.Text = "BALANCE MONEY"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1540, 133)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(275, 45)
        Me.Button4.TabIndex = 18769
        Me.Button4.Text = "CLIENT STATEMENT"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Gotham Bold", 9.0!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1540, 189)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(275, 45)
        Me.Button5.TabIndex = 18770
        Me.Button5.Text = "REPORT"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Frm_Operations_WholeSale2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1886, 1011)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.L_Balance_Money)
        Me.Controls.Add(Me.L_Balance_Gold)
        Me.Controls.Add(Me.CB_Money_Only)
        Me.Controls.Add(Me.P_Money_Only)
        Me.Controls.Add(Me.CB_Print_Invoice_Receipt)
        Me.Controls.Add(Me.CB_Product)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Conversion_Rate)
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
        Me.Controls.Add(Me.T_Total_Labor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.RB_Return)
        Me.Controls.Add(Me.DG_Details)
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
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DG_Temp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_WholeSale2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Money_Only.ResumeLayout(False)
        Me.P_Money_Only.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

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
    Friend WithEvents T_Total_Labor As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents RB_Return As RadioButton
    Friend WithEvents DG_Details As DataGridView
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
    Friend WithEvents Label15 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents T_Loss As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Timer_Scale As Timer
    Friend WithEvents T_Conversion_Rate As TextBox
    Friend WithEvents CB_Product As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents P_Money_Only As Panel
    Friend WithEvents CB_Print_Invoice_Receipt As CheckBox
    Friend WithEvents CB_Money_Only As CheckBox
    Friend WithEvents T_GOLD_OUNCE As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents L_Balance_Gold As Label
    Friend WithEvents L_Balance_Money As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
End Class
