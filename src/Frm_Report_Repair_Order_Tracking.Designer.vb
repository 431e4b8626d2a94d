<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Report_Repair_Order_Tracking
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
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Report_Repair_Order_Tracking))
Me.Label7 = New System.Windows.Forms.Label()
Me.CB_Supplier = New System.Windows.Forms.ComboBox()
Me.DG = New System.Windows.Forms.DataGridView()
Me.DG_Drop = New System.Windows.Forms.DataGridView()
Me.Label15 = New System.Windows.Forms.Label()
Me.DTP_From = New System.Windows.Forms.DateTimePicker()
Me.Label3 = New System.Windows.Forms.Label()
Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
Me.Label1 = New System.Windows.Forms.Label()
Me.CB_Status = New System.Windows.Forms.ComboBox()
Me.Button2 = New System.Windows.Forms.Button()
Me.Button1 = New System.Windows.Forms.Button()
Me.B_Load = New System.Windows.Forms.Button()
CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'Label7
'
Me.Label7.AutoSize = True
Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label7.ForeColor = System.Drawing.Color.Black
Me.Label7.Location = New System.Drawing.Point(21, 18)
Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(208, 20)
Me.Label7.TabIndex = 2037
Me.Label7.Text = "SUPPLIER / EMPLOYEE"
'
'CB_Supplier
'
Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
Me.CB_Supplier.FormattingEnabled = True
Me.CB_Supplier.Location = New System.Drawing.Point(24, 41)
Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(4)
Me.CB_Supplier.Name = "CB_Supplier"
Me.CB_Supplier.Size = New System.Drawing.Size(370, 28)
Me.CB_Supplier.TabIndex = 2036
'
'DG
'
Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
Me.DG.BackgroundColor = System.Drawing.Color.White
Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
Me.DG.DefaultCellStyle = DataGridViewCellStyle1
Me.DG.Location = New System.Drawing.Point(11, 113)
Me.DG.Margin = New System.Windows.Forms.Padding(4)
Me.DG.Name = "DG"
Me.DG.RowHeadersVisible = False
Me.DG.RowHeadersWidth = 51
Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
Me.DG.Size = New System.Drawing.Size(1355, 708)
Me.DG.TabIndex = 2034
'
'DG_Drop
'
Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.DG_Drop.Location = New System.Drawing.Point(1391, 41)
Me.DG_Drop.Margin = New System.Windows.Forms.Padding(4)
Me.DG_Drop.Name = "DG_Drop"
Me.DG_Drop.RowHeadersWidth = 51
Me.DG_Drop.Size = New System.Drawing.Size(46, 32)
Me.DG_Drop.TabIndex = 2033
Me.DG_Drop.Visible = False
'
'Label15
'
Me.Label15.AutoSize = True
Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label15.ForeColor = System.Drawing.Color.Black
Me.Label15.Location = New System.Drawing.Point(641, 18)
Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label15.Name = "Label15"
Me.Label15.Size = New System.Drawing.Size(61, 20)
Me.Label15.TabIndex = 2030
Me.Label15.Text = "FROM"
Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
'
'DTP_From
'
Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
Me.DTP_From.Location = New System.Drawing.Point(642, 41)
Me.DTP_From.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.DTP_From.Name = "DTP_From"
Me.DTP_From.Size = New System.Drawing.Size(159, 26)
Me.DTP_From.TabIndex = 2029
'
'Label3
'
Me.Label3.AutoSize = True
Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label3.ForeColor = System.Drawing.Color.Black
Me.Label3.Location = New System.Drawing.Point(841, 16)
Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(33, 20)
Me.Label3.TabIndex = 2032
Me.Label3.Text = "TO"
'
'DTP_TO
'
Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
Me.DTP_TO.Location = New System.Drawing.Point(834, 39)
Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
Me.DTP_TO.Name = "DTP_TO"
Me.DTP_TO.Size = New System.Drawing.Size(159, 26)
Me.DTP_TO.TabIndex = 2031
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label1.ForeColor = System.Drawing.Color.Black
Me.Label1.Location = New System.Drawing.Point(416, 18)
Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(75, 20)
Me.Label1.TabIndex = 2039
Me.Label1.Text = "STATUS"
'
'CB_Status
'
Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
Me.CB_Status.ForeColor = System.Drawing.Color.Black
Me.CB_Status.FormattingEnabled = True
Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
Me.CB_Status.Location = New System.Drawing.Point(419, 41)
Me.CB_Status.Margin = New System.Windows.Forms.Padding(4)
Me.CB_Status.Name = "CB_Status"
Me.CB_Status.Size = New System.Drawing.Size(194, 28)
Me.CB_Status.TabIndex = 2038
'
'Button2
'
Me.Button2.BackColor = System.Drawing.Color.Gray
Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
Me.Button2.FlatAppearance.BorderSize = 0
Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Button2.ForeColor = System.Drawing.Color.White
Me.Button2.Location = New System.Drawing.Point(893, 876)
Me.Button2.Margin = New System.Windows.Forms.Padding(4)
Me.Button2.Name = "Button2"
Me.Button2.Size = New System.Drawing.Size(153, 65)
Me.Button2.TabIndex = 2041
Me.Button2.Text = "PRINT REPORT"
Me.Button2.UseVisualStyleBackColor = False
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
Me.Button1.Location = New System.Drawing.Point(1087, 876)
Me.Button1.Margin = New System.Windows.Forms.Padding(4)
Me.Button1.Name = "Button1"
Me.Button1.Size = New System.Drawing.Size(153, 65)
Me.Button1.TabIndex = 2040
Me.Button1.Text = "CLOSE"
Me.Button1.UseVisualStyleBackColor = False
'
'B_Load
'
Me.B_Load.BackColor = System.Drawing.Color.Gray
Me.B_Load.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.B_Load.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
Me.B_Load.FlatAppearance.BorderSize = 0
Me.B_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.B_Load.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.B_Load.ForeColor = System.Drawing.Color.White
Me.B_Load.Location = New System.Drawing.Point(1087, 18)
Me.B_Load.Margin = New System.Windows.Forms.Padding(4)
Me.B_Load.Name = "B_Load"
Me.B_Load.Size = New System.Drawing.Size(153, 65)
Me.B_Load.TabIndex = 2035
Me.B_Load.Text = "LOAD REPORT"
Me.B_Load.UseVisualStyleBackColor = False
'
'Frm_Report_Repair_Order_Tracking
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.White
Me.ClientSize = New System.Drawing.Size(1606, 1002)
Me.Controls.Add(Me.Button2)
Me.Controls.Add(Me.Button1)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.CB_Status)
Me.Controls.Add(Me.Label7)
Me.Controls.Add(Me.CB_Supplier)
Me.Controls.Add(Me.B_Load)
Me.Controls.Add(Me.DG)
Me.Controls.Add(Me.DG_Drop)
Me.Controls.Add(Me.Label15)
Me.Controls.Add(Me.DTP_From)
Me.Controls.Add(Me.Label3)
Me.Controls.Add(Me.DTP_TO)
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
Me.Name = "Frm_Report_Repair_Order_Tracking"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Repair Orders Tracking Per Supplier"
Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
    Friend WithEvents Label7 As Label
    Friend WithEvents CB_Supplier As ComboBox
    Friend WithEvents B_Load As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Status As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
