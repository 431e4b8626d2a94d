Partial Class Frm_Customer_360
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Customer_360))
        Me.L_NAME = New System.Windows.Forms.Label()
        Me.L_ADDRESS = New System.Windows.Forms.Label()
        Me.B_CLIENT_STATEMENT = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L_Last_Transaction = New System.Windows.Forms.Label()
        Me.B_SALES_DETAILS = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.L_Remarks = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CB_EXCLUDE = New System.Windows.Forms.CheckBox()
        Me.B_Sales_Summary = New System.Windows.Forms.Button()
        Me.B_CHANGE_CLIENT = New System.Windows.Forms.Button()
        Me.B_REFRESH = New System.Windows.Forms.Button()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BB_Pending_Sales = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Valuation = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Updae_Client_Details = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BB_Sales = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Repair = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Remodel = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Sales_Return = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_RV = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Cash_Refund = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Cancel_Transaction = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_OTHER_ITEM = New DevExpress.XtraBars.BarSubItem()
        Me.BB_Revoke_Repair = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Cancel_Transaction1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Cash_Refund1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Revoke_Client_Invoice = New DevExpress.XtraBars.BarButtonItem()
        Me.BB_Send_SMS = New DevExpress.XtraBars.BarButtonItem()
        Me.RadialMenu1 = New DevExpress.XtraBars.Ribbon.RadialMenu(Me.components)
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.t_description = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_PRICE = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_BARCODE = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.P_Scroll = New System.Windows.Forms.Panel()
        Me.BP_Scroll_Up = New System.Windows.Forms.Button()
        Me.BP_Scroll_Down = New System.Windows.Forms.Button()
        Me.B_Repairs_Custom_Order = New System.Windows.Forms.Button()
        Me.B_Gold_Selling = New System.Windows.Forms.Button()
        Me.B_Loyalty_Points = New System.Windows.Forms.Button()
        Me.L_BARCODE = New System.Windows.Forms.Label()
        Me.T_Search_Barcode = New System.Windows.Forms.TextBox()
        Me.B_Collection_Remaining_Items = New System.Windows.Forms.Button()
        Me.B_Show_In_Catalog = New System.Windows.Forms.Button()
        Me.L_Total_Spent = New System.Windows.Forms.Label()
        Me.L_Avg_Spent = New System.Windows.Forms.Label()
        Me.B_Suggest_Items = New System.Windows.Forms.Button()
        Me.B_Client_Wishlist = New System.Windows.Forms.Button()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.P_Details.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Scroll.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_NAME
        '
        Me.L_NAME.AutoSize = True
        Me.L_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_NAME.ForeColor = System.Drawing.Color.Black
        Me.L_NAME.Location = New System.Drawing.Point(4, 48)
        Me.L_NAME.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_NAME.Name = "L_NAME"
        Me.L_NAME.Size = New System.Drawing.Size(123, 22)
        Me.L_NAME.TabIndex = 171
        Me.L_NAME.Text = "CLIENT NAME"
        '
        'L_ADDRESS
        '
        Me.L_ADDRESS.AutoSize = True
        Me.L_ADDRESS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_ADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_ADDRESS.ForeColor = System.Drawing.Color.Black
        Me.L_ADDRESS.Location = New System.Drawing.Point(8, 136)
        Me.L_ADDRESS.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_ADDRESS.Name = "L_ADDRESS"
        Me.L_ADDRESS.Size = New System.Drawing.Size(93, 22)
        Me.L_ADDRESS.TabIndex = 172
        Me.L_ADDRESS.Text = "ADDRESS"
        '
        'B_CLIENT_STATEMENT
        '
        Me.B_CLIENT_STATEMENT.BackColor = System.Drawing.Color.Gray
        Me.B_CLIENT_STATEMENT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLIENT_STATEMENT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CLIENT_STATEMENT.FlatAppearance.BorderSize = 0
        Me.B_CLIENT_STATEMENT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLIENT_STATEMENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_CLIENT_STATEMENT.ForeColor = System.Drawing.Color.White
        Me.B_CLIENT_STATEMENT.Location = New System.Drawing.Point(929, 22)
        Me.B_CLIENT_STATEMENT.Name = "B_CLIENT_STATEMENT"
        Me.B_CLIENT_STATEMENT.Size = New System.Drawing.Size(155, 48)
        Me.B_CLIENT_STATEMENT.TabIndex = 1995
        Me.B_CLIENT_STATEMENT.Text = "CLIENT STATEMENT"
        Me.B_CLIENT_STATEMENT.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(396, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 1991
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(395, 33)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(111, 26)
        Me.DTP_From.TabIndex = 1990
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(514, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.TabIndex = 1993
        Me.Label2.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(513, 33)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(111, 26)
        Me.DTP_TO.TabIndex = 1992
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(377, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(12, 970)
        Me.Panel1.TabIndex = 1996
        '
        'L_Last_Transaction
        '
        Me.L_Last_Transaction.AutoSize = True
        Me.L_Last_Transaction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Last_Transaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Last_Transaction.ForeColor = System.Drawing.Color.Black
        Me.L_Last_Transaction.Location = New System.Drawing.Point(8, 264)
        Me.L_Last_Transaction.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Last_Transaction.Name = "L_Last_Transaction"
        Me.L_Last_Transaction.Size = New System.Drawing.Size(226, 22)
        Me.L_Last_Transaction.TabIndex = 1997
        Me.L_Last_Transaction.Text = "LAST TRANSACTION DATE"
        '
        'B_SALES_DETAILS
        '
        Me.B_SALES_DETAILS.BackColor = System.Drawing.Color.Gray
        Me.B_SALES_DETAILS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SALES_DETAILS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_SALES_DETAILS.FlatAppearance.BorderSize = 0
        Me.B_SALES_DETAILS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SALES_DETAILS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_SALES_DETAILS.ForeColor = System.Drawing.Color.White
        Me.B_SALES_DETAILS.Location = New System.Drawing.Point(640, 22)
        Me.B_SALES_DETAILS.Name = "B_SALES_DETAILS"
        Me.B_SALES_DETAILS.Size = New System.Drawing.Size(134, 48)
        Me.B_SALES_DETAILS.TabIndex = 18784
        Me.B_SALES_DETAILS.Text = "SALES DETAILS"
        Me.B_SALES_DETAILS.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(2, 952)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(380, 18)
        Me.Panel2.TabIndex = 1997
        '
        'L_Remarks
        '
        Me.L_Remarks.AutoSize = True
        Me.L_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Remarks.ForeColor = System.Drawing.Color.Black
        Me.L_Remarks.Location = New System.Drawing.Point(7, 293)
        Me.L_Remarks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Remarks.Name = "L_Remarks"
        Me.L_Remarks.Size = New System.Drawing.Size(276, 22)
        Me.L_Remarks.TabIndex = 18789
        Me.L_Remarks.Text = "Remarks (Double Click To Enlarge)"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(255, 9)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.RowTemplate.Height = 24
        Me.DG_TEMP.Size = New System.Drawing.Size(22, 22)
        Me.DG_TEMP.TabIndex = 18790
        Me.DG_TEMP.Visible = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeight = 29
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(399, 137)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 90
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1011, 325)
        Me.DG.TabIndex = 18795
        '
        'Column1
        '
        Me.Column1.HeaderText = "Double Click"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 92
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1236, 478)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(136, 48)
        Me.Button5.TabIndex = 18796
        Me.Button5.Text = "CLOSE"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'CB_EXCLUDE
        '
        Me.CB_EXCLUDE.BackColor = System.Drawing.Color.Gray
        Me.CB_EXCLUDE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_EXCLUDE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_EXCLUDE.ForeColor = System.Drawing.Color.White
        Me.CB_EXCLUDE.Location = New System.Drawing.Point(395, 83)
        Me.CB_EXCLUDE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_EXCLUDE.Name = "CB_EXCLUDE"
        Me.CB_EXCLUDE.Size = New System.Drawing.Size(229, 47)
        Me.CB_EXCLUDE.TabIndex = 18797
        Me.CB_EXCLUDE.Text = "EXCLUDE HIDDEN TRANSACTIONS"
        Me.CB_EXCLUDE.UseVisualStyleBackColor = False
        '
        'B_Sales_Summary
        '
        Me.B_Sales_Summary.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Summary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Summary.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Sales_Summary.FlatAppearance.BorderSize = 0
        Me.B_Sales_Summary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Summary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Sales_Summary.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Summary.Location = New System.Drawing.Point(784, 81)
        Me.B_Sales_Summary.Name = "B_Sales_Summary"
        Me.B_Sales_Summary.Size = New System.Drawing.Size(136, 48)
        Me.B_Sales_Summary.TabIndex = 18798
        Me.B_Sales_Summary.Text = "SALES SUMMARY"
        Me.B_Sales_Summary.UseVisualStyleBackColor = False
        '
        'B_CHANGE_CLIENT
        '
        Me.B_CHANGE_CLIENT.BackColor = System.Drawing.Color.Gray
        Me.B_CHANGE_CLIENT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CHANGE_CLIENT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CHANGE_CLIENT.FlatAppearance.BorderSize = 0
        Me.B_CHANGE_CLIENT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CHANGE_CLIENT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_CHANGE_CLIENT.ForeColor = System.Drawing.Color.White
        Me.B_CHANGE_CLIENT.Location = New System.Drawing.Point(200, 2)
        Me.B_CHANGE_CLIENT.Name = "B_CHANGE_CLIENT"
        Me.B_CHANGE_CLIENT.Size = New System.Drawing.Size(145, 29)
        Me.B_CHANGE_CLIENT.TabIndex = 18799
        Me.B_CHANGE_CLIENT.Text = "CHANGE CLIENT"
        Me.B_CHANGE_CLIENT.UseVisualStyleBackColor = False
        '
        'B_REFRESH
        '
        Me.B_REFRESH.BackColor = System.Drawing.Color.Gray
        Me.B_REFRESH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_REFRESH.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_REFRESH.FlatAppearance.BorderSize = 0
        Me.B_REFRESH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_REFRESH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_REFRESH.ForeColor = System.Drawing.Color.White
        Me.B_REFRESH.Location = New System.Drawing.Point(27, 2)
        Me.B_REFRESH.Name = "B_REFRESH"
        Me.B_REFRESH.Size = New System.Drawing.Size(134, 29)
        Me.B_REFRESH.TabIndex = 18800
        Me.B_REFRESH.Text = "REFRESH"
        Me.B_REFRESH.UseVisualStyleBackColor = False
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockWindowTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BB_Pending_Sales, Me.BB_Valuation, Me.BB_Updae_Client_Details, Me.BB_Sales, Me.BB_Repair, Me.BB_Remodel, Me.BB_Sales_Return, Me.BB_RV, Me.BB_Cash_Refund, Me.BB_Cancel_Transaction, Me.BarSubItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BB_OTHER_ITEM, Me.BB_Revoke_Repair, Me.BB_Cancel_Transaction1, Me.BB_Cash_Refund1, Me.BB_Revoke_Client_Invoice, Me.BarButtonItem4, Me.BB_Send_SMS})
        Me.BarManager1.MaxItemId = 21
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1598, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 995)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1598, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 995)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1598, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 995)
        '
        'BB_Pending_Sales
        '
        Me.BB_Pending_Sales.Caption = "Pending Sales"
        Me.BB_Pending_Sales.Id = 0
        Me.BB_Pending_Sales.ItemAppearance.Disabled.BackColor = System.Drawing.Color.Gray
        Me.BB_Pending_Sales.ItemAppearance.Disabled.Options.UseBackColor = True
        Me.BB_Pending_Sales.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Pending_Sales.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Pending_Sales.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Pending_Sales.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Pending_Sales.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Pending_Sales.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BB_Pending_Sales.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Pending_Sales.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Pending_Sales.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Pending_Sales.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Pending_Sales.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Pending_Sales.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Pending_Sales.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Pending_Sales.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Pending_Sales.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Pending_Sales.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Pending_Sales.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Pending_Sales.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Pending_Sales.Name = "BB_Pending_Sales"
        '
        'BB_Valuation
        '
        Me.BB_Valuation.Caption = "Valuation"
        Me.BB_Valuation.Id = 1
        Me.BB_Valuation.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Valuation.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Valuation.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Valuation.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Valuation.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Valuation.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Valuation.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Valuation.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Valuation.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Valuation.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Valuation.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Valuation.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Valuation.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Valuation.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Valuation.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Valuation.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Valuation.Name = "BB_Valuation"
        '
        'BB_Updae_Client_Details
        '
        Me.BB_Updae_Client_Details.Caption = "Client Profile"
        Me.BB_Updae_Client_Details.Id = 2
        Me.BB_Updae_Client_Details.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Updae_Client_Details.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Updae_Client_Details.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Updae_Client_Details.Name = "BB_Updae_Client_Details"
        '
        'BB_Sales
        '
        Me.BB_Sales.Caption = "Sales"
        Me.BB_Sales.Id = 3
        Me.BB_Sales.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Sales.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Sales.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Sales.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Sales.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Sales.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Sales.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Sales.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Sales.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Sales.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Sales.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Sales.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Sales.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Sales.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Sales.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Sales.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Sales.Name = "BB_Sales"
        '
        'BB_Repair
        '
        Me.BB_Repair.Caption = "Repair"
        Me.BB_Repair.Id = 4
        Me.BB_Repair.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Repair.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Repair.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Repair.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Repair.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Repair.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Repair.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Repair.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Repair.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Repair.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Repair.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Repair.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Repair.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Repair.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Repair.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Repair.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Repair.Name = "BB_Repair"
        '
        'BB_Remodel
        '
        Me.BB_Remodel.Caption = "Remodel"
        Me.BB_Remodel.Id = 5
        Me.BB_Remodel.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Remodel.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Remodel.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Remodel.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Remodel.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Remodel.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Remodel.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Remodel.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Remodel.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Remodel.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Remodel.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Remodel.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Remodel.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Remodel.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Remodel.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Remodel.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Remodel.Name = "BB_Remodel"
        '
        'BB_Sales_Return
        '
        Me.BB_Sales_Return.Caption = "Sales Return"
        Me.BB_Sales_Return.Id = 6
        Me.BB_Sales_Return.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Sales_Return.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Sales_Return.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Sales_Return.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Sales_Return.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Sales_Return.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Sales_Return.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Sales_Return.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Sales_Return.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Sales_Return.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Sales_Return.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Sales_Return.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Sales_Return.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Sales_Return.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Sales_Return.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Sales_Return.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Sales_Return.Name = "BB_Sales_Return"
        '
        'BB_RV
        '
        Me.BB_RV.Caption = "Payment  Deposit"
        Me.BB_RV.Id = 7
        Me.BB_RV.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_RV.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_RV.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_RV.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_RV.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_RV.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BB_RV.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_RV.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_RV.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_RV.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_RV.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_RV.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_RV.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_RV.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_RV.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_RV.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_RV.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_RV.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_RV.Name = "BB_RV"
        '
        'BB_Cash_Refund
        '
        Me.BB_Cash_Refund.Caption = "Cash Refund"
        Me.BB_Cash_Refund.Id = 8
        Me.BB_Cash_Refund.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Cash_Refund.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Cash_Refund.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Cash_Refund.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Cash_Refund.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BB_Cash_Refund.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Cash_Refund.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Cash_Refund.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Cash_Refund.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Cash_Refund.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Cash_Refund.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Cash_Refund.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Cash_Refund.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Cash_Refund.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Cash_Refund.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Cash_Refund.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Cash_Refund.Name = "BB_Cash_Refund"
        '
        'BB_Cancel_Transaction
        '
        Me.BB_Cancel_Transaction.Caption = "Cancel Transaction"
        Me.BB_Cancel_Transaction.Id = 9
        Me.BB_Cancel_Transaction.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Cancel_Transaction.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Cancel_Transaction.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Cancel_Transaction.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Cancel_Transaction.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Cancel_Transaction.Name = "BB_Cancel_Transaction"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "TEST"
        Me.BarSubItem1.Id = 10
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Revoke Repair Remodel"
        Me.BarButtonItem1.Id = 11
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Cancel Payment"
        Me.BarButtonItem2.Id = 12
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "BarButtonItem3"
        Me.BarButtonItem3.Id = 13
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BB_OTHER_ITEM
        '
        Me.BB_OTHER_ITEM.Caption = "NEXT"
        Me.BB_OTHER_ITEM.Id = 14
        Me.BB_OTHER_ITEM.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_OTHER_ITEM.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_OTHER_ITEM.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_OTHER_ITEM.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_OTHER_ITEM.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_OTHER_ITEM.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Revoke_Repair), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Cancel_Transaction1), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Cash_Refund1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.BB_OTHER_ITEM.Name = "BB_OTHER_ITEM"
        '
        'BB_Revoke_Repair
        '
        Me.BB_Revoke_Repair.Caption = "Revoke Repair Remodel"
        Me.BB_Revoke_Repair.Id = 15
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Revoke_Repair.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Revoke_Repair.Name = "BB_Revoke_Repair"
        '
        'BB_Cancel_Transaction1
        '
        Me.BB_Cancel_Transaction1.Caption = "Cancel Transaction"
        Me.BB_Cancel_Transaction1.Id = 16
        Me.BB_Cancel_Transaction1.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BB_Cancel_Transaction1.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Cancel_Transaction1.ItemAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Cancel_Transaction1.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Cancel_Transaction1.ItemAppearance.Hovered.Options.UseFont = True
        Me.BB_Cancel_Transaction1.ItemAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Cancel_Transaction1.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Cancel_Transaction1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Cancel_Transaction1.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Cancel_Transaction1.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Cancel_Transaction1.ItemAppearance.Normal.Options.UseFont = True
        Me.BB_Cancel_Transaction1.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Cancel_Transaction1.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Cancel_Transaction1.Name = "BB_Cancel_Transaction1"
        '
        'BB_Cash_Refund1
        '
        Me.BB_Cash_Refund1.Caption = "Cash Refund"
        Me.BB_Cash_Refund1.Id = 17
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Cash_Refund1.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Cash_Refund1.Name = "BB_Cash_Refund1"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Revoke Client Invoice"
        Me.BarButtonItem4.Id = 19
        Me.BarButtonItem4.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BarButtonItem4.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem4.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.White
        Me.BarButtonItem4.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BarButtonItem4.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BarButtonItem4.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem4.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BB_Revoke_Client_Invoice
        '
        Me.BB_Revoke_Client_Invoice.Caption = "Revoke Client Invoice"
        Me.BB_Revoke_Client_Invoice.Id = 18
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Hovered.Options.UseForeColor = True
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Revoke_Client_Invoice.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Revoke_Client_Invoice.Name = "BB_Revoke_Client_Invoice"
        '
        'BB_Send_SMS
        '
        Me.BB_Send_SMS.Caption = "Send SMS"
        Me.BB_Send_SMS.Id = 20
        Me.BB_Send_SMS.ItemAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Send_SMS.ItemAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Send_SMS.ItemAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Send_SMS.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Gray
        Me.BB_Send_SMS.ItemAppearance.Normal.Options.UseBackColor = True
        Me.BB_Send_SMS.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.BB_Send_SMS.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BB_Send_SMS.ItemInMenuAppearance.Hovered.Options.UseBackColor = True
        Me.BB_Send_SMS.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Gray
        Me.BB_Send_SMS.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BB_Send_SMS.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BB_Send_SMS.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BB_Send_SMS.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BB_Send_SMS.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BB_Send_SMS.Name = "BB_Send_SMS"
        '
        'RadialMenu1
        '
        Me.RadialMenu1.BackColor = System.Drawing.Color.White
        Me.RadialMenu1.BorderColor = System.Drawing.Color.Silver
        Me.RadialMenu1.ButtonBorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.RadialMenu1.ButtonRadius = 25
        Me.RadialMenu1.CloseOnOuterMouseClick = False
        Me.RadialMenu1.CollapseOnOuterMouseClick = False
        Me.RadialMenu1.Glyph = CType(resources.GetObject("RadialMenu1.Glyph"), System.Drawing.Image)
        Me.RadialMenu1.InnerRadius = 35
        Me.RadialMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Pending_Sales), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Updae_Client_Details), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_RV), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Valuation), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Repair), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Remodel), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Sales), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Sales_Return), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_Send_SMS), New DevExpress.XtraBars.LinkPersistInfo(Me.BB_OTHER_ITEM)})
        Me.RadialMenu1.Manager = Me.BarManager1
        Me.RadialMenu1.MenuColor = System.Drawing.Color.Gray
        Me.RadialMenu1.MenuRadius = 190
        Me.RadialMenu1.Name = "RadialMenu1"
        Me.RadialMenu1.PaintStyle = DevExpress.XtraBars.Ribbon.PaintStyle.[Default]
        Me.RadialMenu1.SubMenuHoverColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(18, Byte), Integer))
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(2, 361)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(370, 468)
        Me.Panel3.TabIndex = 18810
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(55, 236)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 20)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "CLICK TO VIEW YOUR OPTIONS"
        '
        'P_Details
        '
        Me.P_Details.Controls.Add(Me.T_Remarks)
        Me.P_Details.Controls.Add(Me.t_description)
        Me.P_Details.Controls.Add(Me.Label4)
        Me.P_Details.Controls.Add(Me.T_PRICE)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_BARCODE)
        Me.P_Details.Controls.Add(Me.Label43)
        Me.P_Details.Location = New System.Drawing.Point(395, 553)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1135, 442)
        Me.P_Details.TabIndex = 18815
        Me.P_Details.Visible = False
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(19, 154)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(485, 232)
        Me.T_Remarks.TabIndex = 18770
        '
        't_description
        '
        Me.t_description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.t_description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.t_description.ForeColor = System.Drawing.Color.Black
        Me.t_description.Location = New System.Drawing.Point(134, 107)
        Me.t_description.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.t_description.Name = "t_description"
        Me.t_description.Size = New System.Drawing.Size(336, 26)
        Me.t_description.TabIndex = 18768
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 109)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 20)
        Me.Label4.TabIndex = 18769
        Me.Label4.Text = "DESCRIP"
        '
        'T_PRICE
        '
        Me.T_PRICE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PRICE.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE.Location = New System.Drawing.Point(134, 64)
        Me.T_PRICE.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.T_PRICE.Name = "T_PRICE"
        Me.T_PRICE.Size = New System.Drawing.Size(336, 26)
        Me.T_PRICE.TabIndex = 18766
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(15, 66)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 20)
        Me.Label3.TabIndex = 18767
        Me.Label3.Text = "PRICE"
        '
        'T_BARCODE
        '
        Me.T_BARCODE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_BARCODE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_BARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_BARCODE.ForeColor = System.Drawing.Color.Black
        Me.T_BARCODE.Location = New System.Drawing.Point(134, 25)
        Me.T_BARCODE.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.T_BARCODE.Name = "T_BARCODE"
        Me.T_BARCODE.Size = New System.Drawing.Size(336, 26)
        Me.T_BARCODE.TabIndex = 18764
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(15, 27)
        Me.Label43.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(93, 20)
        Me.Label43.TabIndex = 18765
        Me.Label43.Text = "BARCODE"
        '
        'DG_Details
        '
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Details.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.DG_Details.Location = New System.Drawing.Point(395, 542)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 45
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1084, 267)
        Me.DG_Details.TabIndex = 18826
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1419, 161)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(167, 107)
        Me.PB_Gallery1.TabIndex = 18763
        Me.PB_Gallery1.TabStop = False
        '
        'P_Scroll
        '
        Me.P_Scroll.BackColor = System.Drawing.Color.Transparent
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Up)
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Down)
        Me.P_Scroll.Location = New System.Drawing.Point(1452, 275)
        Me.P_Scroll.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.P_Scroll.Name = "P_Scroll"
        Me.P_Scroll.Size = New System.Drawing.Size(97, 189)
        Me.P_Scroll.TabIndex = 18816
        '
        'BP_Scroll_Up
        '
        Me.BP_Scroll_Up.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Up.BackgroundImage = My.Resources.Resources.Up_239
        Me.BP_Scroll_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Up.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Up.ForeColor = System.Drawing.Color.Black
        Me.BP_Scroll_Up.Location = New System.Drawing.Point(6, 4)
        Me.BP_Scroll_Up.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.BP_Scroll_Up.Name = "BP_Scroll_Up"
        Me.BP_Scroll_Up.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Up.TabIndex = 18692
        Me.BP_Scroll_Up.UseVisualStyleBackColor = False
        '
        'BP_Scroll_Down
        '
        Me.BP_Scroll_Down.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Down.BackgroundImage = My.Resources.Resources.Down_238
        Me.BP_Scroll_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Down.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Down.ForeColor = System.Drawing.Color.Black
        Me.BP_Scroll_Down.Location = New System.Drawing.Point(6, 102)
        Me.BP_Scroll_Down.Margin = New System.Windows.Forms.Padding(6, 4, 6, 4)
        Me.BP_Scroll_Down.Name = "BP_Scroll_Down"
        Me.BP_Scroll_Down.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Down.TabIndex = 18693
        Me.BP_Scroll_Down.UseVisualStyleBackColor = False
        '
        'B_Repairs_Custom_Order
        '
        Me.B_Repairs_Custom_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Repairs_Custom_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Repairs_Custom_Order.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Repairs_Custom_Order.FlatAppearance.BorderSize = 0
        Me.B_Repairs_Custom_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Repairs_Custom_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Repairs_Custom_Order.ForeColor = System.Drawing.Color.White
        Me.B_Repairs_Custom_Order.Location = New System.Drawing.Point(929, 83)
        Me.B_Repairs_Custom_Order.Name = "B_Repairs_Custom_Order"
        Me.B_Repairs_Custom_Order.Size = New System.Drawing.Size(155, 48)
        Me.B_Repairs_Custom_Order.TabIndex = 18821
        Me.B_Repairs_Custom_Order.Text = "REPAIRS / CUSTOM ORDERS"
        Me.B_Repairs_Custom_Order.UseVisualStyleBackColor = False
        '
        'B_Gold_Selling
        '
        Me.B_Gold_Selling.BackColor = System.Drawing.Color.Gray
        Me.B_Gold_Selling.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Gold_Selling.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Gold_Selling.FlatAppearance.BorderSize = 0
        Me.B_Gold_Selling.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Gold_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Gold_Selling.ForeColor = System.Drawing.Color.White
        Me.B_Gold_Selling.Location = New System.Drawing.Point(640, 81)
        Me.B_Gold_Selling.Name = "B_Gold_Selling"
        Me.B_Gold_Selling.Size = New System.Drawing.Size(134, 48)
        Me.B_Gold_Selling.TabIndex = 18831
        Me.B_Gold_Selling.Text = "GOLD SELLING"
        Me.B_Gold_Selling.UseVisualStyleBackColor = False
        '
        'B_Loyalty_Points
        '
        Me.B_Loyalty_Points.BackColor = System.Drawing.Color.Gray
        Me.B_Loyalty_Points.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Loyalty_Points.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Loyalty_Points.FlatAppearance.BorderSize = 0
        Me.B_Loyalty_Points.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Loyalty_Points.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Loyalty_Points.ForeColor = System.Drawing.Color.White
        Me.B_Loyalty_Points.Location = New System.Drawing.Point(1094, 22)
        Me.B_Loyalty_Points.Name = "B_Loyalty_Points"
        Me.B_Loyalty_Points.Size = New System.Drawing.Size(136, 48)
        Me.B_Loyalty_Points.TabIndex = 18836
        Me.B_Loyalty_Points.Text = "Loyalty Points History"
        Me.B_Loyalty_Points.UseVisualStyleBackColor = False
        '
        'L_BARCODE
        '
        Me.L_BARCODE.AutoSize = True
        Me.L_BARCODE.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_BARCODE.ForeColor = System.Drawing.Color.Black
        Me.L_BARCODE.Location = New System.Drawing.Point(781, 22)
        Me.L_BARCODE.Name = "L_BARCODE"
        Me.L_BARCODE.Size = New System.Drawing.Size(97, 16)
        Me.L_BARCODE.TabIndex = 18842
        Me.L_BARCODE.Text = "Filter Barcode"
        '
        'T_Search_Barcode
        '
        Me.T_Search_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Search_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Search_Barcode.Font = New System.Drawing.Font("Arial", 7.8!)
        Me.T_Search_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Search_Barcode.Location = New System.Drawing.Point(784, 44)
        Me.T_Search_Barcode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Search_Barcode.Name = "T_Search_Barcode"
        Me.T_Search_Barcode.Size = New System.Drawing.Size(136, 22)
        Me.T_Search_Barcode.TabIndex = 18841
        '
        'B_Collection_Remaining_Items
        '
        Me.B_Collection_Remaining_Items.BackColor = System.Drawing.Color.Gray
        Me.B_Collection_Remaining_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Collection_Remaining_Items.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Collection_Remaining_Items.FlatAppearance.BorderSize = 0
        Me.B_Collection_Remaining_Items.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Collection_Remaining_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Collection_Remaining_Items.ForeColor = System.Drawing.Color.White
        Me.B_Collection_Remaining_Items.Location = New System.Drawing.Point(1094, 83)
        Me.B_Collection_Remaining_Items.Name = "B_Collection_Remaining_Items"
        Me.B_Collection_Remaining_Items.Size = New System.Drawing.Size(136, 48)
        Me.B_Collection_Remaining_Items.TabIndex = 18847
        Me.B_Collection_Remaining_Items.Text = "Collection Remaining Items"
        Me.B_Collection_Remaining_Items.UseVisualStyleBackColor = False
        '
        'B_Show_In_Catalog
        '
        Me.B_Show_In_Catalog.BackColor = System.Drawing.Color.Gray
        Me.B_Show_In_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Show_In_Catalog.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Show_In_Catalog.FlatAppearance.BorderSize = 0
        Me.B_Show_In_Catalog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Show_In_Catalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Show_In_Catalog.ForeColor = System.Drawing.Color.White
        Me.B_Show_In_Catalog.Location = New System.Drawing.Point(1430, 48)
        Me.B_Show_In_Catalog.Name = "B_Show_In_Catalog"
        Me.B_Show_In_Catalog.Size = New System.Drawing.Size(136, 48)
        Me.B_Show_In_Catalog.TabIndex = 18848
        Me.B_Show_In_Catalog.Text = "Show In Catalog"
        Me.B_Show_In_Catalog.UseVisualStyleBackColor = False
        '
        'L_Total_Spent
        '
        Me.L_Total_Spent.AutoSize = True
        Me.L_Total_Spent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Total_Spent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Spent.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Spent.Location = New System.Drawing.Point(8, 208)
        Me.L_Total_Spent.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_Spent.Name = "L_Total_Spent"
        Me.L_Total_Spent.Size = New System.Drawing.Size(116, 22)
        Me.L_Total_Spent.TabIndex = 18853
        Me.L_Total_Spent.Text = "Amount Spent"
        '
        'L_Avg_Spent
        '
        Me.L_Avg_Spent.AutoSize = True
        Me.L_Avg_Spent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Avg_Spent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Avg_Spent.ForeColor = System.Drawing.Color.Black
        Me.L_Avg_Spent.Location = New System.Drawing.Point(8, 234)
        Me.L_Avg_Spent.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Avg_Spent.Name = "L_Avg_Spent"
        Me.L_Avg_Spent.Size = New System.Drawing.Size(182, 22)
        Me.L_Avg_Spent.TabIndex = 18854
        Me.L_Avg_Spent.Text = "Average Amount Spent"
        '
        'B_Suggest_Items
        '
        Me.B_Suggest_Items.BackColor = System.Drawing.Color.Gray
        Me.B_Suggest_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Suggest_Items.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Suggest_Items.FlatAppearance.BorderSize = 0
        Me.B_Suggest_Items.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Suggest_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Suggest_Items.ForeColor = System.Drawing.Color.White
        Me.B_Suggest_Items.Location = New System.Drawing.Point(1236, 22)
        Me.B_Suggest_Items.Name = "B_Suggest_Items"
        Me.B_Suggest_Items.Size = New System.Drawing.Size(136, 48)
        Me.B_Suggest_Items.TabIndex = 18859
        Me.B_Suggest_Items.Text = "Suggested Price Matching Items"
        Me.B_Suggest_Items.UseVisualStyleBackColor = False
        '
        'B_Client_Wishlist
        '
        Me.B_Client_Wishlist.BackColor = System.Drawing.Color.Gray
        Me.B_Client_Wishlist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Client_Wishlist.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Client_Wishlist.FlatAppearance.BorderSize = 0
        Me.B_Client_Wishlist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Client_Wishlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Client_Wishlist.ForeColor = System.Drawing.Color.White
        Me.B_Client_Wishlist.Location = New System.Drawing.Point(1236, 83)
        Me.B_Client_Wishlist.Name = "B_Client_Wishlist"
        Me.B_Client_Wishlist.Size = New System.Drawing.Size(136, 47)
        Me.B_Client_Wishlist.TabIndex = 18864
        Me.B_Client_Wishlist.Text = "Client Wishlist"
        Me.B_Client_Wishlist.UseVisualStyleBackColor = False
        '
        'Frm_Customer_360
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1619, 749)
        Me.Controls.Add(Me.B_Client_Wishlist)
        Me.Controls.Add(Me.B_Suggest_Items)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.L_Avg_Spent)
        Me.Controls.Add(Me.L_Total_Spent)
        Me.Controls.Add(Me.B_Show_In_Catalog)
        Me.Controls.Add(Me.B_Collection_Remaining_Items)
        Me.Controls.Add(Me.L_BARCODE)
        Me.Controls.Add(Me.T_Search_Barcode)
        Me.Controls.Add(Me.B_Loyalty_Points)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.B_Gold_Selling)
        Me.Controls.Add(Me.B_Repairs_Custom_Order)
        Me.Controls.Add(Me.P_Scroll)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.B_REFRESH)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.B_CHANGE_CLIENT)
        Me.Controls.Add(Me.B_Sales_Summary)
        Me.Controls.Add(Me.CB_EXCLUDE)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.L_Remarks)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.B_SALES_DETAILS)
        Me.Controls.Add(Me.L_Last_Transaction)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.B_CLIENT_STATEMENT)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.L_ADDRESS)
        Me.Controls.Add(Me.L_NAME)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Customer_360"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client 360 Degrees View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Scroll.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
