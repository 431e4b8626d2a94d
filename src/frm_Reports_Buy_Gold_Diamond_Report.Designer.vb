<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Buy_Gold_Diamond_Report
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.L_Total_Revenue = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.B_Print_Transaction = New System.Windows.Forms.Button()
        Me.T_Client = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.CB_Gold = New System.Windows.Forms.CheckBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.L_Total_Gold = New System.Windows.Forms.Label()
        Me.L_Total_Piece_Weight = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Print_Gold_Purchase = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.L_Total_Money = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Remark = New System.Windows.Forms.TextBox()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1201, 53)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(47, 30)
        Me.DG_DROP.TabIndex = 1946
        Me.DG_DROP.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(13, 15)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 17)
        Me.Label15.TabIndex = 1941
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(96, 11)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(137, 22)
        Me.DTP_From.TabIndex = 1940
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 53)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 17)
        Me.Label1.TabIndex = 1943
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(96, 49)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(137, 22)
        Me.DTP_TO.TabIndex = 1942
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(10, 110)
        Me.DG.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 90
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1134, 384)
        Me.DG.TabIndex = 1938
        '
        'Column1
        '
        Me.Column1.HeaderText = "Open Image"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.Width = 42
        '
        'Column2
        '
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 42
        '
        'L_Total_Revenue
        '
        Me.L_Total_Revenue.AutoSize = True
        Me.L_Total_Revenue.BackColor = System.Drawing.Color.White
        Me.L_Total_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Revenue.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Revenue.Location = New System.Drawing.Point(13, 633)
        Me.L_Total_Revenue.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Revenue.Name = "L_Total_Revenue"
        Me.L_Total_Revenue.Size = New System.Drawing.Size(124, 17)
        Me.L_Total_Revenue.TabIndex = 1953
        Me.L_Total_Revenue.Text = "TOTAL REVENUE"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1166, 53)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(164, 44)
        Me.Button1.TabIndex = 2016
        Me.Button1.Text = "Load Report"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1151, 661)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(164, 44)
        Me.Button3.TabIndex = 2017
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(284, 6)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse.TabIndex = 18690
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(458, 4)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(216, 24)
        Me.CB_Warehouse.TabIndex = 18691
        '
        'DG_Details
        '
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Details.Location = New System.Drawing.Point(10, 501)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 30
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(690, 116)
        Me.DG_Details.TabIndex = 18692
        '
        'B_Print_Transaction
        '
        Me.B_Print_Transaction.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Transaction.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Transaction.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Transaction.FlatAppearance.BorderSize = 0
        Me.B_Print_Transaction.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Transaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Print_Transaction.ForeColor = System.Drawing.Color.White
        Me.B_Print_Transaction.Location = New System.Drawing.Point(1166, 167)
        Me.B_Print_Transaction.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Print_Transaction.Name = "B_Print_Transaction"
        Me.B_Print_Transaction.Size = New System.Drawing.Size(164, 44)
        Me.B_Print_Transaction.TabIndex = 18693
        Me.B_Print_Transaction.Text = "Print Transaction"
        Me.B_Print_Transaction.UseVisualStyleBackColor = False
        Me.B_Print_Transaction.Visible = False
        '
        'T_Client
        '
        Me.T_Client.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client.ForeColor = System.Drawing.Color.Black
        Me.T_Client.HideSelection = False
        Me.T_Client.Location = New System.Drawing.Point(458, 37)
        Me.T_Client.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Client.Name = "T_Client"
        Me.T_Client.Size = New System.Drawing.Size(216, 22)
        Me.T_Client.TabIndex = 18694
        Me.T_Client.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(284, 37)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 17)
        Me.Label2.TabIndex = 18695
        Me.Label2.Text = "NAME / MOBILE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(284, 70)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 17)
        Me.Label3.TabIndex = 18697
        Me.Label3.Text = "EMPLOYEE"
        '
        'CB_Employee
        '
        Me.CB_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee.FormattingEnabled = True
        Me.CB_Employee.Location = New System.Drawing.Point(458, 67)
        Me.CB_Employee.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Employee.Name = "CB_Employee"
        Me.CB_Employee.Size = New System.Drawing.Size(216, 24)
        Me.CB_Employee.TabIndex = 18696
        '
        'CB_Gold
        '
        Me.CB_Gold.BackColor = System.Drawing.Color.Gray
        Me.CB_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Gold.ForeColor = System.Drawing.Color.White
        Me.CB_Gold.Location = New System.Drawing.Point(1013, 53)
        Me.CB_Gold.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Gold.Name = "CB_Gold"
        Me.CB_Gold.Size = New System.Drawing.Size(131, 42)
        Me.CB_Gold.TabIndex = 18698
        Me.CB_Gold.Text = "Items With Gold Only"
        Me.CB_Gold.UseVisualStyleBackColor = True
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(721, 501)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(280, 210)
        Me.PB_Gallery1.TabIndex = 18699
        Me.PB_Gallery1.TabStop = False
        '
        'L_Total_Gold
        '
        Me.L_Total_Gold.AutoSize = True
        Me.L_Total_Gold.BackColor = System.Drawing.Color.White
        Me.L_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Gold.Location = New System.Drawing.Point(13, 656)
        Me.L_Total_Gold.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Gold.Name = "L_Total_Gold"
        Me.L_Total_Gold.Size = New System.Drawing.Size(157, 17)
        Me.L_Total_Gold.TabIndex = 18700
        Me.L_Total_Gold.Text = "TOTAL GOLD WEIGHT"
        '
        'L_Total_Piece_Weight
        '
        Me.L_Total_Piece_Weight.AutoSize = True
        Me.L_Total_Piece_Weight.BackColor = System.Drawing.Color.White
        Me.L_Total_Piece_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Piece_Weight.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Piece_Weight.Location = New System.Drawing.Point(13, 684)
        Me.L_Total_Piece_Weight.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Piece_Weight.Name = "L_Total_Piece_Weight"
        Me.L_Total_Piece_Weight.Size = New System.Drawing.Size(221, 17)
        Me.L_Total_Piece_Weight.TabIndex = 18701
        Me.L_Total_Piece_Weight.Text = "TOTAL WEIGHT Including Stones"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1166, 110)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(164, 44)
        Me.Button2.TabIndex = 18702
        Me.Button2.Text = "Load All Transactions"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'B_Print_Gold_Purchase
        '
        Me.B_Print_Gold_Purchase.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Gold_Purchase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Gold_Purchase.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Print_Gold_Purchase.FlatAppearance.BorderSize = 0
        Me.B_Print_Gold_Purchase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Gold_Purchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Gold_Purchase.ForeColor = System.Drawing.Color.White
        Me.B_Print_Gold_Purchase.Location = New System.Drawing.Point(1013, 509)
        Me.B_Print_Gold_Purchase.Name = "B_Print_Gold_Purchase"
        Me.B_Print_Gold_Purchase.Size = New System.Drawing.Size(131, 40)
        Me.B_Print_Gold_Purchase.TabIndex = 18703
        Me.B_Print_Gold_Purchase.Text = "Print Report"
        Me.B_Print_Gold_Purchase.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Print_Gold_Purchase.UseCompatibleTextRendering = True
        Me.B_Print_Gold_Purchase.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(690, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 17)
        Me.Label4.TabIndex = 18704
        Me.Label4.Text = "SOURCE"
        '
        'CB_Source
        '
        Me.CB_Source.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Location = New System.Drawing.Point(779, 4)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(201, 24)
        Me.CB_Source.TabIndex = 18705
        '
        'L_Total_Money
        '
        Me.L_Total_Money.AutoSize = True
        Me.L_Total_Money.BackColor = System.Drawing.Color.White
        Me.L_Total_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Money.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Money.Location = New System.Drawing.Point(13, 711)
        Me.L_Total_Money.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Money.Name = "L_Total_Money"
        Me.L_Total_Money.Size = New System.Drawing.Size(108, 17)
        Me.L_Total_Money.TabIndex = 18706
        Me.L_Total_Money.Text = "TOTAL MONEY"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(691, 37)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 18708
        Me.Label5.Text = "Remark"
        '
        'T_Remark
        '
        Me.T_Remark.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remark.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remark.ForeColor = System.Drawing.Color.Black
        Me.T_Remark.HideSelection = False
        Me.T_Remark.Location = New System.Drawing.Point(779, 37)
        Me.T_Remark.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Remark.Name = "T_Remark"
        Me.T_Remark.Size = New System.Drawing.Size(201, 22)
        Me.T_Remark.TabIndex = 18707
        Me.T_Remark.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_Reports_Buy_Gold_Diamond_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Remark)
        Me.Controls.Add(Me.L_Total_Money)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Source)
        Me.Controls.Add(Me.B_Print_Gold_Purchase)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.L_Total_Piece_Weight)
        Me.Controls.Add(Me.L_Total_Gold)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.CB_Gold)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Employee)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Client)
        Me.Controls.Add(Me.B_Print_Transaction)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.L_Total_Revenue)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "Frm_Reports_Buy_Gold_Diamond_Report"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Buy Gold  Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG As DataGridView
    Friend WithEvents L_Total_Revenue As Label
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Column2 As DataGridViewImageColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents B_Print_Transaction As Button
    Friend WithEvents T_Client As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents CB_Employee As ComboBox
    Friend WithEvents CB_Gold As CheckBox
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents L_Total_Gold As Label
    Friend WithEvents L_Total_Piece_Weight As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents B_Print_Gold_Purchase As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Source As ComboBox
    Friend WithEvents L_Total_Money As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Remark As TextBox
End Class
