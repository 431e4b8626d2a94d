<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Rappaport_Display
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Rappaport_Display))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Shape = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.low_size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.high_size = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.color = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clarity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.caratprice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.datevalue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.B_Check_Selling_Price = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Bp_Refresh = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Shape, Me.low_size, Me.high_size, Me.color, Me.clarity, Me.caratprice, Me.datevalue})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG.GridColor = System.Drawing.Color.White
        Me.DG.Location = New System.Drawing.Point(13, 96)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG.Size = New System.Drawing.Size(1221, 775)
        Me.DG.TabIndex = 184
        '
        'Shape
        '
        Me.Shape.HeaderText = "Shape"
        Me.Shape.MinimumWidth = 6
        Me.Shape.Name = "Shape"
        Me.Shape.Width = 78
        '
        'low_size
        '
        Me.low_size.HeaderText = "low_size"
        Me.low_size.MinimumWidth = 6
        Me.low_size.Name = "low_size"
        Me.low_size.Width = 90
        '
        'high_size
        '
        Me.high_size.HeaderText = "high_size"
        Me.high_size.MinimumWidth = 6
        Me.high_size.Name = "high_size"
        Me.high_size.Width = 97
        '
        'color
        '
        Me.color.HeaderText = "color"
        Me.color.MinimumWidth = 6
        Me.color.Name = "color"
        Me.color.Width = 68
        '
        'clarity
        '
        Me.clarity.HeaderText = "clarity"
        Me.clarity.MinimumWidth = 6
        Me.clarity.Name = "clarity"
        Me.clarity.Width = 74
        '
        'caratprice
        '
        Me.caratprice.HeaderText = "caratprice"
        Me.caratprice.MinimumWidth = 6
        Me.caratprice.Name = "caratprice"
        '
        'datevalue
        '
        Me.datevalue.HeaderText = "datevalue"
        Me.datevalue.MinimumWidth = 6
        Me.datevalue.Name = "datevalue"
        Me.datevalue.Width = 99
        '
        'B_Check_Selling_Price
        '
        Me.B_Check_Selling_Price.BackColor = System.Drawing.Color.Gray
        Me.B_Check_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Check_Selling_Price.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Check_Selling_Price.FlatAppearance.BorderSize = 0
        Me.B_Check_Selling_Price.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_Selling_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.B_Check_Selling_Price.Location = New System.Drawing.Point(40, 13)
        Me.B_Check_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Check_Selling_Price.Name = "B_Check_Selling_Price"
        Me.B_Check_Selling_Price.Size = New System.Drawing.Size(219, 54)
        Me.B_Check_Selling_Price.TabIndex = 2013
        Me.B_Check_Selling_Price.Text = "DISPLAY ROUND SHAPE"
        Me.B_Check_Selling_Price.UseVisualStyleBackColor = False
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
        Me.Button1.Location = New System.Drawing.Point(337, 13)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(219, 54)
        Me.Button1.TabIndex = 2014
        Me.Button1.Text = "DISPLAY PEAR SHAPE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Bp_Refresh
        '
        Me.Bp_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.Bp_Refresh.BackgroundImage = CType(resources.GetObject("Bp_Refresh.BackgroundImage"), System.Drawing.Image)
        Me.Bp_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Bp_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Bp_Refresh.FlatAppearance.BorderSize = 0
        Me.Bp_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bp_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bp_Refresh.ForeColor = System.Drawing.Color.Black
        Me.Bp_Refresh.Location = New System.Drawing.Point(1144, 13)
        Me.Bp_Refresh.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Bp_Refresh.Name = "Bp_Refresh"
        Me.Bp_Refresh.Size = New System.Drawing.Size(69, 63)
        Me.Bp_Refresh.TabIndex = 18671
        Me.Bp_Refresh.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Rappaport_Display
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1465, 1052)
        Me.Controls.Add(Me.Bp_Refresh)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Check_Selling_Price)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Rappaport_Display"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Rappaport Display"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Shape As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents low_size As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents high_size As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents color As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clarity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents caratprice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents datevalue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents B_Check_Selling_Price As System.Windows.Forms.Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Bp_Refresh As Button
End Class
