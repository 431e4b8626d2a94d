<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Operations_Return_Production_Maintenance_Order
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Return_Production_Maintenance_Order))
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_SO_Reference = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Remodel_Order = New System.Windows.Forms.RadioButton()
        Me.RB_Repair_Order = New System.Windows.Forms.RadioButton()
        Me.RB_Production_Orders = New System.Windows.Forms.RadioButton()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.L_Inv_Ref_Number = New System.Windows.Forms.Label()
        Me.T_Inv_Reference = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(979, 47)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(176, 20)
        Me.Label19.TabIndex = 1985
        Me.Label19.Text = "FILTER BY ORDER#"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_SO_Reference
        '
        Me.T_SO_Reference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SO_Reference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SO_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SO_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_SO_Reference.Location = New System.Drawing.Point(982, 80)
        Me.T_SO_Reference.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SO_Reference.Name = "T_SO_Reference"
        Me.T_SO_Reference.Size = New System.Drawing.Size(194, 26)
        Me.T_SO_Reference.TabIndex = 1984
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(725, 47)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(232, 20)
        Me.Label18.TabIndex = 1983
        Me.Label18.Text = "FILTER BY NAME/MOBILE"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(729, 80)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(244, 26)
        Me.T_Name_Mobile.TabIndex = 1982
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Remodel_Order)
        Me.GroupBox1.Controls.Add(Me.RB_Repair_Order)
        Me.GroupBox1.Controls.Add(Me.RB_Production_Orders)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(408, 19)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(303, 139)
        Me.GroupBox1.TabIndex = 1981
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FILTER OPTION"
        '
        'RB_Remodel_Order
        '
        Me.RB_Remodel_Order.BackColor = System.Drawing.Color.Gray
        Me.RB_Remodel_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Remodel_Order.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Remodel_Order.ForeColor = System.Drawing.Color.White
        Me.RB_Remodel_Order.Location = New System.Drawing.Point(9, 102)
        Me.RB_Remodel_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Remodel_Order.Name = "RB_Remodel_Order"
        Me.RB_Remodel_Order.Size = New System.Drawing.Size(280, 29)
        Me.RB_Remodel_Order.TabIndex = 3
        Me.RB_Remodel_Order.Text = "REMODEL ORDERS"
        Me.RB_Remodel_Order.UseVisualStyleBackColor = False
        '
        'RB_Repair_Order
        '
        Me.RB_Repair_Order.BackColor = System.Drawing.Color.Gray
        Me.RB_Repair_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Repair_Order.Checked = True
        Me.RB_Repair_Order.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Repair_Order.ForeColor = System.Drawing.Color.White
        Me.RB_Repair_Order.Location = New System.Drawing.Point(9, 63)
        Me.RB_Repair_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Repair_Order.Name = "RB_Repair_Order"
        Me.RB_Repair_Order.Size = New System.Drawing.Size(280, 29)
        Me.RB_Repair_Order.TabIndex = 2
        Me.RB_Repair_Order.TabStop = True
        Me.RB_Repair_Order.Text = "REPAIR ORDERS"
        Me.RB_Repair_Order.UseVisualStyleBackColor = False
        '
        'RB_Production_Orders
        '
        Me.RB_Production_Orders.BackColor = System.Drawing.Color.Gray
        Me.RB_Production_Orders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Production_Orders.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Production_Orders.ForeColor = System.Drawing.Color.White
        Me.RB_Production_Orders.Location = New System.Drawing.Point(9, 28)
        Me.RB_Production_Orders.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Production_Orders.Name = "RB_Production_Orders"
        Me.RB_Production_Orders.Size = New System.Drawing.Size(280, 29)
        Me.RB_Production_Orders.TabIndex = 1
        Me.RB_Production_Orders.Text = "PRODUCTION ORDERS"
        Me.RB_Production_Orders.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(5, 166)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 35
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1765, 596)
        Me.DG.TabIndex = 1975
        '
        'Column1
        '
        Me.Column1.HeaderText = "Revoke"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Revoke"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 62
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(973, 121)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(65, 24)
        Me.DG_Temp.TabIndex = 1986
        Me.DG_Temp.Visible = False
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1615, 49)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(154, 76)
        Me.B_Search.TabIndex = 1987
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1584, 782)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(171, 64)
        Me.B_Close1.TabIndex = 2006
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'L_Inv_Ref_Number
        '
        Me.L_Inv_Ref_Number.AutoSize = True
        Me.L_Inv_Ref_Number.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Inv_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.L_Inv_Ref_Number.Location = New System.Drawing.Point(1184, 47)
        Me.L_Inv_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Inv_Ref_Number.Name = "L_Inv_Ref_Number"
        Me.L_Inv_Ref_Number.Size = New System.Drawing.Size(148, 20)
        Me.L_Inv_Ref_Number.TabIndex = 2010
        Me.L_Inv_Ref_Number.Text = "FILTER BY REF#"
        Me.L_Inv_Ref_Number.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Inv_Reference
        '
        Me.T_Inv_Reference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Inv_Reference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Inv_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Inv_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_Inv_Reference.Location = New System.Drawing.Point(1189, 80)
        Me.T_Inv_Reference.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Inv_Reference.Name = "T_Inv_Reference"
        Me.T_Inv_Reference.Size = New System.Drawing.Size(189, 26)
        Me.T_Inv_Reference.TabIndex = 2009
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox2.Controls.Add(Me.DTP_From)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.DTP_TO)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(5, 20)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(395, 107)
        Me.GroupBox2.TabIndex = 18759
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ITEM CREATION DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(165, 33)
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
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 42)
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
        Me.DTP_From.Location = New System.Drawing.Point(243, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(143, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(165, 71)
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
        Me.DTP_TO.Location = New System.Drawing.Point(243, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(143, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(1386, 44)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(122, 24)
        Me.L_Warehouse.TabIndex = 18761
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1390, 79)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18760
        '
        'Frm_Operations_Return_Production_Maintenance_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1816, 912)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Inv_Ref_Number)
        Me.Controls.Add(Me.T_Inv_Reference)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_SO_Reference)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_Name_Mobile)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Operations_Return_Production_Maintenance_Order"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Return Production / Repair Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label19 As Label
    Friend WithEvents T_SO_Reference As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Name_Mobile As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RB_Repair_Order As RadioButton
    Friend WithEvents RB_Production_Orders As RadioButton
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents B_Search As Button
    Friend WithEvents B_Close1 As Button
    Friend WithEvents L_Inv_Ref_Number As Label
    Friend WithEvents T_Inv_Reference As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label36 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label40 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents RB_Remodel_Order As RadioButton
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
End Class
