<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Wholesale_Transcations_Details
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Wholesale_Transcations_Details))
        Me.T_TOTAL_LOSS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Client = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Operation_Gold = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Operation_Labor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Load_Report = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.B_Load_Groups = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_Clients = New System.Windows.Forms.RadioButton()
        Me.RB_Suppliers = New System.Windows.Forms.RadioButton()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_TOTAL_LOSS
        '
        Me.T_TOTAL_LOSS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TOTAL_LOSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_LOSS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TOTAL_LOSS.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_LOSS.Location = New System.Drawing.Point(547, 793)
        Me.T_TOTAL_LOSS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_LOSS.Name = "T_TOTAL_LOSS"
        Me.T_TOTAL_LOSS.Size = New System.Drawing.Size(221, 27)
        Me.T_TOTAL_LOSS.TabIndex = 18745
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(548, 767)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(244, 20)
        Me.Label3.TabIndex = 18746
        Me.Label3.Text = "TOTAL GOLD LOSS AMOUNT"
        '
        'T_Client
        '
        Me.T_Client.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Client.ForeColor = System.Drawing.Color.Black
        Me.T_Client.Location = New System.Drawing.Point(547, 45)
        Me.T_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client.Name = "T_Client"
        Me.T_Client.Size = New System.Drawing.Size(326, 27)
        Me.T_Client.TabIndex = 18743
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(550, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 18744
        Me.Label2.Text = "NAME / MOBILE"
        '
        'T_Total_Operation_Gold
        '
        Me.T_Total_Operation_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Operation_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Operation_Gold.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Operation_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Operation_Gold.Location = New System.Drawing.Point(288, 793)
        Me.T_Total_Operation_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Operation_Gold.Name = "T_Total_Operation_Gold"
        Me.T_Total_Operation_Gold.Size = New System.Drawing.Size(221, 27)
        Me.T_Total_Operation_Gold.TabIndex = 18740
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(289, 767)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(149, 20)
        Me.Label7.TabIndex = 18741
        Me.Label7.Text = "TOTAL GOLD 995"
        '
        'T_Total_Operation_Labor
        '
        Me.T_Total_Operation_Labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Operation_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Operation_Labor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Operation_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Operation_Labor.Location = New System.Drawing.Point(23, 793)
        Me.T_Total_Operation_Labor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Operation_Labor.Name = "T_Total_Operation_Labor"
        Me.T_Total_Operation_Labor.Size = New System.Drawing.Size(221, 27)
        Me.T_Total_Operation_Labor.TabIndex = 18738
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(27, 767)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 20)
        Me.Label6.TabIndex = 18739
        Me.Label6.Text = "TOTAL LABOR"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(327, 21)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18736
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(325, 45)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(199, 28)
        Me.CB_Warehouse.TabIndex = 18737
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(46, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 18731
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(132, 11)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 18730
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(46, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 18733
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(132, 57)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 18732
        '
        'DG
        '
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
        Me.DG.Location = New System.Drawing.Point(9, 125)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 30
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1524, 606)
        Me.DG.TabIndex = 18729
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(988, 767)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(219, 54)
        Me.Button2.TabIndex = 18742
        Me.Button2.Text = "PRINT REPORT"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'B_Load_Report
        '
        Me.B_Load_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Report.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Report.FlatAppearance.BorderSize = 0
        Me.B_Load_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Report.ForeColor = System.Drawing.Color.White
        Me.B_Load_Report.Location = New System.Drawing.Point(899, 15)
        Me.B_Load_Report.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_Report.Name = "B_Load_Report"
        Me.B_Load_Report.Size = New System.Drawing.Size(219, 54)
        Me.B_Load_Report.TabIndex = 18734
        Me.B_Load_Report.Text = "LOAD REPORT"
        Me.B_Load_Report.UseVisualStyleBackColor = False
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
        Me.Button3.Location = New System.Drawing.Point(1301, 766)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(219, 54)
        Me.Button3.TabIndex = 18735
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1636, 11)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(63, 37)
        Me.DG_DROP.TabIndex = 18747
        Me.DG_DROP.Visible = False
        '
        'B_Load_Groups
        '
        Me.B_Load_Groups.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Groups.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Groups.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Groups.FlatAppearance.BorderSize = 0
        Me.B_Load_Groups.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Groups.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Groups.ForeColor = System.Drawing.Color.White
        Me.B_Load_Groups.Location = New System.Drawing.Point(1143, 15)
        Me.B_Load_Groups.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_Groups.Name = "B_Load_Groups"
        Me.B_Load_Groups.Size = New System.Drawing.Size(180, 56)
        Me.B_Load_Groups.TabIndex = 18748
        Me.B_Load_Groups.Text = "LOAD GROUPS"
        Me.B_Load_Groups.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_Clients)
        Me.GroupBox2.Controls.Add(Me.RB_Suppliers)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(1356, 10)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(164, 106)
        Me.GroupBox2.TabIndex = 18749
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TRANSACTION TYPE"
        '
        'RB_Clients
        '
        Me.RB_Clients.AutoSize = True
        Me.RB_Clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Clients.ForeColor = System.Drawing.Color.Black
        Me.RB_Clients.Location = New System.Drawing.Point(6, 54)
        Me.RB_Clients.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Clients.Name = "RB_Clients"
        Me.RB_Clients.Size = New System.Drawing.Size(82, 24)
        Me.RB_Clients.TabIndex = 302
        Me.RB_Clients.Text = "Clients"
        Me.RB_Clients.UseVisualStyleBackColor = True
        '
        'RB_Suppliers
        '
        Me.RB_Suppliers.AutoSize = True
        Me.RB_Suppliers.Checked = True
        Me.RB_Suppliers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Suppliers.ForeColor = System.Drawing.Color.Black
        Me.RB_Suppliers.Location = New System.Drawing.Point(8, 22)
        Me.RB_Suppliers.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Suppliers.Name = "RB_Suppliers"
        Me.RB_Suppliers.Size = New System.Drawing.Size(100, 24)
        Me.RB_Suppliers.TabIndex = 267
        Me.RB_Suppliers.TabStop = True
        Me.RB_Suppliers.Text = "Suppliers"
        Me.RB_Suppliers.UseVisualStyleBackColor = True
        '
        'Frm_Reports_Wholesale_Transcations_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1710, 840)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.B_Load_Groups)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.T_TOTAL_LOSS)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Client)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.T_Total_Operation_Gold)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Total_Operation_Labor)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Load_Report)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Button3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Wholesale_Transcations_Details"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wholesale Transcations Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_TOTAL_LOSS As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Client As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents T_Total_Operation_Gold As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Operation_Labor As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents B_Load_Report As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG As DataGridView
    Friend WithEvents Button3 As Button
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents B_Load_Groups As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RB_Clients As RadioButton
    Friend WithEvents RB_Suppliers As RadioButton
End Class
