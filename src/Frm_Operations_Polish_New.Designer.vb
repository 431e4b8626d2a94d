Partial Class Frm_Operations_Polish_New
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Polish_New))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Operation_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Client = New System.Windows.Forms.TextBox()
        Me.T_C_ID = New System.Windows.Forms.TextBox()
        Me.T_M3 = New System.Windows.Forms.TextBox()
        Me.T_M2 = New System.Windows.Forms.TextBox()
        Me.T_M1 = New System.Windows.Forms.TextBox()
        Me.DG_Buffer = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Entry_Date_Time = New System.Windows.Forms.TextBox()
        Me.T_Balance = New System.Windows.Forms.TextBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.T_D_ID = New System.Windows.Forms.TextBox()
        Me.T_Column = New System.Windows.Forms.TextBox()
        Me.T_ROW = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.T_Header = New System.Windows.Forms.TextBox()
        Me.DG3 = New System.Windows.Forms.DataGridView()
        Me.Column4 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DG2 = New System.Windows.Forms.DataGridView()
        Me.Column3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG_Pending_Orders = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Item_Qty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_CLR = New System.Windows.Forms.Button()
        Me.B_0 = New System.Windows.Forms.Button()
        Me.B_9 = New System.Windows.Forms.Button()
        Me.B_8 = New System.Windows.Forms.Button()
        Me.B_7 = New System.Windows.Forms.Button()
        Me.B_6 = New System.Windows.Forms.Button()
        Me.B_5 = New System.Windows.Forms.Button()
        Me.B_4 = New System.Windows.Forms.Button()
        Me.B_3 = New System.Windows.Forms.Button()
        Me.B_2 = New System.Windows.Forms.Button()
        Me.B_1 = New System.Windows.Forms.Button()
        Me.P_Buffer = New System.Windows.Forms.Panel()
        Me.T_Selected_QTY = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Selected_Description = New System.Windows.Forms.TextBox()
        Me.B_Delete_Item = New System.Windows.Forms.Button()
        Me.B_Return_Pending_Order = New System.Windows.Forms.Button()
        Me.B_Update_Price = New System.Windows.Forms.Button()
        Me.T_Selected_Unit_Price = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.B_General_Bill = New System.Windows.Forms.Button()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.CB_Invoice_Settlement = New System.Windows.Forms.CheckBox()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Discount = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Subtotal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.B_Send_Order = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.B_Discount = New System.Windows.Forms.Button()
        Me.B_Send_All_Pending_Orders = New System.Windows.Forms.Button()
        Me.CB_Remark = New System.Windows.Forms.CheckBox()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.DG_FAST_HEADER = New System.Windows.Forms.DataGridView()
        Me.T_Header_Row = New System.Windows.Forms.TextBox()
        Me.CB_Extra_Print = New System.Windows.Forms.CheckBox()
        Me.CB_Settings_Balance = New System.Windows.Forms.CheckBox()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CB_Polish_Label = New System.Windows.Forms.CheckBox()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
        Me.L_Total_TTC = New System.Windows.Forms.Label()
        Me.T_Total_VAT = New System.Windows.Forms.TextBox()
        Me.L_VAT = New System.Windows.Forms.Label()
        Me.CB_Print_Invoice_Receipt = New System.Windows.Forms.CheckBox()
        Me.CB_Print_A4 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_D_Employee = New System.Windows.Forms.ComboBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.PB_Image = New System.Windows.Forms.PictureBox()
        Me.CB_Finish_Time = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Pending_Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Buffer.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(455, 327)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 24)
        Me.Label2.TabIndex = 308
        Me.Label2.Text = "Entry Date"
        Me.Label2.Visible = False
        '
        'DTP_Operation_Date
        '
        Me.DTP_Operation_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Operation_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Operation_Date.Location = New System.Drawing.Point(11, 91)
        Me.DTP_Operation_Date.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_Operation_Date.Name = "DTP_Operation_Date"
        Me.DTP_Operation_Date.Size = New System.Drawing.Size(112, 22)
        Me.DTP_Operation_Date.TabIndex = 307
        Me.DTP_Operation_Date.Visible = False
        '
        'T_Client
        '
        Me.T_Client.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client.ForeColor = System.Drawing.Color.Black
        Me.T_Client.Location = New System.Drawing.Point(14, 28)
        Me.T_Client.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Client.Name = "T_Client"
        Me.T_Client.Size = New System.Drawing.Size(214, 22)
        Me.T_Client.TabIndex = 450
        Me.T_Client.Text = "Select Client"
        Me.T_Client.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_C_ID
        '
        Me.T_C_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_C_ID.Location = New System.Drawing.Point(1402, 179)
        Me.T_C_ID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_C_ID.Name = "T_C_ID"
        Me.T_C_ID.Size = New System.Drawing.Size(24, 29)
        Me.T_C_ID.TabIndex = 452
        Me.T_C_ID.Visible = False
        '
        'T_M3
        '
        Me.T_M3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M3.Location = New System.Drawing.Point(1121, 192)
        Me.T_M3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_M3.Name = "T_M3"
        Me.T_M3.Size = New System.Drawing.Size(24, 29)
        Me.T_M3.TabIndex = 520
        Me.T_M3.Visible = False
        '
        'T_M2
        '
        Me.T_M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M2.Location = New System.Drawing.Point(1307, 58)
        Me.T_M2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_M2.Name = "T_M2"
        Me.T_M2.Size = New System.Drawing.Size(24, 29)
        Me.T_M2.TabIndex = 519
        Me.T_M2.Visible = False
        '
        'T_M1
        '
        Me.T_M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M1.Location = New System.Drawing.Point(1575, 91)
        Me.T_M1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_M1.Name = "T_M1"
        Me.T_M1.Size = New System.Drawing.Size(24, 29)
        Me.T_M1.TabIndex = 518
        Me.T_M1.Visible = False
        '
        'DG_Buffer
        '
        Me.DG_Buffer.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Buffer.BackgroundColor = System.Drawing.Color.White
        Me.DG_Buffer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Buffer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Buffer.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Buffer.Location = New System.Drawing.Point(12, 517)
        Me.DG_Buffer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_Buffer.Name = "DG_Buffer"
        Me.DG_Buffer.RowHeadersVisible = False
        Me.DG_Buffer.RowHeadersWidth = 51
        Me.DG_Buffer.RowTemplate.Height = 45
        Me.DG_Buffer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Buffer.Size = New System.Drawing.Size(529, 217)
        Me.DG_Buffer.TabIndex = 482
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Select Item"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Select Item"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 66
        '
        'T_Entry_Date_Time
        '
        Me.T_Entry_Date_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Entry_Date_Time.ForeColor = System.Drawing.Color.Black
        Me.T_Entry_Date_Time.Location = New System.Drawing.Point(433, 324)
        Me.T_Entry_Date_Time.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Entry_Date_Time.Name = "T_Entry_Date_Time"
        Me.T_Entry_Date_Time.Size = New System.Drawing.Size(48, 26)
        Me.T_Entry_Date_Time.TabIndex = 483
        Me.T_Entry_Date_Time.Visible = False
        '
        'T_Balance
        '
        Me.T_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Balance.Location = New System.Drawing.Point(1264, 136)
        Me.T_Balance.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Balance.Name = "T_Balance"
        Me.T_Balance.Size = New System.Drawing.Size(24, 29)
        Me.T_Balance.TabIndex = 486
        Me.T_Balance.Visible = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(415, 243)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(31, 23)
        Me.DG_TEMP.TabIndex = 487
        Me.DG_TEMP.Visible = False
        '
        'DG1
        '
        Me.DG1.BackgroundColor = System.Drawing.Color.White
        Me.DG1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.ColumnHeadersVisible = False
        Me.DG1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG1.Location = New System.Drawing.Point(13, 179)
        Me.DG1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersVisible = False
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG1.Size = New System.Drawing.Size(262, 317)
        Me.DG1.TabIndex = 488
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 125
        '
        'T_D_ID
        '
        Me.T_D_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_D_ID.Location = New System.Drawing.Point(488, 246)
        Me.T_D_ID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_D_ID.Name = "T_D_ID"
        Me.T_D_ID.Size = New System.Drawing.Size(29, 29)
        Me.T_D_ID.TabIndex = 491
        Me.T_D_ID.Visible = False
        '
        'T_Column
        '
        Me.T_Column.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Column.Location = New System.Drawing.Point(510, 245)
        Me.T_Column.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Column.Name = "T_Column"
        Me.T_Column.Size = New System.Drawing.Size(29, 29)
        Me.T_Column.TabIndex = 490
        Me.T_Column.Visible = False
        '
        'T_ROW
        '
        Me.T_ROW.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ROW.Location = New System.Drawing.Point(464, 245)
        Me.T_ROW.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_ROW.Name = "T_ROW"
        Me.T_ROW.Size = New System.Drawing.Size(29, 29)
        Me.T_ROW.TabIndex = 489
        Me.T_ROW.Visible = False
        '
        'T_Description
        '
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.Location = New System.Drawing.Point(400, 252)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(29, 29)
        Me.T_Description.TabIndex = 492
        Me.T_Description.Visible = False
        '
        'T_Header
        '
        Me.T_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Header.Location = New System.Drawing.Point(533, 321)
        Me.T_Header.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Header.Name = "T_Header"
        Me.T_Header.Size = New System.Drawing.Size(29, 29)
        Me.T_Header.TabIndex = 496
        Me.T_Header.Visible = False
        '
        'DG3
        '
        Me.DG3.BackgroundColor = System.Drawing.Color.White
        Me.DG3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DG3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG3.ColumnHeadersVisible = False
        Me.DG3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG3.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG3.Location = New System.Drawing.Point(536, 179)
        Me.DG3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG3.Name = "DG3"
        Me.DG3.RowHeadersVisible = False
        Me.DG3.RowHeadersWidth = 51
        Me.DG3.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG3.Size = New System.Drawing.Size(262, 317)
        Me.DG3.TabIndex = 501
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.MinimumWidth = 6
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 125
        '
        'DG2
        '
        Me.DG2.BackgroundColor = System.Drawing.Color.White
        Me.DG2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DG2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG2.ColumnHeadersVisible = False
        Me.DG2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG2.Location = New System.Drawing.Point(275, 179)
        Me.DG2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG2.Name = "DG2"
        Me.DG2.RowHeadersVisible = False
        Me.DG2.RowHeadersWidth = 51
        Me.DG2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG2.Size = New System.Drawing.Size(262, 317)
        Me.DG2.TabIndex = 500
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 125
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 71)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 16)
        Me.Label1.TabIndex = 521
        Me.Label1.Text = "Order Date"
        Me.Label1.Visible = False
        '
        'DG_Pending_Orders
        '
        Me.DG_Pending_Orders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Pending_Orders.BackgroundColor = System.Drawing.Color.White
        Me.DG_Pending_Orders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Pending_Orders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Pending_Orders.DefaultCellStyle = DataGridViewCellStyle5
        Me.DG_Pending_Orders.Location = New System.Drawing.Point(798, 243)
        Me.DG_Pending_Orders.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_Pending_Orders.Name = "DG_Pending_Orders"
        Me.DG_Pending_Orders.RowHeadersVisible = False
        Me.DG_Pending_Orders.RowHeadersWidth = 51
        Me.DG_Pending_Orders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Pending_Orders.Size = New System.Drawing.Size(463, 253)
        Me.DG_Pending_Orders.TabIndex = 523
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Finalize"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "Finalize"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 48
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.Location = New System.Drawing.Point(72, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 17)
        Me.Label3.TabIndex = 523
        Me.Label3.Text = "CLIENT NAME"
        '
        'T_Item_Qty
        '
        Me.T_Item_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Qty.Location = New System.Drawing.Point(114, 144)
        Me.T_Item_Qty.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Item_Qty.Name = "T_Item_Qty"
        Me.T_Item_Qty.Size = New System.Drawing.Size(58, 29)
        Me.T_Item_Qty.TabIndex = 588
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(112, 126)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 15)
        Me.Label8.TabIndex = 587
        Me.Label8.Text = "QTY"
        '
        'B_CLR
        '
        Me.B_CLR.BackColor = System.Drawing.Color.Gray
        Me.B_CLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLR.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_CLR.FlatAppearance.BorderSize = 0
        Me.B_CLR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLR.ForeColor = System.Drawing.Color.White
        Me.B_CLR.Location = New System.Drawing.Point(1136, 126)
        Me.B_CLR.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_CLR.Name = "B_CLR"
        Me.B_CLR.Size = New System.Drawing.Size(140, 49)
        Me.B_CLR.TabIndex = 586
        Me.B_CLR.Text = "CLR"
        Me.B_CLR.UseVisualStyleBackColor = False
        '
        'B_0
        '
        Me.B_0.BackColor = System.Drawing.Color.Gray
        Me.B_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_0.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_0.FlatAppearance.BorderSize = 0
        Me.B_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_0.ForeColor = System.Drawing.Color.White
        Me.B_0.Location = New System.Drawing.Point(1044, 126)
        Me.B_0.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_0.Name = "B_0"
        Me.B_0.Size = New System.Drawing.Size(66, 49)
        Me.B_0.TabIndex = 585
        Me.B_0.Text = "0"
        Me.B_0.UseVisualStyleBackColor = False
        '
        'B_9
        '
        Me.B_9.BackColor = System.Drawing.Color.Gray
        Me.B_9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_9.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_9.FlatAppearance.BorderSize = 0
        Me.B_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_9.ForeColor = System.Drawing.Color.White
        Me.B_9.Location = New System.Drawing.Point(954, 126)
        Me.B_9.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_9.Name = "B_9"
        Me.B_9.Size = New System.Drawing.Size(66, 49)
        Me.B_9.TabIndex = 584
        Me.B_9.Text = "9"
        Me.B_9.UseVisualStyleBackColor = False
        '
        'B_8
        '
        Me.B_8.BackColor = System.Drawing.Color.Gray
        Me.B_8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_8.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_8.FlatAppearance.BorderSize = 0
        Me.B_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_8.ForeColor = System.Drawing.Color.White
        Me.B_8.Location = New System.Drawing.Point(860, 126)
        Me.B_8.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_8.Name = "B_8"
        Me.B_8.Size = New System.Drawing.Size(66, 49)
        Me.B_8.TabIndex = 583
        Me.B_8.Text = "8"
        Me.B_8.UseVisualStyleBackColor = False
        '
        'B_7
        '
        Me.B_7.BackColor = System.Drawing.Color.Gray
        Me.B_7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_7.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_7.FlatAppearance.BorderSize = 0
        Me.B_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_7.ForeColor = System.Drawing.Color.White
        Me.B_7.Location = New System.Drawing.Point(766, 126)
        Me.B_7.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_7.Name = "B_7"
        Me.B_7.Size = New System.Drawing.Size(66, 49)
        Me.B_7.TabIndex = 582
        Me.B_7.Text = "7"
        Me.B_7.UseVisualStyleBackColor = False
        '
        'B_6
        '
        Me.B_6.BackColor = System.Drawing.Color.Gray
        Me.B_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_6.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_6.FlatAppearance.BorderSize = 0
        Me.B_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_6.ForeColor = System.Drawing.Color.White
        Me.B_6.Location = New System.Drawing.Point(672, 124)
        Me.B_6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_6.Name = "B_6"
        Me.B_6.Size = New System.Drawing.Size(66, 49)
        Me.B_6.TabIndex = 581
        Me.B_6.Text = "6"
        Me.B_6.UseVisualStyleBackColor = False
        '
        'B_5
        '
        Me.B_5.BackColor = System.Drawing.Color.Gray
        Me.B_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_5.FlatAppearance.BorderSize = 0
        Me.B_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.ForeColor = System.Drawing.Color.White
        Me.B_5.Location = New System.Drawing.Point(578, 124)
        Me.B_5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_5.Name = "B_5"
        Me.B_5.Size = New System.Drawing.Size(66, 49)
        Me.B_5.TabIndex = 580
        Me.B_5.Text = "5"
        Me.B_5.UseVisualStyleBackColor = False
        '
        'B_4
        '
        Me.B_4.BackColor = System.Drawing.Color.Gray
        Me.B_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_4.FlatAppearance.BorderSize = 0
        Me.B_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_4.ForeColor = System.Drawing.Color.White
        Me.B_4.Location = New System.Drawing.Point(484, 124)
        Me.B_4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_4.Name = "B_4"
        Me.B_4.Size = New System.Drawing.Size(66, 49)
        Me.B_4.TabIndex = 579
        Me.B_4.Text = "4"
        Me.B_4.UseVisualStyleBackColor = False
        '
        'B_3
        '
        Me.B_3.BackColor = System.Drawing.Color.Gray
        Me.B_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_3.FlatAppearance.BorderSize = 0
        Me.B_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_3.ForeColor = System.Drawing.Color.White
        Me.B_3.Location = New System.Drawing.Point(390, 124)
        Me.B_3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_3.Name = "B_3"
        Me.B_3.Size = New System.Drawing.Size(66, 49)
        Me.B_3.TabIndex = 578
        Me.B_3.Text = "3"
        Me.B_3.UseVisualStyleBackColor = False
        '
        'B_2
        '
        Me.B_2.BackColor = System.Drawing.Color.Gray
        Me.B_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_2.FlatAppearance.BorderSize = 0
        Me.B_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_2.ForeColor = System.Drawing.Color.White
        Me.B_2.Location = New System.Drawing.Point(296, 124)
        Me.B_2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_2.Name = "B_2"
        Me.B_2.Size = New System.Drawing.Size(66, 49)
        Me.B_2.TabIndex = 577
        Me.B_2.Text = "2"
        Me.B_2.UseVisualStyleBackColor = False
        '
        'B_1
        '
        Me.B_1.BackColor = System.Drawing.Color.Gray
        Me.B_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_1.FlatAppearance.BorderSize = 0
        Me.B_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_1.ForeColor = System.Drawing.Color.White
        Me.B_1.Location = New System.Drawing.Point(194, 124)
        Me.B_1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_1.Name = "B_1"
        Me.B_1.Size = New System.Drawing.Size(66, 49)
        Me.B_1.TabIndex = 576
        Me.B_1.Text = "1"
        Me.B_1.UseVisualStyleBackColor = False
        '
        'P_Buffer
        '
        Me.P_Buffer.Controls.Add(Me.T_Selected_QTY)
        Me.P_Buffer.Controls.Add(Me.Label15)
        Me.P_Buffer.Controls.Add(Me.Label14)
        Me.P_Buffer.Controls.Add(Me.T_Selected_Description)
        Me.P_Buffer.Controls.Add(Me.B_Delete_Item)
        Me.P_Buffer.Controls.Add(Me.B_Return_Pending_Order)
        Me.P_Buffer.Controls.Add(Me.B_Update_Price)
        Me.P_Buffer.Controls.Add(Me.T_Selected_Unit_Price)
        Me.P_Buffer.Controls.Add(Me.Label4)
        Me.P_Buffer.Location = New System.Drawing.Point(544, 517)
        Me.P_Buffer.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.P_Buffer.Name = "P_Buffer"
        Me.P_Buffer.Size = New System.Drawing.Size(265, 216)
        Me.P_Buffer.TabIndex = 589
        Me.P_Buffer.Visible = False
        '
        'T_Selected_QTY
        '
        Me.T_Selected_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selected_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selected_QTY.Location = New System.Drawing.Point(8, 32)
        Me.T_Selected_QTY.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Selected_QTY.Name = "T_Selected_QTY"
        Me.T_Selected_QTY.Size = New System.Drawing.Size(58, 20)
        Me.T_Selected_QTY.TabIndex = 606
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label15.Location = New System.Drawing.Point(13, 13)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 15)
        Me.Label15.TabIndex = 607
        Me.Label15.Text = "QTY"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label14.Location = New System.Drawing.Point(6, 65)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 15)
        Me.Label14.TabIndex = 604
        Me.Label14.Text = "DESCRIPTION"
        '
        'T_Selected_Description
        '
        Me.T_Selected_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selected_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selected_Description.Location = New System.Drawing.Point(8, 83)
        Me.T_Selected_Description.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Selected_Description.Multiline = True
        Me.T_Selected_Description.Name = "T_Selected_Description"
        Me.T_Selected_Description.Size = New System.Drawing.Size(247, 52)
        Me.T_Selected_Description.TabIndex = 605
        '
        'B_Delete_Item
        '
        Me.B_Delete_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Item.FlatAppearance.BorderSize = 0
        Me.B_Delete_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_Delete_Item.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Item.Location = New System.Drawing.Point(142, 148)
        Me.B_Delete_Item.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Delete_Item.Name = "B_Delete_Item"
        Me.B_Delete_Item.Size = New System.Drawing.Size(112, 53)
        Me.B_Delete_Item.TabIndex = 603
        Me.B_Delete_Item.Text = "DELETE ITEM"
        Me.B_Delete_Item.UseVisualStyleBackColor = False
        '
        'B_Return_Pending_Order
        '
        Me.B_Return_Pending_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Return_Pending_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Return_Pending_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Return_Pending_Order.FlatAppearance.BorderSize = 0
        Me.B_Return_Pending_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Return_Pending_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_Return_Pending_Order.ForeColor = System.Drawing.Color.White
        Me.B_Return_Pending_Order.Location = New System.Drawing.Point(4, 148)
        Me.B_Return_Pending_Order.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Return_Pending_Order.Name = "B_Return_Pending_Order"
        Me.B_Return_Pending_Order.Size = New System.Drawing.Size(132, 53)
        Me.B_Return_Pending_Order.TabIndex = 602
        Me.B_Return_Pending_Order.Text = "RETURN TO PENDING ORDER"
        Me.B_Return_Pending_Order.UseVisualStyleBackColor = False
        '
        'B_Update_Price
        '
        Me.B_Update_Price.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Price.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Price.FlatAppearance.BorderSize = 0
        Me.B_Update_Price.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_Update_Price.ForeColor = System.Drawing.Color.White
        Me.B_Update_Price.Location = New System.Drawing.Point(176, 11)
        Me.B_Update_Price.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Update_Price.Name = "B_Update_Price"
        Me.B_Update_Price.Size = New System.Drawing.Size(78, 53)
        Me.B_Update_Price.TabIndex = 601
        Me.B_Update_Price.Text = "UPDATE"
        Me.B_Update_Price.UseVisualStyleBackColor = False
        '
        'T_Selected_Unit_Price
        '
        Me.T_Selected_Unit_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selected_Unit_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selected_Unit_Price.Location = New System.Drawing.Point(76, 32)
        Me.T_Selected_Unit_Price.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Selected_Unit_Price.Name = "T_Selected_Unit_Price"
        Me.T_Selected_Unit_Price.Size = New System.Drawing.Size(92, 20)
        Me.T_Selected_Unit_Price.TabIndex = 595
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(80, 13)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 15)
        Me.Label4.TabIndex = 595
        Me.Label4.Text = "UNIT PRICE"
        '
        'B_General_Bill
        '
        Me.B_General_Bill.BackColor = System.Drawing.Color.Gray
        Me.B_General_Bill.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_General_Bill.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_General_Bill.FlatAppearance.BorderSize = 0
        Me.B_General_Bill.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_General_Bill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_General_Bill.ForeColor = System.Drawing.Color.White
        Me.B_General_Bill.Location = New System.Drawing.Point(817, 735)
        Me.B_General_Bill.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_General_Bill.Name = "B_General_Bill"
        Me.B_General_Bill.Size = New System.Drawing.Size(129, 43)
        Me.B_General_Bill.TabIndex = 591
        Me.B_General_Bill.Text = "GENERATE BILL"
        Me.B_General_Bill.UseVisualStyleBackColor = False
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Checked = True
        Me.CB_Send_SMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(817, 708)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(136, 18)
        Me.CB_Send_SMS.TabIndex = 592
        Me.CB_Send_SMS.Text = "SEND SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        '
        'CB_Invoice_Settlement
        '
        Me.CB_Invoice_Settlement.BackColor = System.Drawing.Color.Gray
        Me.CB_Invoice_Settlement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Invoice_Settlement.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.CB_Invoice_Settlement.ForeColor = System.Drawing.Color.White
        Me.CB_Invoice_Settlement.Location = New System.Drawing.Point(817, 682)
        Me.CB_Invoice_Settlement.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Invoice_Settlement.Name = "CB_Invoice_Settlement"
        Me.CB_Invoice_Settlement.Size = New System.Drawing.Size(136, 18)
        Me.CB_Invoice_Settlement.TabIndex = 594
        Me.CB_Invoice_Settlement.Text = "INVOICE SETTLMENT"
        Me.CB_Invoice_Settlement.UseVisualStyleBackColor = True
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(1062, 583)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(145, 22)
        Me.T_Total.TabIndex = 600
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1061, 566)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 17)
        Me.Label5.TabIndex = 599
        Me.Label5.Text = "TOTAL"
        '
        'T_Discount
        '
        Me.T_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Discount.Location = New System.Drawing.Point(960, 583)
        Me.T_Discount.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Discount.Name = "T_Discount"
        Me.T_Discount.Size = New System.Drawing.Size(90, 22)
        Me.T_Discount.TabIndex = 598
        Me.T_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(957, 566)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 17)
        Me.Label6.TabIndex = 597
        Me.Label6.Text = "DISCOUNT"
        '
        'T_Subtotal
        '
        Me.T_Subtotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Subtotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Subtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Subtotal.ForeColor = System.Drawing.Color.Black
        Me.T_Subtotal.Location = New System.Drawing.Point(814, 583)
        Me.T_Subtotal.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Subtotal.Name = "T_Subtotal"
        Me.T_Subtotal.Size = New System.Drawing.Size(140, 22)
        Me.T_Subtotal.TabIndex = 596
        Me.T_Subtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(814, 566)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 17)
        Me.Label7.TabIndex = 595
        Me.Label7.Text = "SUBTOTAL"
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(908, 502)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(58, 21)
        Me.DG_DROP.TabIndex = 601
        Me.DG_DROP.Visible = False
        '
        'B_Send_Order
        '
        Me.B_Send_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Send_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Send_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Send_Order.FlatAppearance.BorderSize = 0
        Me.B_Send_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Send_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_Send_Order.ForeColor = System.Drawing.Color.White
        Me.B_Send_Order.Location = New System.Drawing.Point(994, 184)
        Me.B_Send_Order.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Send_Order.Name = "B_Send_Order"
        Me.B_Send_Order.Size = New System.Drawing.Size(113, 53)
        Me.B_Send_Order.TabIndex = 602
        Me.B_Send_Order.Text = "SEND ORDER"
        Me.B_Send_Order.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(13, 144)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 15)
        Me.Label9.TabIndex = 603
        Me.Label9.Text = "STEP 1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(930, 191)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 15)
        Me.Label10.TabIndex = 604
        Me.Label10.Text = "STEP 2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(892, 502)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(282, 15)
        Me.Label11.TabIndex = 605
        Me.Label11.Text = "Step:3  Press on Finalize button for finished Orders"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(12, 498)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(251, 15)
        Me.Label12.TabIndex = 607
        Me.Label12.Text = "STEP 4  MAKE YOUR REQUIRED UPDATES"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(670, 749)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 15)
        Me.Label13.TabIndex = 608
        Me.Label13.Text = "STEP 5"
        '
        'B_Discount
        '
        Me.B_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Discount.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Discount.FlatAppearance.BorderSize = 0
        Me.B_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Discount.Location = New System.Drawing.Point(960, 527)
        Me.B_Discount.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Discount.Name = "B_Discount"
        Me.B_Discount.Size = New System.Drawing.Size(89, 36)
        Me.B_Discount.TabIndex = 604
        Me.B_Discount.Text = "CALCULATE"
        Me.B_Discount.UseVisualStyleBackColor = False
        '
        'B_Send_All_Pending_Orders
        '
        Me.B_Send_All_Pending_Orders.BackColor = System.Drawing.Color.Gray
        Me.B_Send_All_Pending_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Send_All_Pending_Orders.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Send_All_Pending_Orders.FlatAppearance.BorderSize = 0
        Me.B_Send_All_Pending_Orders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Send_All_Pending_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_Send_All_Pending_Orders.ForeColor = System.Drawing.Color.White
        Me.B_Send_All_Pending_Orders.Location = New System.Drawing.Point(1136, 184)
        Me.B_Send_All_Pending_Orders.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Send_All_Pending_Orders.Name = "B_Send_All_Pending_Orders"
        Me.B_Send_All_Pending_Orders.Size = New System.Drawing.Size(138, 53)
        Me.B_Send_All_Pending_Orders.TabIndex = 610
        Me.B_Send_All_Pending_Orders.Text = "SEND ALL PENDING ORDERS"
        Me.B_Send_All_Pending_Orders.UseVisualStyleBackColor = False
        '
        'CB_Remark
        '
        Me.CB_Remark.BackColor = System.Drawing.Color.Gray
        Me.CB_Remark.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Remark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CB_Remark.ForeColor = System.Drawing.Color.White
        Me.CB_Remark.Location = New System.Drawing.Point(800, 217)
        Me.CB_Remark.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Remark.Name = "CB_Remark"
        Me.CB_Remark.Size = New System.Drawing.Size(127, 18)
        Me.CB_Remark.TabIndex = 611
        Me.CB_Remark.Text = "ADD REMARK"
        Me.CB_Remark.UseVisualStyleBackColor = True
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Location = New System.Drawing.Point(805, 397)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(443, 92)
        Me.T_Remarks.TabIndex = 612
        Me.T_Remarks.Visible = False
        '
        'DG_FAST_HEADER
        '
        Me.DG_FAST_HEADER.BackgroundColor = System.Drawing.Color.White
        Me.DG_FAST_HEADER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_FAST_HEADER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_FAST_HEADER.ColumnHeadersVisible = False
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_FAST_HEADER.DefaultCellStyle = DataGridViewCellStyle6
        Me.DG_FAST_HEADER.Location = New System.Drawing.Point(235, 6)
        Me.DG_FAST_HEADER.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_FAST_HEADER.Name = "DG_FAST_HEADER"
        Me.DG_FAST_HEADER.RowHeadersVisible = False
        Me.DG_FAST_HEADER.RowHeadersWidth = 51
        Me.DG_FAST_HEADER.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG_FAST_HEADER.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_FAST_HEADER.Size = New System.Drawing.Size(1000, 114)
        Me.DG_FAST_HEADER.TabIndex = 613
        '
        'T_Header_Row
        '
        Me.T_Header_Row.BackColor = System.Drawing.Color.Lime
        Me.T_Header_Row.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Header_Row.Location = New System.Drawing.Point(11, 124)
        Me.T_Header_Row.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Header_Row.Name = "T_Header_Row"
        Me.T_Header_Row.Size = New System.Drawing.Size(41, 27)
        Me.T_Header_Row.TabIndex = 614
        Me.T_Header_Row.Visible = False
        '
        'CB_Extra_Print
        '
        Me.CB_Extra_Print.BackColor = System.Drawing.Color.Gray
        Me.CB_Extra_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Extra_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.CB_Extra_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Extra_Print.Location = New System.Drawing.Point(800, 191)
        Me.CB_Extra_Print.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Extra_Print.Name = "CB_Extra_Print"
        Me.CB_Extra_Print.Size = New System.Drawing.Size(125, 18)
        Me.CB_Extra_Print.TabIndex = 615
        Me.CB_Extra_Print.Text = "EXTRA PRINT"
        Me.CB_Extra_Print.UseVisualStyleBackColor = True
        '
        'CB_Settings_Balance
        '
        Me.CB_Settings_Balance.BackColor = System.Drawing.Color.Gray
        Me.CB_Settings_Balance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Settings_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.CB_Settings_Balance.ForeColor = System.Drawing.Color.White
        Me.CB_Settings_Balance.Location = New System.Drawing.Point(817, 656)
        Me.CB_Settings_Balance.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Settings_Balance.Name = "CB_Settings_Balance"
        Me.CB_Settings_Balance.Size = New System.Drawing.Size(136, 18)
        Me.CB_Settings_Balance.TabIndex = 616
        Me.CB_Settings_Balance.Text = "SETTINGS BALANCE"
        Me.CB_Settings_Balance.UseVisualStyleBackColor = True
        Me.CB_Settings_Balance.Visible = False
        '
        'B_CLOSE
        '
        Me.B_CLOSE.BackColor = System.Drawing.Color.Gray
        Me.B_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_CLOSE.FlatAppearance.BorderSize = 0
        Me.B_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLOSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.B_CLOSE.ForeColor = System.Drawing.Color.White
        Me.B_CLOSE.Location = New System.Drawing.Point(960, 735)
        Me.B_CLOSE.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(150, 43)
        Me.B_CLOSE.TabIndex = 485
        Me.B_CLOSE.Text = "CLOSE"
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(826, 496)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 69)
        Me.PictureBox1.TabIndex = 606
        Me.PictureBox1.TabStop = False
        '
        'CB_Polish_Label
        '
        Me.CB_Polish_Label.BackColor = System.Drawing.Color.Gray
        Me.CB_Polish_Label.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Polish_Label.Checked = True
        Me.CB_Polish_Label.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Polish_Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.CB_Polish_Label.ForeColor = System.Drawing.Color.White
        Me.CB_Polish_Label.Location = New System.Drawing.Point(962, 656)
        Me.CB_Polish_Label.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Polish_Label.Name = "CB_Polish_Label"
        Me.CB_Polish_Label.Size = New System.Drawing.Size(148, 18)
        Me.CB_Polish_Label.TabIndex = 617
        Me.CB_Polish_Label.Text = "PRINT LABEL"
        Me.CB_Polish_Label.UseVisualStyleBackColor = True
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.Location = New System.Drawing.Point(1062, 627)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.ReadOnly = True
        Me.T_Total_TTC.Size = New System.Drawing.Size(144, 22)
        Me.T_Total_TTC.TabIndex = 77835
        Me.T_Total_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total_TTC
        '
        Me.L_Total_TTC.AutoSize = True
        Me.L_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Total_TTC.Location = New System.Drawing.Point(1060, 608)
        Me.L_Total_TTC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Total_TTC.Name = "L_Total_TTC"
        Me.L_Total_TTC.Size = New System.Drawing.Size(85, 17)
        Me.L_Total_TTC.TabIndex = 77836
        Me.L_Total_TTC.Text = "TOTAL TTC"
        '
        'T_Total_VAT
        '
        Me.T_Total_VAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.T_Total_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_VAT.Location = New System.Drawing.Point(962, 627)
        Me.T_Total_VAT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total_VAT.Name = "T_Total_VAT"
        Me.T_Total_VAT.ReadOnly = True
        Me.T_Total_VAT.Size = New System.Drawing.Size(88, 22)
        Me.T_Total_VAT.TabIndex = 77833
        Me.T_Total_VAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_VAT
        '
        Me.L_VAT.AutoSize = True
        Me.L_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.L_VAT.ForeColor = System.Drawing.Color.Black
        Me.L_VAT.Location = New System.Drawing.Point(968, 608)
        Me.L_VAT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_VAT.Name = "L_VAT"
        Me.L_VAT.Size = New System.Drawing.Size(35, 17)
        Me.L_VAT.TabIndex = 77834
        Me.L_VAT.Text = "TAX"
        '
        'CB_Print_Invoice_Receipt
        '
        Me.CB_Print_Invoice_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Invoice_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Invoice_Receipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.CB_Print_Invoice_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Invoice_Receipt.Location = New System.Drawing.Point(962, 682)
        Me.CB_Print_Invoice_Receipt.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Print_Invoice_Receipt.Name = "CB_Print_Invoice_Receipt"
        Me.CB_Print_Invoice_Receipt.Size = New System.Drawing.Size(148, 18)
        Me.CB_Print_Invoice_Receipt.TabIndex = 77838
        Me.CB_Print_Invoice_Receipt.Text = "PRINT INV RECEIPT"
        Me.CB_Print_Invoice_Receipt.UseVisualStyleBackColor = False
        '
        'CB_Print_A4
        '
        Me.CB_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_A4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        Me.CB_Print_A4.ForeColor = System.Drawing.Color.White
        Me.CB_Print_A4.Location = New System.Drawing.Point(962, 708)
        Me.CB_Print_A4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Print_A4.Name = "CB_Print_A4"
        Me.CB_Print_A4.Size = New System.Drawing.Size(148, 18)
        Me.CB_Print_A4.TabIndex = 77837
        Me.CB_Print_A4.Text = "PRINT INV A4  "
        Me.CB_Print_A4.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(811, 609)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(146, 17)
        Me.Label16.TabIndex = 77839
        Me.Label16.Text = "ORDER FINISHED BY"
        '
        'CB_D_Employee
        '
        Me.CB_D_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_D_Employee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_D_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Employee.FormattingEnabled = True
        Me.CB_D_Employee.Location = New System.Drawing.Point(814, 627)
        Me.CB_D_Employee.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_D_Employee.Name = "CB_D_Employee"
        Me.CB_D_Employee.Size = New System.Drawing.Size(140, 24)
        Me.CB_D_Employee.TabIndex = 77840
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(732, 735)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(67, 61)
        Me.BP_Capture_Image.TabIndex = 77841
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'PB_Image
        '
        Me.PB_Image.Location = New System.Drawing.Point(498, 735)
        Me.PB_Image.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PB_Image.Name = "PB_Image"
        Me.PB_Image.Size = New System.Drawing.Size(159, 106)
        Me.PB_Image.TabIndex = 77842
        Me.PB_Image.TabStop = False
        '
        'CB_Finish_Time
        '
        Me.CB_Finish_Time.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Finish_Time.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Finish_Time.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Time.FormattingEnabled = True
        Me.CB_Finish_Time.Items.AddRange(New Object() {"1 Hour", "2 Hours", "Today"})
        Me.CB_Finish_Time.Location = New System.Drawing.Point(13, 80)
        Me.CB_Finish_Time.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_Finish_Time.Name = "CB_Finish_Time"
        Me.CB_Finish_Time.Size = New System.Drawing.Size(216, 24)
        Me.CB_Finish_Time.TabIndex = 77844
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(77, 58)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 17)
        Me.Label17.TabIndex = 77843
        Me.Label17.Text = "Finish Time"
        '
        'Frm_Operations_Polish_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 609)
        Me.ControlBox = False
        Me.Controls.Add(Me.CB_Finish_Time)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PB_Image)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.CB_D_Employee)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CB_Print_Invoice_Receipt)
        Me.Controls.Add(Me.CB_Print_A4)
        Me.Controls.Add(Me.T_Total_TTC)
        Me.Controls.Add(Me.L_Total_TTC)
        Me.Controls.Add(Me.T_Total_VAT)
        Me.Controls.Add(Me.L_VAT)
        Me.Controls.Add(Me.CB_Polish_Label)
        Me.Controls.Add(Me.CB_Settings_Balance)
        Me.Controls.Add(Me.CB_Extra_Print)
        Me.Controls.Add(Me.T_Header_Row)
        Me.Controls.Add(Me.DG_FAST_HEADER)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.CB_Remark)
        Me.Controls.Add(Me.B_Send_All_Pending_Orders)
        Me.Controls.Add(Me.B_Discount)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.B_Send_Order)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.DG_Pending_Orders)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Discount)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Subtotal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_Invoice_Settlement)
        Me.Controls.Add(Me.CB_Send_SMS)
        Me.Controls.Add(Me.B_General_Bill)
        Me.Controls.Add(Me.P_Buffer)
        Me.Controls.Add(Me.T_Item_Qty)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.B_CLR)
        Me.Controls.Add(Me.B_0)
        Me.Controls.Add(Me.B_9)
        Me.Controls.Add(Me.B_8)
        Me.Controls.Add(Me.B_7)
        Me.Controls.Add(Me.B_6)
        Me.Controls.Add(Me.B_5)
        Me.Controls.Add(Me.B_4)
        Me.Controls.Add(Me.B_3)
        Me.Controls.Add(Me.B_2)
        Me.Controls.Add(Me.B_1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_M3)
        Me.Controls.Add(Me.T_M2)
        Me.Controls.Add(Me.T_M1)
        Me.Controls.Add(Me.DG3)
        Me.Controls.Add(Me.DG2)
        Me.Controls.Add(Me.T_Header)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.T_D_ID)
        Me.Controls.Add(Me.T_Column)
        Me.Controls.Add(Me.T_ROW)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Entry_Date_Time)
        Me.Controls.Add(Me.DG_Buffer)
        Me.Controls.Add(Me.T_Balance)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Operation_Date)
        Me.Controls.Add(Me.T_C_ID)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.T_Client)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "Frm_Operations_Polish_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operation -> New"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Pending_Orders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Buffer.ResumeLayout(False)
        Me.P_Buffer.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
