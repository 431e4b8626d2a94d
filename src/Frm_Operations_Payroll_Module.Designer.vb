<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Payroll_Module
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Payroll_Module))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Retrieve_Salaries = New System.Windows.Forms.Button()
        Me.DDMonth = New System.Windows.Forms.ComboBox()
        Me.DDYear = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Employee_Filter = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_Generated = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_Pending = New System.Windows.Forms.TextBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(21, 161)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 29
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1639, 425)
        Me.DG.TabIndex = 2019
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 53
        '
        'B_Retrieve_Salaries
        '
        Me.B_Retrieve_Salaries.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Retrieve_Salaries.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Retrieve_Salaries.FlatAppearance.BorderSize = 0
        Me.B_Retrieve_Salaries.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Retrieve_Salaries.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Retrieve_Salaries.ForeColor = System.Drawing.Color.White
        Me.B_Retrieve_Salaries.Location = New System.Drawing.Point(768, 70)
        Me.B_Retrieve_Salaries.BackColor = System.Drawing.Color.Gray
        Me.B_Retrieve_Salaries.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Retrieve_Salaries.Name = "B_Retrieve_Salaries"
        Me.B_Retrieve_Salaries.Size = New System.Drawing.Size(243, 73)
        Me.B_Retrieve_Salaries.TabIndex = 2018
        Me.B_Retrieve_Salaries.Text = "RETRIEVE EMPLOYEE SALARIES"
        Me.B_Retrieve_Salaries.UseVisualStyleBackColor = True
        '
        'DDMonth
        '
        Me.DDMonth.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DDMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DDMonth.ForeColor = System.Drawing.Color.Black
        Me.DDMonth.FormattingEnabled = True
        Me.DDMonth.Location = New System.Drawing.Point(21, 33)
        Me.DDMonth.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DDMonth.Name = "DDMonth"
        Me.DDMonth.Size = New System.Drawing.Size(207, 33)
        Me.DDMonth.TabIndex = 2014
        '
        'DDYear
        '
        Me.DDYear.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DDYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DDYear.ForeColor = System.Drawing.Color.Black
        Me.DDYear.FormattingEnabled = True
        Me.DDYear.Location = New System.Drawing.Point(21, 110)
        Me.DDYear.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DDYear.Name = "DDYear"
        Me.DDYear.Size = New System.Drawing.Size(207, 33)
        Me.DDYear.TabIndex = 2015
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(22, 82)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 2017
        Me.Label1.Text = "YEAR"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(22, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 2016
        Me.Label5.Text = "MONTH"
        '
        'T_Employee_Filter
        '
        Me.T_Employee_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Employee_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Employee_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Employee_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Employee_Filter.Location = New System.Drawing.Point(267, 110)
        Me.T_Employee_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Employee_Filter.Name = "T_Employee_Filter"
        Me.T_Employee_Filter.Size = New System.Drawing.Size(429, 30)
        Me.T_Employee_Filter.TabIndex = 18704
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(263, 82)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 20)
        Me.Label2.TabIndex = 18705
        Me.Label2.Text = "FILTER BY EMPLOYEE NAME"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(26, 630)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 20)
        Me.Label3.TabIndex = 18707
        Me.Label3.Text = "TOTAL GENERATED"
        '
        'T_Total_Generated
        '
        Me.T_Total_Generated.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Generated.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Generated.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Generated.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Generated.Location = New System.Drawing.Point(26, 659)
        Me.T_Total_Generated.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Generated.Name = "T_Total_Generated"
        Me.T_Total_Generated.Size = New System.Drawing.Size(210, 30)
        Me.T_Total_Generated.TabIndex = 18706
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(274, 630)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.Label4.TabIndex = 18709
        Me.Label4.Text = "TOTAL PENDING"
        '
        'T_Total_Pending
        '
        Me.T_Total_Pending.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Pending.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Pending.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Total_Pending.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Pending.Location = New System.Drawing.Point(267, 659)
        Me.T_Total_Pending.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Pending.Name = "T_Total_Pending"
        Me.T_Total_Pending.Size = New System.Drawing.Size(210, 30)
        Me.T_Total_Pending.TabIndex = 18708
        '
        'Frm_Operations_Payroll_Module
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1785, 721)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Total_Pending)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Total_Generated)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Employee_Filter)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Retrieve_Salaries)
        Me.Controls.Add(Me.DDMonth)
        Me.Controls.Add(Me.DDYear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Payroll_Module"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents B_Retrieve_Salaries As Button
    Friend WithEvents DDMonth As ComboBox
    Friend WithEvents DDYear As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Employee_Filter As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_Generated As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Total_Pending As TextBox
End Class
