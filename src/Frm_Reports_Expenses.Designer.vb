<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Expenses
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Expenses))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_Expense_Type = New System.Windows.Forms.ComboBox()
        Me.L_Expense_Type = New System.Windows.Forms.Label()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total_USD = New System.Windows.Forms.TextBox()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.B_Print_Report = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Account_Filter = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Export2 = New System.Windows.Forms.Button()
        Me.CB_Include_Filetered_Expense_Types = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CB_Expense_Types_Filter = New System.Windows.Forms.ComboBox()
        Me.DG_Expense_Type = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP_Add_Multiple_Expense_Types = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CB_Exclude_Filetered_Expense_Types = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Expense_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(16, 210)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1375, 510)
        Me.DG.TabIndex = 274
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(687, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 281
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(797, 54)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(248, 26)
        Me.DTP_From.TabIndex = 280
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(687, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 283
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(797, 126)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(248, 26)
        Me.DTP_TO.TabIndex = 282
        '
        'CB_Expense_Type
        '
        Me.CB_Expense_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Expense_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Expense_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Expense_Type.FormattingEnabled = True
        Me.CB_Expense_Type.Location = New System.Drawing.Point(17, 46)
        Me.CB_Expense_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Expense_Type.Name = "CB_Expense_Type"
        Me.CB_Expense_Type.Size = New System.Drawing.Size(292, 28)
        Me.CB_Expense_Type.TabIndex = 310
        '
        'L_Expense_Type
        '
        Me.L_Expense_Type.AutoSize = True
        Me.L_Expense_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Expense_Type.ForeColor = System.Drawing.Color.Black
        Me.L_Expense_Type.Location = New System.Drawing.Point(13, 6)
        Me.L_Expense_Type.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Expense_Type.Name = "L_Expense_Type"
        Me.L_Expense_Type.Size = New System.Drawing.Size(134, 20)
        Me.L_Expense_Type.TabIndex = 311
        Me.L_Expense_Type.Text = "EXPENSE TYPE"
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1461, 21)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(293, 27)
        Me.DG_DROP.TabIndex = 312
        Me.DG_DROP.Visible = False
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(503, 798)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(46, 20)
        Me.L_CASH.TabIndex = 386
        Me.L_CASH.Text = "Total"
        '
        'T_Total_USD
        '
        Me.T_Total_USD.BackColor = System.Drawing.Color.White
        Me.T_Total_USD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD.HideSelection = False
        Me.T_Total_USD.Location = New System.Drawing.Point(587, 798)
        Me.T_Total_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_USD.Name = "T_Total_USD"
        Me.T_Total_USD.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_USD.TabIndex = 385
        Me.T_Total_USD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Category
        '
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(16, 161)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(292, 28)
        Me.CB_Category.TabIndex = 1937
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 124)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 20)
        Me.Label2.TabIndex = 1938
        Me.Label2.Text = "EXPENSE CATEGORY"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1139, 759)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(219, 54)
        Me.Button3.TabIndex = 2023
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'B_Load
        '
        Me.B_Load.BackColor = System.Drawing.Color.Gray
        Me.B_Load.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load.FlatAppearance.BorderSize = 0
        Me.B_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load.ForeColor = System.Drawing.Color.White
        Me.B_Load.Location = New System.Drawing.Point(1161, 26)
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(174, 54)
        Me.B_Load.TabIndex = 2022
        Me.B_Load.Text = "Load Report"
        Me.B_Load.UseVisualStyleBackColor = False
        '
        'B_Print_Report
        '
        Me.B_Print_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Report.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Report.FlatAppearance.BorderSize = 0
        Me.B_Print_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Report.ForeColor = System.Drawing.Color.White
        Me.B_Print_Report.Location = New System.Drawing.Point(49, 737)
        Me.B_Print_Report.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print_Report.Name = "B_Print_Report"
        Me.B_Print_Report.Size = New System.Drawing.Size(219, 54)
        Me.B_Print_Report.TabIndex = 2024
        Me.B_Print_Report.Text = "PRINT REPORT"
        Me.B_Print_Report.UseVisualStyleBackColor = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(348, 7)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.[Suggest]
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(339, 46)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(240, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'T_Account_Filter
        '
        Me.T_Account_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Account_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Account_Filter.Location = New System.Drawing.Point(339, 162)
        Me.T_Account_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Account_Filter.Name = "T_Account_Filter"
        Me.T_Account_Filter.Size = New System.Drawing.Size(239, 26)
        Me.T_Account_Filter.TabIndex = 18688
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(348, 126)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(153, 20)
        Me.Label3.TabIndex = 18689
        Me.Label3.Text = "ACCOUNT FILTER"
        '
        'B_Export2
        '
        Me.B_Export2.BackColor = System.Drawing.Color.Gray
        Me.B_Export2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export2.FlatAppearance.BorderSize = 0
        Me.B_Export2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Export2.ForeColor = System.Drawing.Color.White
        Me.B_Export2.Location = New System.Drawing.Point(49, 809)
        Me.B_Export2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Export2.Name = "B_Export2"
        Me.B_Export2.Size = New System.Drawing.Size(219, 54)
        Me.B_Export2.TabIndex = 18815
        Me.B_Export2.Text = "EXPORT QUICKBOOKS"
        Me.B_Export2.UseVisualStyleBackColor = False
        '
        'CB_Include_Filetered_Expense_Types
        '
        Me.CB_Include_Filetered_Expense_Types.AutoSize = True
        Me.CB_Include_Filetered_Expense_Types.BackColor = System.Drawing.Color.Gray
        Me.CB_Include_Filetered_Expense_Types.ForeColor = System.Drawing.Color.White
        Me.CB_Include_Filetered_Expense_Types.Location = New System.Drawing.Point(1411, 333)
        Me.CB_Include_Filetered_Expense_Types.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Include_Filetered_Expense_Types.Name = "CB_Include_Filetered_Expense_Types"
        Me.CB_Include_Filetered_Expense_Types.Size = New System.Drawing.Size(301, 21)
        Me.CB_Include_Filetered_Expense_Types.TabIndex = 18816
        Me.CB_Include_Filetered_Expense_Types.Text = "Include Only Filtered Expense Types Below"
        Me.CB_Include_Filetered_Expense_Types.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CB_Expense_Types_Filter)
        Me.Panel3.Controls.Add(Me.DG_Expense_Type)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Expense_Types)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(1407, 367)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(395, 194)
        Me.Panel3.TabIndex = 18817
        '
        'CB_Expense_Types_Filter
        '
        Me.CB_Expense_Types_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Expense_Types_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Expense_Types_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Expense_Types_Filter.FormattingEnabled = True
        Me.CB_Expense_Types_Filter.Location = New System.Drawing.Point(143, 16)
        Me.CB_Expense_Types_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Expense_Types_Filter.Name = "CB_Expense_Types_Filter"
        Me.CB_Expense_Types_Filter.Size = New System.Drawing.Size(177, 28)
        Me.CB_Expense_Types_Filter.TabIndex = 18643
        '
        'DG_Expense_Type
        '
        Me.DG_Expense_Type.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Expense_Type.BackgroundColor = System.Drawing.Color.White
        Me.DG_Expense_Type.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Expense_Type.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.Type})
        Me.DG_Expense_Type.Location = New System.Drawing.Point(4, 62)
        Me.DG_Expense_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Expense_Type.Name = "DG_Expense_Type"
        Me.DG_Expense_Type.RowHeadersVisible = False
        Me.DG_Expense_Type.RowHeadersWidth = 51
        Me.DG_Expense_Type.RowTemplate.Height = 35
        Me.DG_Expense_Type.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Expense_Type.Size = New System.Drawing.Size(385, 116)
        Me.DG_Expense_Type.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 55
        '
        'Type
        '
        Me.Type.HeaderText = "Type"
        Me.Type.MinimumWidth = 6
        Me.Type.Name = "Type"
        Me.Type.Width = 69
        '
        'BP_Add_Multiple_Expense_Types
        '
        Me.BP_Add_Multiple_Expense_Types.BackColor = System.Drawing.Color.Transparent
        Me.BP_Add_Multiple_Expense_Types.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add_Multiple_Expense_Types.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add_Multiple_Expense_Types.FlatAppearance.BorderSize = 0
        Me.BP_Add_Multiple_Expense_Types.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add_Multiple_Expense_Types.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add_Multiple_Expense_Types.ForeColor = System.Drawing.Color.Black
        Me.BP_Add_Multiple_Expense_Types.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add_Multiple_Expense_Types.Location = New System.Drawing.Point(331, 10)
        Me.BP_Add_Multiple_Expense_Types.Margin = New System.Windows.Forms.Padding(4)
        Me.BP_Add_Multiple_Expense_Types.Name = "BP_Add_Multiple_Expense_Types"
        Me.BP_Add_Multiple_Expense_Types.Size = New System.Drawing.Size(37, 39)
        Me.BP_Add_Multiple_Expense_Types.TabIndex = 18639
        Me.BP_Add_Multiple_Expense_Types.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 21)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(134, 20)
        Me.Label24.TabIndex = 18641
        Me.Label24.Text = "EXPENSE TYPE"
        '
        'CB_Exclude_Filetered_Expense_Types
        '
        Me.CB_Exclude_Filetered_Expense_Types.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Filetered_Expense_Types.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Filetered_Expense_Types.Location = New System.Drawing.Point(1411, 302)
        Me.CB_Exclude_Filetered_Expense_Types.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Exclude_Filetered_Expense_Types.Name = "CB_Exclude_Filetered_Expense_Types"
        Me.CB_Exclude_Filetered_Expense_Types.Size = New System.Drawing.Size(301, 22)
        Me.CB_Exclude_Filetered_Expense_Types.TabIndex = 18818
        Me.CB_Exclude_Filetered_Expense_Types.Text = "Exclude Filtered Expense Types Below"
        Me.CB_Exclude_Filetered_Expense_Types.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1161, 107)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(174, 54)
        Me.Button1.TabIndex = 18819
        Me.Button1.Text = "Load By Group"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Expenses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1821, 918)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CB_Exclude_Filetered_Expense_Types)
        Me.Controls.Add(Me.CB_Include_Filetered_Expense_Types)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.B_Export2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Account_Filter)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Print_Report)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total_USD)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.CB_Expense_Type)
        Me.Controls.Add(Me.L_Expense_Type)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Reports_Expenses"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports -> Expenses"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Expense_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents CB_Expense_Type As ComboBox
    Friend WithEvents L_Expense_Type As Label
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_Total_USD As TextBox
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents B_Load As Button
    Friend WithEvents B_Print_Report As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Account_Filter As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents B_Export2 As Button
    Friend WithEvents CB_Include_Filetered_Expense_Types As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DG_Expense_Type As DataGridView
    Friend WithEvents BP_Add_Multiple_Expense_Types As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents CB_Expense_Types_Filter As ComboBox
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents [Type] As DataGridViewTextBoxColumn
    Friend WithEvents CB_Exclude_Filetered_Expense_Types As CheckBox
    Friend WithEvents Button1 As Button
End Class
