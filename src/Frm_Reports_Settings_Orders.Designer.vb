<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Reports_Settings_Orders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Settings_Orders))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.DG_Order_Item_Details = New System.Windows.Forms.DataGridView()
        Me.DG_Order_Items = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total_Charges = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Loss = New System.Windows.Forms.TextBox()
        Me.CB_D_Employee = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_Stones_Count = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Search_Client = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_Stones_Price = New System.Windows.Forms.TextBox()
        CType(Me.DG_Order_Item_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Order_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(25, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 286
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(136, 16)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 285
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(25, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(136, 63)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 287
        '
        'B_Search
        '
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1035, 34)
        Me.B_Search.FlatStyle = FlatStyle.Flat
        Me.B_Search.BackColor = Color.Gray
        Me.B_Search.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(185, 55)
        Me.B_Search.TabIndex = 284
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'DG_Order_Item_Details
        '
        Me.DG_Order_Item_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Order_Item_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Order_Item_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Order_Item_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Order_Item_Details.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Order_Item_Details.Location = New System.Drawing.Point(16, 528)
        Me.DG_Order_Item_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Order_Item_Details.Name = "DG_Order_Item_Details"
        Me.DG_Order_Item_Details.RowHeadersVisible = False
        Me.DG_Order_Item_Details.RowHeadersWidth = 51
        Me.DG_Order_Item_Details.RowTemplate.Height = 45
        Me.DG_Order_Item_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Order_Item_Details.Size = New System.Drawing.Size(1318, 231)
        Me.DG_Order_Item_Details.TabIndex = 1935
        '
        'DG_Order_Items
        '
        Me.DG_Order_Items.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Order_Items.BackgroundColor = System.Drawing.Color.White
        Me.DG_Order_Items.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Order_Items.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Order_Items.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn3})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Order_Items.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_Order_Items.Location = New System.Drawing.Point(16, 130)
        Me.DG_Order_Items.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Order_Items.Name = "DG_Order_Items"
        Me.DG_Order_Items.RowHeadersVisible = False
        Me.DG_Order_Items.RowHeadersWidth = 51
        Me.DG_Order_Items.RowTemplate.Height = 45
        Me.DG_Order_Items.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Order_Items.Size = New System.Drawing.Size(1318, 390)
        Me.DG_Order_Items.TabIndex = 1934
        '
        'DataGridViewButtonColumn3
        '
        Me.DataGridViewButtonColumn3.HeaderText = "Select Item"
        Me.DataGridViewButtonColumn3.MinimumWidth = 6
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.Text = "Select Item"
        Me.DataGridViewButtonColumn3.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn3.Width = 83
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1331, 34)
        Me.Button1.BackColor = Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 55)
        Me.Button1.TabIndex = 1936
        Me.Button1.Text = "CLOSE"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(25, 788)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(146, 20)
        Me.L_CASH.TabIndex = 1938
        Me.L_CASH.Text = "TOTAL SETTING"
        '
        'T_Total_Charges
        '
        Me.T_Total_Charges.BackColor = System.Drawing.Color.White
        Me.T_Total_Charges.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Charges.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Charges.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Charges.HideSelection = False
        Me.T_Total_Charges.Location = New System.Drawing.Point(223, 788)
        Me.T_Total_Charges.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Charges.Name = "T_Total_Charges"
        Me.T_Total_Charges.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Charges.TabIndex = 1937
        Me.T_Total_Charges.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(25, 836)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 20)
        Me.Label2.TabIndex = 1940
        Me.Label2.Text = "TOTAL LOSS (G)"
        '
        'T_Total_Loss
        '
        Me.T_Total_Loss.BackColor = System.Drawing.Color.White
        Me.T_Total_Loss.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Loss.HideSelection = False
        Me.T_Total_Loss.Location = New System.Drawing.Point(223, 836)
        Me.T_Total_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Loss.Name = "T_Total_Loss"
        Me.T_Total_Loss.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Loss.TabIndex = 1939
        Me.T_Total_Loss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_D_Employee
        '
        Me.CB_D_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_D_Employee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_D_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Employee.FormattingEnabled = True
        Me.CB_D_Employee.Location = New System.Drawing.Point(347, 54)
        Me.CB_D_Employee.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_D_Employee.Name = "CB_D_Employee"
        Me.CB_D_Employee.Size = New System.Drawing.Size(246, 27)
        Me.CB_D_Employee.TabIndex = 1941
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(343, 28)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 20)
        Me.Label8.TabIndex = 1942
        Me.Label8.Text = "EMPLOYEE"
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(223, 98)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(51, 31)
        Me.DG_DROP.TabIndex = 1943
        Me.DG_DROP.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(619, 836)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 20)
        Me.Label3.TabIndex = 1945
        Me.Label3.Text = "TOTAL (#STONE)"
        '
        'T_Total_Stones_Count
        '
        Me.T_Total_Stones_Count.BackColor = System.Drawing.Color.White
        Me.T_Total_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Stones_Count.HideSelection = False
        Me.T_Total_Stones_Count.Location = New System.Drawing.Point(858, 836)
        Me.T_Total_Stones_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Stones_Count.Name = "T_Total_Stones_Count"
        Me.T_Total_Stones_Count.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Stones_Count.TabIndex = 1944
        Me.T_Total_Stones_Count.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(631, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(167, 20)
        Me.Label14.TabIndex = 1947
        Me.Label14.Text = "FILTER BY CLIENT"
        '
        'T_Search_Client
        '
        Me.T_Search_Client.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Search_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Search_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Search_Client.ForeColor = System.Drawing.Color.Black
        Me.T_Search_Client.Location = New System.Drawing.Point(635, 57)
        Me.T_Search_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Search_Client.Name = "T_Search_Client"
        Me.T_Search_Client.Size = New System.Drawing.Size(334, 26)
        Me.T_Search_Client.TabIndex = 1946
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(619, 788)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 20)
        Me.Label4.TabIndex = 1949
        Me.Label4.Text = "TOTAL STONE PRICE"
        '
        'T_Total_Stones_Price
        '
        Me.T_Total_Stones_Price.BackColor = System.Drawing.Color.White
        Me.T_Total_Stones_Price.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Stones_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Stones_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Stones_Price.HideSelection = False
        Me.T_Total_Stones_Price.Location = New System.Drawing.Point(858, 789)
        Me.T_Total_Stones_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Stones_Price.Name = "T_Total_Stones_Price"
        Me.T_Total_Stones_Price.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Stones_Price.TabIndex = 1948
        Me.T_Total_Stones_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_Reports_Settings_Orders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1816, 913)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Total_Stones_Price)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T_Search_Client)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Total_Stones_Count)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.CB_D_Employee)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Total_Loss)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total_Charges)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG_Order_Item_Details)
        Me.Controls.Add(Me.DG_Order_Items)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.B_Search)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Reports_Settings_Orders"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Setting Orders"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Order_Item_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Order_Items, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_Search As Button
    Friend WithEvents DG_Order_Item_Details As DataGridView
    Friend WithEvents DG_Order_Items As DataGridView
    Friend WithEvents DataGridViewButtonColumn3 As DataGridViewButtonColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_Total_Charges As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Total_Loss As TextBox
    Friend WithEvents CB_D_Employee As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_Stones_Count As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Search_Client As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Total_Stones_Price As TextBox
End Class
