<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Lookup_Quotation_Orders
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Lookup_Quotation_Orders))
        Me.DG_Open_Orders = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_New = New System.Windows.Forms.Button()
        Me.P_Admin = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB_COUNTER = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.DG_Open_Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Admin.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_Open_Orders
        '
        Me.DG_Open_Orders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Open_Orders.BackgroundColor = System.Drawing.Color.White
        Me.DG_Open_Orders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Open_Orders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Open_Orders.DefaultCellStyle = DataGridViewCellStyle9
        Me.DG_Open_Orders.Location = New System.Drawing.Point(14, 98)
        Me.DG_Open_Orders.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Open_Orders.Name = "DG_Open_Orders"
        Me.DG_Open_Orders.RowHeadersVisible = False
        Me.DG_Open_Orders.RowHeadersWidth = 51
        Me.DG_Open_Orders.RowTemplate.Height = 40
        Me.DG_Open_Orders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Open_Orders.Size = New System.Drawing.Size(912, 460)
        Me.DG_Open_Orders.TabIndex = 2008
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(307, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(299, 29)
        Me.Label1.TabIndex = 2007
        Me.Label1.Text = "Open Quotation Orders"
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(684, 570)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(242, 69)
        Me.B_Close1.TabIndex = 2010
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_New
        '
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Gotham Bold", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(14, 13)
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(200, 64)
        Me.B_New.TabIndex = 2009
        Me.B_New.Text = "NEW"
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
        '
        'P_Admin
        '
        Me.P_Admin.Controls.Add(Me.Button1)
        Me.P_Admin.Controls.Add(Me.CB_COUNTER)
        Me.P_Admin.Controls.Add(Me.Label2)
        Me.P_Admin.Location = New System.Drawing.Point(14, 565)
        Me.P_Admin.Name = "P_Admin"
        Me.P_Admin.Size = New System.Drawing.Size(650, 82)
        Me.P_Admin.TabIndex = 2011
        Me.P_Admin.Visible = False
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
        Me.Button1.Location = New System.Drawing.Point(393, 7)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(242, 69)
        Me.Button1.TabIndex = 2008
        Me.Button1.Text = "SWITCH COUNTER"
        Me.Button1.UseVisualStyleBackColor = False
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
        'Frm_Lookup_Quotation_Orders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(947, 653)
        Me.Controls.Add(Me.P_Admin)
        Me.Controls.Add(Me.DG_Open_Orders)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_New)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Lookup_Quotation_Orders"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lookup Quotation Orders"
        CType(Me.DG_Open_Orders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Admin.ResumeLayout(False)
        Me.P_Admin.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_Open_Orders As DataGridView
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents Label1 As Label
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_New As Button
    Friend WithEvents P_Admin As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents CB_COUNTER As ComboBox
    Friend WithEvents Label2 As Label
End Class
