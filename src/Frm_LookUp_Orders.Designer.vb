<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LookUp_Orders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_LookUp_Orders))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DG_Open_Orders = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_New = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.P_Admin = New System.Windows.Forms.Panel()
        Me.B_Switch_Counter = New System.Windows.Forms.Button()
        Me.CB_COUNTER = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        CType(Me.DG_Open_Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Admin.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 15.2!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(637, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(213, 31)
        Me.Label1.TabIndex = 489
        Me.Label1.Text = "OPEN ORDERS"
        '
        'DG_Open_Orders
        '
        Me.DG_Open_Orders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Open_Orders.BackgroundColor = System.Drawing.Color.White
        Me.DG_Open_Orders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Open_Orders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Open_Orders.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Open_Orders.Location = New System.Drawing.Point(16, 100)
        Me.DG_Open_Orders.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Open_Orders.Name = "DG_Open_Orders"
        Me.DG_Open_Orders.RowHeadersVisible = False
        Me.DG_Open_Orders.RowHeadersWidth = 51
        Me.DG_Open_Orders.RowTemplate.Height = 40
        Me.DG_Open_Orders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Open_Orders.Size = New System.Drawing.Size(916, 460)
        Me.DG_Open_Orders.TabIndex = 1876
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Select Order"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "Select Order"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 94
        '
        'B_New
        '
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(16, 13)
        Me.B_New.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(248, 69)
        Me.B_New.TabIndex = 1937
        Me.B_New.Text = "NEW"
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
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
        Me.B_Close1.Location = New System.Drawing.Point(684, 574)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(248, 69)
        Me.B_Close1.TabIndex = 2006
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'P_Admin
        '
        Me.P_Admin.Controls.Add(Me.B_Switch_Counter)
        Me.P_Admin.Controls.Add(Me.CB_COUNTER)
        Me.P_Admin.Controls.Add(Me.Label2)
        Me.P_Admin.Location = New System.Drawing.Point(16, 567)
        Me.P_Admin.Name = "P_Admin"
        Me.P_Admin.Size = New System.Drawing.Size(650, 82)
        Me.P_Admin.TabIndex = 2007
        Me.P_Admin.Visible = False
        '
        'B_Switch_Counter
        '
        Me.B_Switch_Counter.BackColor = System.Drawing.Color.Gray
        Me.B_Switch_Counter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Switch_Counter.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Switch_Counter.FlatAppearance.BorderSize = 0
        Me.B_Switch_Counter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Switch_Counter.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Switch_Counter.ForeColor = System.Drawing.Color.White
        Me.B_Switch_Counter.Location = New System.Drawing.Point(393, 7)
        Me.B_Switch_Counter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Switch_Counter.Name = "B_Switch_Counter"
        Me.B_Switch_Counter.Size = New System.Drawing.Size(242, 69)
        Me.B_Switch_Counter.TabIndex = 2008
        Me.B_Switch_Counter.Text = "SWITCH COUNTER"
        Me.B_Switch_Counter.UseVisualStyleBackColor = False
        '
        'CB_COUNTER
        '
        Me.CB_COUNTER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COUNTER.Font = New System.Drawing.Font("Gotham Bold", 12.2!)
        Me.CB_COUNTER.ForeColor = System.Drawing.Color.Black
        Me.CB_COUNTER.FormattingEnabled = True
        Me.CB_COUNTER.Location = New System.Drawing.Point(19, 34)
        Me.CB_COUNTER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_COUNTER.Name = "CB_COUNTER"
        Me.CB_COUNTER.Size = New System.Drawing.Size(308, 32)
        Me.CB_COUNTER.TabIndex = 2009
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 12.2!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(20, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 25)
        Me.Label2.TabIndex = 2008
        Me.Label2.Text = "COUNTER"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 13.8!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(289, 13)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(212, 29)
        Me.Label15.TabIndex = 2009
        Me.Label15.Text = "NAME / MOBILE"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(294, 49)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(311, 26)
        Me.T_Name_Mobile.TabIndex = 2008
        '
        'Frm_LookUp_Orders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(944, 656)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_Name_Mobile)
        Me.Controls.Add(Me.P_Admin)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_New)
        Me.Controls.Add(Me.DG_Open_Orders)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_LookUp_Orders"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LookUp Orders"
        CType(Me.DG_Open_Orders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Admin.ResumeLayout(False)
        Me.P_Admin.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DG_Open_Orders As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewButtonColumn2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents B_New As System.Windows.Forms.Button
    Friend WithEvents B_Close1 As System.Windows.Forms.Button
    Friend WithEvents P_Admin As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents B_Switch_Counter As System.Windows.Forms.Button
    Friend WithEvents CB_COUNTER As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Name_Mobile As TextBox
End Class
