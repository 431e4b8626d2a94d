<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Detailed_Cash_Report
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
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Detailed_Cash_Report))
        Me.RB_PV = New System.Windows.Forms.RadioButton()
        Me.RB_RV = New System.Windows.Forms.RadioButton()
        Me.RB_All = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Employees = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.RB_ALL_TRANSACTIONS = New System.Windows.Forms.RadioButton()
        Me.RB_CANCELLED_TRANSACTIONS = New System.Windows.Forms.RadioButton()
        Me.RB_REMAINING = New System.Windows.Forms.RadioButton()
        Me.P_Transactions = New System.Windows.Forms.Panel()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_TOTAL_GOLD = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Other = New System.Windows.Forms.TextBox()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RB_PV
        '
        Me.RB_PV.BackColor = System.Drawing.Color.DarkGray
        Me.RB_PV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_PV.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.RB_PV.ForeColor = System.Drawing.Color.White
        Me.RB_PV.Location = New System.Drawing.Point(399, 71)
        Me.RB_PV.Margin = New System.Windows.Forms.Padding(148, 118, 148, 118)
        Me.RB_PV.Name = "RB_PV"
        Me.RB_PV.Size = New System.Drawing.Size(243, 43)
        Me.RB_PV.TabIndex = 681
        Me.RB_PV.Text = "PAYABLES"
        Me.RB_PV.UseVisualStyleBackColor = False
        '
        'RB_RV
        '
        Me.RB_RV.BackColor = System.Drawing.Color.DarkGray
        Me.RB_RV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_RV.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.RB_RV.ForeColor = System.Drawing.Color.White
        Me.RB_RV.Location = New System.Drawing.Point(399, 19)
        Me.RB_RV.Margin = New System.Windows.Forms.Padding(148, 118, 148, 118)
        Me.RB_RV.Name = "RB_RV"
        Me.RB_RV.Size = New System.Drawing.Size(243, 45)
        Me.RB_RV.TabIndex = 679
        Me.RB_RV.Text = "RECEIVABLES"
        Me.RB_RV.UseVisualStyleBackColor = False
        '
        'RB_All
        '
        Me.RB_All.BackColor = System.Drawing.Color.DarkGray
        Me.RB_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_All.Checked = True
        Me.RB_All.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.RB_All.ForeColor = System.Drawing.Color.White
        Me.RB_All.Location = New System.Drawing.Point(399, 119)
        Me.RB_All.Margin = New System.Windows.Forms.Padding(148, 118, 148, 118)
        Me.RB_All.Name = "RB_All"
        Me.RB_All.Size = New System.Drawing.Size(243, 56)
        Me.RB_All.TabIndex = 680
        Me.RB_All.TabStop = True
        Me.RB_All.Text = "RECEIVABLES && PAYABLES"
        Me.RB_All.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(17, 22)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 18709
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(140, 19)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(215, 26)
        Me.DTP_From.TabIndex = 18708
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(17, 61)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 20)
        Me.Label3.TabIndex = 18711
        Me.Label3.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(140, 58)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(215, 26)
        Me.DTP_TO.TabIndex = 18710
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(15, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 20)
        Me.Label1.TabIndex = 18716
        Me.Label1.Text = "EMPLOYEE"
        '
        'CB_Employees
        '
        Me.CB_Employees.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Employees.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employees.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Employees.ForeColor = System.Drawing.Color.Black
        Me.CB_Employees.FormattingEnabled = True
        Me.CB_Employees.Location = New System.Drawing.Point(140, 155)
        Me.CB_Employees.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Employees.Name = "CB_Employees"
        Me.CB_Employees.Size = New System.Drawing.Size(215, 28)
        Me.CB_Employees.TabIndex = 18717
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(10, 109)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18714
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(140, 107)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(215, 28)
        Me.CB_Warehouse.TabIndex = 18715
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1021, 74)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(248, 53)
        Me.DG_Temp.TabIndex = 18713
        Me.DG_Temp.Visible = False
        '
        'RB_ALL_TRANSACTIONS
        '
        Me.RB_ALL_TRANSACTIONS.BackColor = System.Drawing.Color.DarkGray
        Me.RB_ALL_TRANSACTIONS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_ALL_TRANSACTIONS.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.RB_ALL_TRANSACTIONS.ForeColor = System.Drawing.Color.White
        Me.RB_ALL_TRANSACTIONS.Location = New System.Drawing.Point(0, 54)
        Me.RB_ALL_TRANSACTIONS.Margin = New System.Windows.Forms.Padding(185, 148, 185, 148)
        Me.RB_ALL_TRANSACTIONS.Name = "RB_ALL_TRANSACTIONS"
        Me.RB_ALL_TRANSACTIONS.Size = New System.Drawing.Size(254, 41)
        Me.RB_ALL_TRANSACTIONS.TabIndex = 681
        Me.RB_ALL_TRANSACTIONS.Text = "ALL TRANSACTIONS"
        Me.RB_ALL_TRANSACTIONS.UseVisualStyleBackColor = False
        '
        'RB_CANCELLED_TRANSACTIONS
        '
        Me.RB_CANCELLED_TRANSACTIONS.BackColor = System.Drawing.Color.DarkGray
        Me.RB_CANCELLED_TRANSACTIONS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_CANCELLED_TRANSACTIONS.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.RB_CANCELLED_TRANSACTIONS.ForeColor = System.Drawing.Color.White
        Me.RB_CANCELLED_TRANSACTIONS.Location = New System.Drawing.Point(0, 0)
        Me.RB_CANCELLED_TRANSACTIONS.Margin = New System.Windows.Forms.Padding(185, 148, 185, 148)
        Me.RB_CANCELLED_TRANSACTIONS.Name = "RB_CANCELLED_TRANSACTIONS"
        Me.RB_CANCELLED_TRANSACTIONS.Size = New System.Drawing.Size(254, 45)
        Me.RB_CANCELLED_TRANSACTIONS.TabIndex = 679
        Me.RB_CANCELLED_TRANSACTIONS.Text = "CANCELLED TRANSACTIONS"
        Me.RB_CANCELLED_TRANSACTIONS.UseVisualStyleBackColor = False
        '
        'RB_REMAINING
        '
        Me.RB_REMAINING.BackColor = System.Drawing.Color.DarkGray
        Me.RB_REMAINING.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_REMAINING.Checked = True
        Me.RB_REMAINING.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.RB_REMAINING.ForeColor = System.Drawing.Color.White
        Me.RB_REMAINING.Location = New System.Drawing.Point(0, 100)
        Me.RB_REMAINING.Margin = New System.Windows.Forms.Padding(185, 148, 185, 148)
        Me.RB_REMAINING.Name = "RB_REMAINING"
        Me.RB_REMAINING.Size = New System.Drawing.Size(254, 56)
        Me.RB_REMAINING.TabIndex = 680
        Me.RB_REMAINING.TabStop = True
        Me.RB_REMAINING.Text = "REMAINING TRANSACTIONS"
        Me.RB_REMAINING.UseVisualStyleBackColor = False
        '
        'DG_Details
        '
        Me.DG_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 7.8!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle21
        Me.DG_Details.Location = New System.Drawing.Point(13, 225)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1368, 633)
        Me.DG_Details.TabIndex = 18719
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1021, 73)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(248, 53)
        Me.B_Search.TabIndex = 18720
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(906, 913)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(214, 65)
        Me.Button1.TabIndex = 18728
        Me.Button1.Text = "PRINT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(30, 913)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(121, 20)
        Me.Label4.TabIndex = 18727
        Me.Label4.Text = "TOTAL GOLD"
        '
        'T_TOTAL_GOLD
        '
        Me.T_TOTAL_GOLD.BackColor = System.Drawing.Color.White
        Me.T_TOTAL_GOLD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_TOTAL_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_GOLD.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_GOLD.HideSelection = False
        Me.T_TOTAL_GOLD.Location = New System.Drawing.Point(186, 913)
        Me.T_TOTAL_GOLD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_TOTAL_GOLD.Name = "T_TOTAL_GOLD"
        Me.T_TOTAL_GOLD.Size = New System.Drawing.Size(252, 19)
        Me.T_TOTAL_GOLD.TabIndex = 18726
        Me.T_TOTAL_GOLD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(30, 945)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.TabIndex = 18725
        Me.Label2.Text = "TOTAL OTHER"
        '
        'T_Total_Other
        '
        Me.T_Total_Other.BackColor = System.Drawing.Color.White
        Me.T_Total_Other.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Other.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Other.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Other.HideSelection = False
        Me.T_Total_Other.Location = New System.Drawing.Point(186, 945)
        Me.T_Total_Other.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Other.Name = "T_Total_Other"
        Me.T_Total_Other.Size = New System.Drawing.Size(252, 19)
        Me.T_Total_Other.TabIndex = 18724
        Me.T_Total_Other.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(30, 882)
        Me.L_CASH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(120, 20)
        Me.L_CASH.TabIndex = 18723
        Me.L_CASH.Text = "TOTAL CASH"
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.White
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.HideSelection = False
        Me.T_Total.Location = New System.Drawing.Point(186, 882)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(252, 19)
        Me.T_Total.TabIndex = 18722
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1145, 913)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(214, 65)
        Me.B_Close.TabIndex = 18721
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_Reports_Detailed_Cash_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1638, 1029)
        Me.P_Transactions.Controls.Add(Me.RB_REMAINING)
        Me.P_Transactions.Controls.Add(Me.RB_ALL_TRANSACTIONS)
        Me.P_Transactions.Controls.Add(Me.RB_CANCELLED_TRANSACTIONS)
        Me.P_Transactions.Location = New System.Drawing.Point(707, 19)
        Me.P_Transactions.Name = "P_Transactions"
        Me.P_Transactions.Size = New System.Drawing.Size(254, 156)
        Me.Controls.Add(Me.P_Transactions)
        Me.Controls.Add(Me.RB_All)
        Me.Controls.Add(Me.RB_PV)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RB_RV)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_TOTAL_GOLD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Total_Other)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Employees)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DTP_TO)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Detailed_Cash_Report"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cash Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RB_PV As System.Windows.Forms.RadioButton
    Friend WithEvents RB_RV As System.Windows.Forms.RadioButton
    Friend WithEvents RB_All As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DTP_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DTP_TO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_Employees As System.Windows.Forms.ComboBox
    Friend WithEvents L_Warehouse As System.Windows.Forms.Label
    Friend WithEvents CB_Warehouse As System.Windows.Forms.ComboBox
    Friend WithEvents DG_Temp As System.Windows.Forms.DataGridView
    Friend WithEvents RB_ALL_TRANSACTIONS As System.Windows.Forms.RadioButton
    Friend WithEvents RB_CANCELLED_TRANSACTIONS As System.Windows.Forms.RadioButton
    Friend WithEvents RB_REMAINING As System.Windows.Forms.RadioButton
    Friend WithEvents P_Transactions As System.Windows.Forms.Panel
    Friend WithEvents DG_Details As System.Windows.Forms.DataGridView
    Friend WithEvents B_Search As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_TOTAL_GOLD As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Other As System.Windows.Forms.TextBox
    Friend WithEvents L_CASH As System.Windows.Forms.Label
    Friend WithEvents T_Total As System.Windows.Forms.TextBox
    Friend WithEvents B_Close As System.Windows.Forms.Button
End Class
