<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Transfer_Logs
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Transfer_Logs))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_TO_ID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_SEARCH = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Target = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Source = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_RECEIVED_BY = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_TRANSFER_BY = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_STATUS = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RB_Inventory_Type_GEMS = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_Diamond = New System.Windows.Forms.RadioButton()
        Me.P_PRINT = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Order_By = New System.Windows.Forms.ComboBox()
        Me.CR_TEMPLATE3 = New System.Windows.Forms.CheckBox()
        Me.CR_TEMPLATE2 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CB_Print_All = New System.Windows.Forms.CheckBox()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.P_PRINT.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG.Location = New System.Drawing.Point(13, 166)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 40
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1447, 530)
        Me.DG.TabIndex = 18829
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column1.Width = 90
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(612, 86)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 18828
        Me.Label3.Text = "TRANSFER REF#"
        '
        'T_TO_ID
        '
        Me.T_TO_ID.BackColor = System.Drawing.Color.White
        Me.T_TO_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TO_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TO_ID.ForeColor = System.Drawing.Color.Black
        Me.T_TO_ID.Location = New System.Drawing.Point(612, 117)
        Me.T_TO_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TO_ID.Name = "T_TO_ID"
        Me.T_TO_ID.Size = New System.Drawing.Size(154, 26)
        Me.T_TO_ID.TabIndex = 18827
        Me.T_TO_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(612, 18)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 20)
        Me.Label2.TabIndex = 18826
        Me.Label2.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.White
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(612, 46)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(154, 26)
        Me.T_Barcode.TabIndex = 18825
        Me.T_Barcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(11, 4)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(314, 154)
        Me.GroupBox1.TabIndex = 18824
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TRANSFER DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(149, 19)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 20)
        Me.Label36.TabIndex = 251
        Me.Label36.Text = "FROM"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.AutoSize = True
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 68)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(127, 24)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(152, 44)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(143, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(149, 87)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(33, 20)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(153, 113)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(143, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'B_SEARCH
        '
        Me.B_SEARCH.BackColor = System.Drawing.Color.Gray
        Me.B_SEARCH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SEARCH.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_SEARCH.FlatAppearance.BorderSize = 0
        Me.B_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SEARCH.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_SEARCH.ForeColor = System.Drawing.Color.White
        Me.B_SEARCH.Location = New System.Drawing.Point(1500, 43)
        Me.B_SEARCH.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_SEARCH.Name = "B_SEARCH"
        Me.B_SEARCH.Size = New System.Drawing.Size(213, 63)
        Me.B_SEARCH.TabIndex = 18823
        Me.B_SEARCH.Text = "SEARCH"
        Me.B_SEARCH.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(331, 91)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 20)
        Me.Label1.TabIndex = 18821
        Me.Label1.Text = "TARGET WAREHOUSE"
        '
        'CB_Warehouse_Target
        '
        Me.CB_Warehouse_Target.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Target.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Target.FormattingEnabled = True
        Me.CB_Warehouse_Target.Location = New System.Drawing.Point(335, 119)
        Me.CB_Warehouse_Target.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Target.Name = "CB_Warehouse_Target"
        Me.CB_Warehouse_Target.Size = New System.Drawing.Size(243, 28)
        Me.CB_Warehouse_Target.TabIndex = 18822
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(331, 18)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(203, 20)
        Me.L_Warehouse.TabIndex = 18819
        Me.L_Warehouse.Text = "SOURCE WAREHOUSE"
        '
        'CB_Warehouse_Source
        '
        Me.CB_Warehouse_Source.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Source.FormattingEnabled = True
        Me.CB_Warehouse_Source.Location = New System.Drawing.Point(335, 46)
        Me.CB_Warehouse_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse_Source.Name = "CB_Warehouse_Source"
        Me.CB_Warehouse_Source.Size = New System.Drawing.Size(243, 28)
        Me.CB_Warehouse_Source.TabIndex = 18820
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1500, 807)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(213, 63)
        Me.Button1.TabIndex = 18830
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(795, 86)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 20)
        Me.Label4.TabIndex = 18834
        Me.Label4.Text = "RECEIVED BY"
        '
        'T_RECEIVED_BY
        '
        Me.T_RECEIVED_BY.BackColor = System.Drawing.Color.White
        Me.T_RECEIVED_BY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_RECEIVED_BY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_RECEIVED_BY.ForeColor = System.Drawing.Color.Black
        Me.T_RECEIVED_BY.Location = New System.Drawing.Point(795, 117)
        Me.T_RECEIVED_BY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_RECEIVED_BY.Name = "T_RECEIVED_BY"
        Me.T_RECEIVED_BY.Size = New System.Drawing.Size(233, 26)
        Me.T_RECEIVED_BY.TabIndex = 18833
        Me.T_RECEIVED_BY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(795, 18)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(155, 20)
        Me.Label5.TabIndex = 18832
        Me.Label5.Text = "TRANSFERED BY"
        '
        'T_TRANSFER_BY
        '
        Me.T_TRANSFER_BY.BackColor = System.Drawing.Color.White
        Me.T_TRANSFER_BY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TRANSFER_BY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TRANSFER_BY.ForeColor = System.Drawing.Color.Black
        Me.T_TRANSFER_BY.Location = New System.Drawing.Point(795, 46)
        Me.T_TRANSFER_BY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TRANSFER_BY.Name = "T_TRANSFER_BY"
        Me.T_TRANSFER_BY.Size = New System.Drawing.Size(233, 26)
        Me.T_TRANSFER_BY.TabIndex = 18831
        Me.T_TRANSFER_BY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1062, 18)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 20)
        Me.Label6.TabIndex = 18835
        Me.Label6.Text = "STATUS"
        '
        'CB_STATUS
        '
        Me.CB_STATUS.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_STATUS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_STATUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_STATUS.ForeColor = System.Drawing.Color.Black
        Me.CB_STATUS.FormattingEnabled = True
        Me.CB_STATUS.Items.AddRange(New Object() {"APPROVAL REQUIRED", "RECEIVED NO APPROVAL", "RECEIVED WITH APPROVAL"})
        Me.CB_STATUS.Location = New System.Drawing.Point(1066, 46)
        Me.CB_STATUS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_STATUS.Name = "CB_STATUS"
        Me.CB_STATUS.Size = New System.Drawing.Size(336, 28)
        Me.CB_STATUS.TabIndex = 18836
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RB_Inventory_Type_GEMS)
        Me.GroupBox3.Controls.Add(Me.RB_Inventory_Type_Diamond)
        Me.GroupBox3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(1064, 82)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(338, 65)
        Me.GroupBox3.TabIndex = 18837
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TYPE"
        '
        'RB_Inventory_Type_GEMS
        '
        Me.RB_Inventory_Type_GEMS.AutoSize = True
        Me.RB_Inventory_Type_GEMS.Font = New System.Drawing.Font("Gotham Bold", 9.2!)
        Me.RB_Inventory_Type_GEMS.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_GEMS.Location = New System.Drawing.Point(195, 26)
        Me.RB_Inventory_Type_GEMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_GEMS.Name = "RB_Inventory_Type_GEMS"
        Me.RB_Inventory_Type_GEMS.Size = New System.Drawing.Size(133, 23)
        Me.RB_Inventory_Type_GEMS.TabIndex = 301
        Me.RB_Inventory_Type_GEMS.Text = "GEMS ITEMS"
        Me.RB_Inventory_Type_GEMS.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_Diamond
        '
        Me.RB_Inventory_Type_Diamond.AutoSize = True
        Me.RB_Inventory_Type_Diamond.Checked = True
        Me.RB_Inventory_Type_Diamond.Font = New System.Drawing.Font("Gotham Bold", 9.2!)
        Me.RB_Inventory_Type_Diamond.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Diamond.Location = New System.Drawing.Point(10, 26)
        Me.RB_Inventory_Type_Diamond.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Diamond.Name = "RB_Inventory_Type_Diamond"
        Me.RB_Inventory_Type_Diamond.Size = New System.Drawing.Size(167, 23)
        Me.RB_Inventory_Type_Diamond.TabIndex = 265
        Me.RB_Inventory_Type_Diamond.TabStop = True
        Me.RB_Inventory_Type_Diamond.Text = "JEWELRY ITEMS"
        Me.RB_Inventory_Type_Diamond.UseVisualStyleBackColor = True
        '
        'P_PRINT
        '
        Me.P_PRINT.Controls.Add(Me.Label12)
        Me.P_PRINT.Controls.Add(Me.CB_Order_By)
        Me.P_PRINT.Controls.Add(Me.CR_TEMPLATE3)
        Me.P_PRINT.Controls.Add(Me.CR_TEMPLATE2)
        Me.P_PRINT.Controls.Add(Me.Button2)
        Me.P_PRINT.Location = New System.Drawing.Point(1467, 192)
        Me.P_PRINT.Name = "P_PRINT"
        Me.P_PRINT.Size = New System.Drawing.Size(263, 234)
        Me.P_PRINT.TabIndex = 18838
        Me.P_PRINT.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(87, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 20)
        Me.Label12.TabIndex = 18869
        Me.Label12.Text = "SORT BY"
        '
        'CB_Order_By
        '
        Me.CB_Order_By.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Order_By.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Order_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Order_By.ForeColor = System.Drawing.Color.Black
        Me.CB_Order_By.FormattingEnabled = True
        Me.CB_Order_By.Items.AddRange(New Object() {"Order by ID", "Order by Barcode"})
        Me.CB_Order_By.Location = New System.Drawing.Point(18, 41)
        Me.CB_Order_By.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Order_By.Name = "CB_Order_By"
        Me.CB_Order_By.Size = New System.Drawing.Size(231, 24)
        Me.CB_Order_By.TabIndex = 18868
        '
        'CR_TEMPLATE3
        '
        Me.CR_TEMPLATE3.BackgroundImage = CType(resources.GetObject("CR_TEMPLATE3.BackgroundImage"), System.Drawing.Image)
        Me.CR_TEMPLATE3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CR_TEMPLATE3.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CR_TEMPLATE3.ForeColor = System.Drawing.Color.White
        Me.CR_TEMPLATE3.Location = New System.Drawing.Point(40, 125)
        Me.CR_TEMPLATE3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CR_TEMPLATE3.Name = "CR_TEMPLATE3"
        Me.CR_TEMPLATE3.Size = New System.Drawing.Size(206, 23)
        Me.CR_TEMPLATE3.TabIndex = 18841
        Me.CR_TEMPLATE3.Text = "TEMPLATE 3"
        Me.CR_TEMPLATE3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CR_TEMPLATE3.UseVisualStyleBackColor = True
        '
        'CR_TEMPLATE2
        '
        Me.CR_TEMPLATE2.BackgroundImage = CType(resources.GetObject("CR_TEMPLATE2.BackgroundImage"), System.Drawing.Image)
        Me.CR_TEMPLATE2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CR_TEMPLATE2.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CR_TEMPLATE2.ForeColor = System.Drawing.Color.White
        Me.CR_TEMPLATE2.Location = New System.Drawing.Point(40, 94)
        Me.CR_TEMPLATE2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CR_TEMPLATE2.Name = "CR_TEMPLATE2"
        Me.CR_TEMPLATE2.Size = New System.Drawing.Size(206, 23)
        Me.CR_TEMPLATE2.TabIndex = 18840
        Me.CR_TEMPLATE2.Text = "TEMPLATE 2"
        Me.CR_TEMPLATE2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CR_TEMPLATE2.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(36, 167)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(213, 63)
        Me.Button2.TabIndex = 18839
        Me.Button2.Text = "PRINT TRANSFER ORDER"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1500, 673)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(213, 63)
        Me.Button3.TabIndex = 18842
        Me.Button3.Text = "Print All Transactions"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CB_Print_All
        '
        Me.CB_Print_All.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_All.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Print_All.ForeColor = System.Drawing.Color.White
        Me.CB_Print_All.Location = New System.Drawing.Point(1503, 148)
        Me.CB_Print_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_All.Name = "CB_Print_All"
        Me.CB_Print_All.Size = New System.Drawing.Size(206, 23)
        Me.CB_Print_All.TabIndex = 18870
        Me.CB_Print_All.Text = "Print All Transactions"
        Me.CB_Print_All.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Print_All.UseVisualStyleBackColor = True
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(984, 80)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(70, 28)
        Me.DG_DROP.TabIndex = 18871
        Me.DG_DROP.Visible = False
        '
        'Frm_Reports_Transfer_Logs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1730, 921)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.CB_Print_All)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.P_PRINT)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_STATUS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_RECEIVED_BY)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_TRANSFER_BY)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_TO_ID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.B_SEARCH)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Warehouse_Target)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse_Source)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Transfer_Logs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Log"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.P_PRINT.ResumeLayout(False)
        Me.P_PRINT.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents T_TO_ID As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label36 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label40 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_SEARCH As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Warehouse_Target As ComboBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse_Source As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents T_RECEIVED_BY As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_TRANSFER_BY As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CB_STATUS As ComboBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RB_Inventory_Type_GEMS As RadioButton
    Friend WithEvents RB_Inventory_Type_Diamond As RadioButton
    Friend WithEvents P_PRINT As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents CR_TEMPLATE3 As CheckBox
    Friend WithEvents CR_TEMPLATE2 As CheckBox
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Button3 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Order_By As ComboBox
    Friend WithEvents CB_Print_All As CheckBox
    Friend WithEvents DG_DROP As DataGridView
End Class
