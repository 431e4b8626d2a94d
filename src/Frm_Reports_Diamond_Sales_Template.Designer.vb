<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Diamond_Sales_Template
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Diamond_Sales_Template))
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.GB_Status = New System.Windows.Forms.GroupBox()
        Me.RB_Available = New System.Windows.Forms.RadioButton()
        Me.RB_All = New System.Windows.Forms.RadioButton()
        Me.RB_Sold = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_CLient = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Status.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(38, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 2025
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(147, 21)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 2024
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(38, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 2027
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(147, 68)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 2026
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
        Me.DG.Location = New System.Drawing.Point(14, 165)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1512, 554)
        Me.DG.TabIndex = 2023
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 67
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
        Me.B_Load.Location = New System.Drawing.Point(1306, 41)
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(219, 54)
        Me.B_Load.TabIndex = 2028
        Me.B_Load.Text = "Load Report"
        Me.B_Load.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(375, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.TabIndex = 2030
        Me.Label3.Text = "DESCRIPTION"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(378, 32)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(494, 27)
        Me.T_Description.TabIndex = 2029
        '
        'GB_Status
        '
        Me.GB_Status.Controls.Add(Me.RB_Available)
        Me.GB_Status.Controls.Add(Me.RB_All)
        Me.GB_Status.Controls.Add(Me.RB_Sold)
        Me.GB_Status.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Status.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GB_Status.Location = New System.Drawing.Point(923, 14)
        Me.GB_Status.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB_Status.Name = "GB_Status"
        Me.GB_Status.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GB_Status.Size = New System.Drawing.Size(323, 114)
        Me.GB_Status.TabIndex = 18702
        Me.GB_Status.TabStop = False
        Me.GB_Status.Text = "Sold / Available"
        '
        'RB_Available
        '
        Me.RB_Available.AutoSize = True
        Me.RB_Available.Checked = True
        Me.RB_Available.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Available.ForeColor = System.Drawing.Color.Black
        Me.RB_Available.Location = New System.Drawing.Point(136, 69)
        Me.RB_Available.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Available.Name = "RB_Available"
        Me.RB_Available.Size = New System.Drawing.Size(129, 24)
        Me.RB_Available.TabIndex = 301
        Me.RB_Available.TabStop = True
        Me.RB_Available.Text = "AVAILABLE"
        Me.RB_Available.UseVisualStyleBackColor = True
        '
        'RB_All
        '
        Me.RB_All.AutoSize = True
        Me.RB_All.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_All.ForeColor = System.Drawing.Color.Black
        Me.RB_All.Location = New System.Drawing.Point(31, 44)
        Me.RB_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_All.Name = "RB_All"
        Me.RB_All.Size = New System.Drawing.Size(65, 24)
        Me.RB_All.TabIndex = 267
        Me.RB_All.Text = "ALL"
        Me.RB_All.UseVisualStyleBackColor = True
        '
        'RB_Sold
        '
        Me.RB_Sold.AutoSize = True
        Me.RB_Sold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Sold.ForeColor = System.Drawing.Color.Black
        Me.RB_Sold.Location = New System.Drawing.Point(136, 25)
        Me.RB_Sold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Sold.Name = "RB_Sold"
        Me.RB_Sold.Size = New System.Drawing.Size(79, 24)
        Me.RB_Sold.TabIndex = 265
        Me.RB_Sold.Text = "SOLD"
        Me.RB_Sold.UseVisualStyleBackColor = True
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
        Me.Button1.Location = New System.Drawing.Point(1306, 758)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(219, 54)
        Me.Button1.TabIndex = 18703
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(375, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 20)
        Me.Label2.TabIndex = 18705
        Me.Label2.Text = "NAME / MOBILE"
        '
        'T_CLient
        '
        Me.T_CLient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CLient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CLient.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CLient.ForeColor = System.Drawing.Color.Black
        Me.T_CLient.Location = New System.Drawing.Point(378, 100)
        Me.T_CLient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CLient.Name = "T_CLient"
        Me.T_CLient.Size = New System.Drawing.Size(306, 27)
        Me.T_CLient.TabIndex = 18704
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(687, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 20)
        Me.Label4.TabIndex = 18707
        Me.Label4.Text = "BARCODE"
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(690, 100)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(181, 27)
        Me.T_Barcode.TabIndex = 18706
        '
        'Frm_Reports_Diamond_Sales_Template
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1683, 901)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_CLient)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GB_Status)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Reports_Diamond_Sales_Template"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Diamond Sales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Status.ResumeLayout(False)
        Me.GB_Status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents B_Load As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents GB_Status As GroupBox
    Friend WithEvents RB_Available As RadioButton
    Friend WithEvents RB_All As RadioButton
    Friend WithEvents RB_Sold As RadioButton
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_CLient As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Barcode As TextBox
End Class
