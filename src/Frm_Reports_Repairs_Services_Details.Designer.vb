<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Repairs_Services_Details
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Repairs_Services_Details))
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Selling = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_Revenue = New System.Windows.Forms.TextBox()
        Me.CB_Type_Of_Service = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Total_Loss = New System.Windows.Forms.TextBox()
        Me.CB_EMPLOYEE = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(42, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 2026
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(153, 32)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 2025
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(42, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 2028
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(153, 79)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 2027
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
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
        Me.DG.Location = New System.Drawing.Point(3, 155)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1512, 554)
        Me.DG.TabIndex = 2024
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1178, 732)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(219, 54)
        Me.Button3.TabIndex = 2030
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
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
        Me.B_Load.Location = New System.Drawing.Point(1178, 51)
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(219, 54)
        Me.B_Load.TabIndex = 2029
        Me.B_Load.Text = "LOAD REPORT"
        Me.B_Load.UseVisualStyleBackColor = False
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(42, 732)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(119, 20)
        Me.L_CASH.TabIndex = 2032
        Me.L_CASH.Text = "TOTAL COST"
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.BackColor = System.Drawing.Color.White
        Me.T_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost.HideSelection = False
        Me.T_Total_Cost.Location = New System.Drawing.Point(223, 733)
        Me.T_Total_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        Me.T_Total_Cost.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Cost.TabIndex = 2031
        Me.T_Total_Cost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(42, 767)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 20)
        Me.Label2.TabIndex = 2034
        Me.Label2.Text = "TOTAL SELLING"
        '
        'T_Total_Selling
        '
        Me.T_Total_Selling.BackColor = System.Drawing.Color.White
        Me.T_Total_Selling.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling.HideSelection = False
        Me.T_Total_Selling.Location = New System.Drawing.Point(223, 768)
        Me.T_Total_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling.Name = "T_Total_Selling"
        Me.T_Total_Selling.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Selling.TabIndex = 2033
        Me.T_Total_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(509, 733)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 2036
        Me.Label3.Text = "TOTAL REVENUE"
        '
        'T_Total_Revenue
        '
        Me.T_Total_Revenue.BackColor = System.Drawing.Color.White
        Me.T_Total_Revenue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Revenue.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Revenue.HideSelection = False
        Me.T_Total_Revenue.Location = New System.Drawing.Point(686, 734)
        Me.T_Total_Revenue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Revenue.Name = "T_Total_Revenue"
        Me.T_Total_Revenue.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Revenue.TabIndex = 2035
        Me.T_Total_Revenue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Type_Of_Service
        '
        Me.CB_Type_Of_Service.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Of_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Of_Service.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Of_Service.FormattingEnabled = True
        Me.CB_Type_Of_Service.Location = New System.Drawing.Point(373, 65)
        Me.CB_Type_Of_Service.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Type_Of_Service.Name = "CB_Type_Of_Service"
        Me.CB_Type_Of_Service.Size = New System.Drawing.Size(238, 28)
        Me.CB_Type_Of_Service.TabIndex = 2037
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(373, 39)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(166, 20)
        Me.Label17.TabIndex = 2038
        Me.Label17.Text = "TYPE OF SERVICE"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(636, 65)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(254, 28)
        Me.CB_Supplier.TabIndex = 2039
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(636, 39)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 20)
        Me.Label4.TabIndex = 2040
        Me.Label4.Text = "SUPPLIER"
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(37, 110)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 57
        Me.DG_DROP.Size = New System.Drawing.Size(63, 37)
        Me.DG_DROP.TabIndex = 2041
        Me.DG_DROP.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(127, 115)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(35, 32)
        Me.DG_Temp.TabIndex = 2042
        Me.DG_Temp.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(509, 769)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 20)
        Me.Label5.TabIndex = 2044
        Me.Label5.Text = "WEIGHT LOSS"
        '
        'T_Total_Loss
        '
        Me.T_Total_Loss.BackColor = System.Drawing.Color.White
        Me.T_Total_Loss.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Loss.HideSelection = False
        Me.T_Total_Loss.Location = New System.Drawing.Point(686, 770)
        Me.T_Total_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Loss.Name = "T_Total_Loss"
        Me.T_Total_Loss.Size = New System.Drawing.Size(288, 19)
        Me.T_Total_Loss.TabIndex = 2043
        Me.T_Total_Loss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_EMPLOYEE
        '
        Me.CB_EMPLOYEE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_EMPLOYEE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_EMPLOYEE.ForeColor = System.Drawing.Color.Black
        Me.CB_EMPLOYEE.FormattingEnabled = True
        Me.CB_EMPLOYEE.Location = New System.Drawing.Point(916, 65)
        Me.CB_EMPLOYEE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_EMPLOYEE.Name = "CB_EMPLOYEE"
        Me.CB_EMPLOYEE.Size = New System.Drawing.Size(235, 28)
        Me.CB_EMPLOYEE.TabIndex = 2045
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(916, 39)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 20)
        Me.Label6.TabIndex = 2046
        Me.Label6.Text = "EMPLOYEE"
        '
        'Frm_Reports_Repairs_Services_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1575, 814)
        Me.Controls.Add(Me.CB_EMPLOYEE)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Total_Loss)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Type_Of_Service)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Total_Revenue)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Total_Selling)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total_Cost)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Repairs_Services_Details"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Repairs Services Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents B_Load As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DTP_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTP_TO As System.Windows.Forms.DateTimePicker
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents L_CASH As System.Windows.Forms.Label
    Friend WithEvents T_Total_Cost As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Selling As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Revenue As System.Windows.Forms.TextBox
    Friend WithEvents CB_Type_Of_Service As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CB_Supplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Total_Loss As TextBox
    Friend WithEvents CB_EMPLOYEE As ComboBox
    Friend WithEvents Label6 As Label
End Class
