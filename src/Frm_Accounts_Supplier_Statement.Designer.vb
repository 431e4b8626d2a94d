<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Accounts_Supplier_Statement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Supplier_Statement))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_NAME = New System.Windows.Forms.TextBox()
        Me.T_Account_Gold = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Account = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Balance_g = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Total_Credit_g = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Total_Debit_g = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_Balance = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Total_Credit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_Debit = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_END_DAY = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.B_Search_18K = New System.Windows.Forms.Button()
        Me.B_Search_21K = New System.Windows.Forms.Button()
        Me.CB_EXCLUDE = New System.Windows.Forms.CheckBox()
        Me.B_Hide_Row = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(4, 130)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1413, 457)
        Me.DG.TabIndex = 619
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column1.Width = 90
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(997, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 608
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(995, 32)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(140, 26)
        Me.DTP_From.TabIndex = 607
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1156, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 20)
        Me.Label2.TabIndex = 610
        Me.Label2.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(1160, 29)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(220, 26)
        Me.DTP_TO.TabIndex = 609
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 68)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 20)
        Me.Label10.TabIndex = 605
        Me.Label10.Text = "SUPPLIER ID"
        '
        'T_S_ID
        '
        Me.T_S_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_ID.Location = New System.Drawing.Point(8, 94)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(5)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(223, 26)
        Me.T_S_ID.TabIndex = 604
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(287, 68)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 20)
        Me.Label7.TabIndex = 603
        Me.Label7.Text = "NAME"
        '
        'T_NAME
        '
        Me.T_NAME.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NAME.ForeColor = System.Drawing.Color.Black
        Me.T_NAME.Location = New System.Drawing.Point(287, 94)
        Me.T_NAME.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.T_NAME.Name = "T_NAME"
        Me.T_NAME.Size = New System.Drawing.Size(429, 26)
        Me.T_NAME.TabIndex = 602
        '
        'T_Account_Gold
        '
        Me.T_Account_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Account_Gold.Location = New System.Drawing.Point(287, 32)
        Me.T_Account_Gold.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Account_Gold.Name = "T_Account_Gold"
        Me.T_Account_Gold.Size = New System.Drawing.Size(224, 26)
        Me.T_Account_Gold.TabIndex = 624
        Me.T_Account_Gold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(287, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(245, 20)
        Me.Label6.TabIndex = 623
        Me.Label6.Text = "ACCOUNT BALANCE GOLD"
        '
        'T_Account
        '
        Me.T_Account.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account.ForeColor = System.Drawing.Color.Black
        Me.T_Account.Location = New System.Drawing.Point(8, 33)
        Me.T_Account.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Account.Name = "T_Account"
        Me.T_Account.Size = New System.Drawing.Size(224, 26)
        Me.T_Account.TabIndex = 622
        Me.T_Account.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 20)
        Me.Label1.TabIndex = 621
        Me.Label1.Text = "ACCOUNT BALANCE"
        '
        'T_Total_Balance_g
        '
        Me.T_Total_Balance_g.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Balance_g.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Balance_g.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Balance_g.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Balance_g.Location = New System.Drawing.Point(496, 745)
        Me.T_Total_Balance_g.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Total_Balance_g.Name = "T_Total_Balance_g"
        Me.T_Total_Balance_g.Size = New System.Drawing.Size(247, 26)
        Me.T_Total_Balance_g.TabIndex = 636
        Me.T_Total_Balance_g.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Balance_g.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(496, 719)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(188, 20)
        Me.Label8.TabIndex = 635
        Me.Label8.Text = "TOTAL BALANCE (g)"
        Me.Label8.Visible = False
        '
        'T_Total_Credit_g
        '
        Me.T_Total_Credit_g.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Credit_g.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Credit_g.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Credit_g.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Credit_g.Location = New System.Drawing.Point(248, 745)
        Me.T_Total_Credit_g.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Total_Credit_g.Name = "T_Total_Credit_g"
        Me.T_Total_Credit_g.Size = New System.Drawing.Size(211, 26)
        Me.T_Total_Credit_g.TabIndex = 634
        Me.T_Total_Credit_g.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Credit_g.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(248, 719)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(168, 20)
        Me.Label9.TabIndex = 633
        Me.Label9.Text = "TOTAL CREDIT (g)"
        Me.Label9.Visible = False
        '
        'T_Total_Debit_g
        '
        Me.T_Total_Debit_g.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Debit_g.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Debit_g.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Debit_g.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Debit_g.Location = New System.Drawing.Point(17, 745)
        Me.T_Total_Debit_g.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Total_Debit_g.Name = "T_Total_Debit_g"
        Me.T_Total_Debit_g.Size = New System.Drawing.Size(204, 26)
        Me.T_Total_Debit_g.TabIndex = 632
        Me.T_Total_Debit_g.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Debit_g.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(17, 719)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(155, 20)
        Me.Label11.TabIndex = 631
        Me.Label11.Text = "TOTAL DEBIT (g)"
        Me.Label11.Visible = False
        '
        'T_Total_Balance
        '
        Me.T_Total_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Balance.Location = New System.Drawing.Point(496, 651)
        Me.T_Total_Balance.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Total_Balance.Name = "T_Total_Balance"
        Me.T_Total_Balance.Size = New System.Drawing.Size(247, 26)
        Me.T_Total_Balance.TabIndex = 630
        Me.T_Total_Balance.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Balance.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(496, 626)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(161, 20)
        Me.Label5.TabIndex = 629
        Me.Label5.Text = "TOTAL BALANCE "
        Me.Label5.Visible = False
        '
        'T_Total_Credit
        '
        Me.T_Total_Credit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Credit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Credit.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Credit.Location = New System.Drawing.Point(248, 651)
        Me.T_Total_Credit.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Total_Credit.Name = "T_Total_Credit"
        Me.T_Total_Credit.Size = New System.Drawing.Size(211, 26)
        Me.T_Total_Credit.TabIndex = 628
        Me.T_Total_Credit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Credit.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(248, 626)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(141, 20)
        Me.Label4.TabIndex = 627
        Me.Label4.Text = "TOTAL CREDIT "
        Me.Label4.Visible = False
        '
        'T_Total_Debit
        '
        Me.T_Total_Debit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Debit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Debit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Debit.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Debit.Location = New System.Drawing.Point(17, 651)
        Me.T_Total_Debit.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Total_Debit.Name = "T_Total_Debit"
        Me.T_Total_Debit.Size = New System.Drawing.Size(204, 26)
        Me.T_Total_Debit.TabIndex = 626
        Me.T_Total_Debit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Debit.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(17, 626)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 20)
        Me.Label3.TabIndex = 625
        Me.Label3.Text = "TOTAL DEBIT "
        Me.Label3.Visible = False
        '
        'B_END_DAY
        '
        Me.B_END_DAY.BackColor = System.Drawing.Color.Gray
        Me.B_END_DAY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_END_DAY.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_END_DAY.FlatAppearance.BorderSize = 0
        Me.B_END_DAY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_END_DAY.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_END_DAY.ForeColor = System.Drawing.Color.White
        Me.B_END_DAY.Location = New System.Drawing.Point(988, 626)
        Me.B_END_DAY.Margin = New System.Windows.Forms.Padding(4)
        Me.B_END_DAY.Name = "B_END_DAY"
        Me.B_END_DAY.Size = New System.Drawing.Size(204, 50)
        Me.B_END_DAY.TabIndex = 2016
        Me.B_END_DAY.Text = "PRINT A4"
        Me.B_END_DAY.UseVisualStyleBackColor = False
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
        Me.Button1.Location = New System.Drawing.Point(988, 704)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(204, 50)
        Me.Button1.TabIndex = 2017
        Me.Button1.Text = "PRINT RECEIPT"
        Me.Button1.UseVisualStyleBackColor = False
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
        Me.Button3.Location = New System.Drawing.Point(1441, 704)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(204, 50)
        Me.Button3.TabIndex = 2018
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1213, 69)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(220, 55)
        Me.B_Search.TabIndex = 18655
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'B_Search_18K
        '
        Me.B_Search_18K.BackColor = System.Drawing.Color.Gray
        Me.B_Search_18K.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search_18K.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search_18K.FlatAppearance.BorderSize = 0
        Me.B_Search_18K.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search_18K.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search_18K.ForeColor = System.Drawing.Color.White
        Me.B_Search_18K.Location = New System.Drawing.Point(1441, 1)
        Me.B_Search_18K.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Search_18K.Name = "B_Search_18K"
        Me.B_Search_18K.Size = New System.Drawing.Size(204, 60)
        Me.B_Search_18K.TabIndex = 18654
        Me.B_Search_18K.Text = "SEARCH EQUIV 18K"
        Me.B_Search_18K.UseVisualStyleBackColor = True
        '
        'B_Search_21K
        '
        Me.B_Search_21K.BackColor = System.Drawing.Color.Gray
        Me.B_Search_21K.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search_21K.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search_21K.FlatAppearance.BorderSize = 0
        Me.B_Search_21K.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search_21K.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search_21K.ForeColor = System.Drawing.Color.White
        Me.B_Search_21K.Location = New System.Drawing.Point(1441, 69)
        Me.B_Search_21K.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Search_21K.Name = "B_Search_21K"
        Me.B_Search_21K.Size = New System.Drawing.Size(204, 55)
        Me.B_Search_21K.TabIndex = 18656
        Me.B_Search_21K.Text = "SEARCH EQUIV 21K"
        Me.B_Search_21K.UseVisualStyleBackColor = True
        '
        'CB_EXCLUDE
        '
        Me.CB_EXCLUDE.BackColor = System.Drawing.Color.Gray
        Me.CB_EXCLUDE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_EXCLUDE.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.CB_EXCLUDE.ForeColor = System.Drawing.Color.White
        Me.CB_EXCLUDE.Location = New System.Drawing.Point(988, 70)
        Me.CB_EXCLUDE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_EXCLUDE.Name = "CB_EXCLUDE"
        Me.CB_EXCLUDE.Size = New System.Drawing.Size(220, 55)
        Me.CB_EXCLUDE.TabIndex = 18658
        Me.CB_EXCLUDE.Text = "EXCLUDE HIDDEN TRANSACTIONS"
        Me.CB_EXCLUDE.UseVisualStyleBackColor = False
        '
        'B_Hide_Row
        '
        Me.B_Hide_Row.BackColor = System.Drawing.Color.Gray
        Me.B_Hide_Row.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Hide_Row.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Hide_Row.FlatAppearance.BorderSize = 0
        Me.B_Hide_Row.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Hide_Row.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Hide_Row.ForeColor = System.Drawing.Color.White
        Me.B_Hide_Row.Location = New System.Drawing.Point(1441, 166)
        Me.B_Hide_Row.Name = "B_Hide_Row"
        Me.B_Hide_Row.Size = New System.Drawing.Size(204, 60)
        Me.B_Hide_Row.TabIndex = 18657
        Me.B_Hide_Row.Text = "HIDE TRANSACTION"
        Me.B_Hide_Row.UseVisualStyleBackColor = False
        Me.B_Hide_Row.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(552, 3)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 20)
        Me.Label12.TabIndex = 18660
        Me.Label12.Text = "REMARKS"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(552, 29)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(429, 26)
        Me.T_Remarks.TabIndex = 18659
        '
        'Frm_Accounts_Supplier_Statement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 836)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.CB_EXCLUDE)
        Me.Controls.Add(Me.B_Hide_Row)
        Me.Controls.Add(Me.B_Search_21K)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.B_Search_18K)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_END_DAY)
        Me.Controls.Add(Me.T_Total_Balance_g)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Total_Credit_g)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Total_Debit_g)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T_Total_Balance)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Total_Credit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Total_Debit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Account_Gold)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Account)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_NAME)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Accounts_Supplier_Statement"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts Supplier Statement"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG As Windows.Forms.DataGridView
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents DTP_From As Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents DTP_TO As Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents T_S_ID As Windows.Forms.TextBox
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents T_NAME As Windows.Forms.TextBox
    Friend WithEvents T_Account_Gold As Windows.Forms.TextBox
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents T_Account As Windows.Forms.TextBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents T_Total_Balance_g As Windows.Forms.TextBox
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents T_Total_Credit_g As Windows.Forms.TextBox
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents T_Total_Debit_g As Windows.Forms.TextBox
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents T_Total_Balance As Windows.Forms.TextBox
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents T_Total_Credit As Windows.Forms.TextBox
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents T_Total_Debit As Windows.Forms.TextBox
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents B_END_DAY As Windows.Forms.Button
    Friend WithEvents Button1 As Windows.Forms.Button
    Friend WithEvents Button3 As Windows.Forms.Button
    Friend WithEvents B_Search As Windows.Forms.Button
    Friend WithEvents B_Search_18K As Windows.Forms.Button
    Friend WithEvents B_Search_21K As Windows.Forms.Button
    Friend WithEvents CB_EXCLUDE As Windows.Forms.CheckBox
    Friend WithEvents B_Hide_Row As Windows.Forms.Button
    Friend WithEvents Column1 As Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents T_Remarks As Windows.Forms.TextBox
End Class
