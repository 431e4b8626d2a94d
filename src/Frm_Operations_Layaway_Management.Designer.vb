<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Layaway_Management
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Layaway_Management))
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_CLIENT_FILTER = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_Zero = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.dg = New Zuby.ADGV.AdvancedDataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.B_Close1.Location = New System.Drawing.Point(997, 673)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(248, 69)
        Me.B_Close1.TabIndex = 2008
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 12.2!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 25)
        Me.Label2.TabIndex = 2009
        Me.Label2.Text = "CLIENT FILTER"
        '
        'T_CLIENT_FILTER
        '
        Me.T_CLIENT_FILTER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CLIENT_FILTER.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CLIENT_FILTER.ForeColor = System.Drawing.Color.Black
        Me.T_CLIENT_FILTER.Location = New System.Drawing.Point(17, 38)
        Me.T_CLIENT_FILTER.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CLIENT_FILTER.Name = "T_CLIENT_FILTER"
        Me.T_CLIENT_FILTER.Size = New System.Drawing.Size(333, 27)
        Me.T_CLIENT_FILTER.TabIndex = 2010
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_Zero)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(415, 3)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(409, 85)
        Me.GroupBox2.TabIndex = 2011
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ACCOUNT BALANCE"
        '
        'RB_QTY_Less_Zero
        '
        Me.RB_QTY_Less_Zero.BackgroundImage = CType(resources.GetObject("RB_QTY_Less_Zero.BackgroundImage"), System.Drawing.Image)
        Me.RB_QTY_Less_Zero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_QTY_Less_Zero.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_Zero.ForeColor = System.Drawing.Color.White
        Me.RB_QTY_Less_Zero.Location = New System.Drawing.Point(245, 53)
        Me.RB_QTY_Less_Zero.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Less_Zero.Name = "RB_QTY_Less_Zero"
        Me.RB_QTY_Less_Zero.Size = New System.Drawing.Size(143, 24)
        Me.RB_QTY_Less_Zero.TabIndex = 258
        Me.RB_QTY_Less_Zero.Text = "< 0"
        Me.RB_QTY_Less_Zero.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.BackgroundImage = CType(resources.GetObject("RB_QTY_Greater_Zero.BackgroundImage"), System.Drawing.Image)
        Me.RB_QTY_Greater_Zero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_QTY_Greater_Zero.Checked = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.White
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(245, 21)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(143, 24)
        Me.RB_QTY_Greater_Zero.TabIndex = 257
        Me.RB_QTY_Greater_Zero.TabStop = True
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'dg
        '
        Me.dg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dg.BackgroundColor = System.Drawing.Color.White
        Me.dg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.dg.FilterAndSortEnabled = True
        Me.dg.FilterStringChangedInvokeBeforeDatasourceUpdate = True
        Me.dg.Location = New System.Drawing.Point(12, 121)
        Me.dg.Name = "dg"
        Me.dg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dg.RowHeadersVisible = False
        Me.dg.RowHeadersWidth = 51
        Me.dg.RowTemplate.Height = 45
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(1276, 545)
        Me.dg.SortStringChangedInvokeBeforeDatasourceUpdate = True
        Me.dg.TabIndex = 2012
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 22
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column1.Width = 90
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(997, 23)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(248, 54)
        Me.Button1.TabIndex = 2013
        Me.Button1.Text = "CLIENTS WITH PENDING CONSIGNMENT"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Layaway_Management
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1300, 765)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.T_CLIENT_FILTER)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_Close1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Layaway_Management"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Layaway Management"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_Close1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_CLIENT_FILTER As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RB_QTY_Less_Zero As RadioButton
    Friend WithEvents RB_QTY_Greater_Zero As RadioButton
    Friend WithEvents dg As Zuby.ADGV.AdvancedDataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Button1 As Button
End Class
