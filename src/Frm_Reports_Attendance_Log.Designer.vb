<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Attendance_Log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Attendance_Log))
        Me.B_Close = New System.Windows.Forms.Button()
        Me.B_Load_User = New System.Windows.Forms.Button()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.CB_Users = New System.Windows.Forms.ComboBox()
        Me.L_User = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.P_Admin = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DTP_CHECKOUT = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_CHECKIN = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.DTP_OPERATION_DAY = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.B_Import = New System.Windows.Forms.Button()
        Me.B_CSV = New System.Windows.Forms.Button()
        Me.T_Directory = New System.Windows.Forms.TextBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.B_Load_All = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Admin.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1182, 819)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(177, 54)
        Me.B_Close.TabIndex = 2034
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'B_Load_User
        '
        Me.B_Load_User.BackColor = System.Drawing.Color.Gray
        Me.B_Load_User.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_User.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_User.FlatAppearance.BorderSize = 0
        Me.B_Load_User.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_User.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_User.ForeColor = System.Drawing.Color.White
        Me.B_Load_User.Location = New System.Drawing.Point(700, 30)
        Me.B_Load_User.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_User.Name = "B_Load_User"
        Me.B_Load_User.Size = New System.Drawing.Size(181, 54)
        Me.B_Load_User.TabIndex = 2033
        Me.B_Load_User.Text = "LOAD USER"
        Me.B_Load_User.UseVisualStyleBackColor = False
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(43, 809)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(97, 20)
        Me.L_CASH.TabIndex = 2032
        Me.L_CASH.Text = "Total Hours"
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.White
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.HideSelection = False
        Me.T_Total.Location = New System.Drawing.Point(162, 810)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(288, 19)
        Me.T_Total.TabIndex = 2031
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Users
        '
        Me.CB_Users.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Users.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Users.ForeColor = System.Drawing.Color.Black
        Me.CB_Users.FormattingEnabled = True
        Me.CB_Users.Location = New System.Drawing.Point(27, 44)
        Me.CB_Users.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Users.Name = "CB_Users"
        Me.CB_Users.Size = New System.Drawing.Size(383, 28)
        Me.CB_Users.TabIndex = 2029
        '
        'L_User
        '
        Me.L_User.AutoSize = True
        Me.L_User.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_User.ForeColor = System.Drawing.Color.Black
        Me.L_User.Location = New System.Drawing.Point(23, 19)
        Me.L_User.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.L_User.Name = "L_User"
        Me.L_User.Size = New System.Drawing.Size(178, 20)
        Me.L_User.TabIndex = 2030
        Me.L_User.Text = "SELECT USER NAME"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(37, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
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
        Me.DTP_From.Location = New System.Drawing.Point(126, 92)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 2025
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(37, 140)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 2028
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(126, 139)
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
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(27, 291)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1347, 492)
        Me.DG.TabIndex = 2024
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 68
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(419, 7)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(224, 174)
        Me.PB_Gallery1.TabIndex = 2043
        Me.PB_Gallery1.TabStop = False
        '
        'P_Admin
        '
        Me.P_Admin.Controls.Add(Me.Button2)
        Me.P_Admin.Controls.Add(Me.DTP_CHECKOUT)
        Me.P_Admin.Controls.Add(Me.Label5)
        Me.P_Admin.Controls.Add(Me.DTP_CHECKIN)
        Me.P_Admin.Controls.Add(Me.Label4)
        Me.P_Admin.Controls.Add(Me.Label3)
        Me.P_Admin.Controls.Add(Me.CB_Status)
        Me.P_Admin.Controls.Add(Me.DTP_OPERATION_DAY)
        Me.P_Admin.Controls.Add(Me.Label2)
        Me.P_Admin.Location = New System.Drawing.Point(27, 188)
        Me.P_Admin.Name = "P_Admin"
        Me.P_Admin.Size = New System.Drawing.Size(1347, 100)
        Me.P_Admin.TabIndex = 2044
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1136, 17)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(196, 54)
        Me.Button2.TabIndex = 2045
        Me.Button2.Text = "ADD"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'DTP_CHECKOUT
        '
        Me.DTP_CHECKOUT.CustomFormat = "dd MMM yyy HH:mm:ss"
        Me.DTP_CHECKOUT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_CHECKOUT.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_CHECKOUT.Location = New System.Drawing.Point(649, 44)
        Me.DTP_CHECKOUT.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_CHECKOUT.Name = "DTP_CHECKOUT"
        Me.DTP_CHECKOUT.Size = New System.Drawing.Size(238, 27)
        Me.DTP_CHECKOUT.TabIndex = 18698
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(658, 19)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 20)
        Me.Label5.TabIndex = 18699
        Me.Label5.Text = "CHECK OUT"
        '
        'DTP_CHECKIN
        '
        Me.DTP_CHECKIN.CustomFormat = "dd MMM yyy HH:mm:ss"
        Me.DTP_CHECKIN.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_CHECKIN.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_CHECKIN.Location = New System.Drawing.Point(408, 42)
        Me.DTP_CHECKIN.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_CHECKIN.Name = "DTP_CHECKIN"
        Me.DTP_CHECKIN.Size = New System.Drawing.Size(231, 27)
        Me.DTP_CHECKIN.TabIndex = 18696
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(408, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 20)
        Me.Label4.TabIndex = 18697
        Me.Label4.Text = "CHECK IN"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(206, 17)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 20)
        Me.Label3.TabIndex = 18694
        Me.Label3.Text = "STATUS"
        '
        'CB_Status
        '
        Me.CB_Status.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Check In", "Check Out"})
        Me.CB_Status.Location = New System.Drawing.Point(206, 41)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(177, 28)
        Me.CB_Status.TabIndex = 18695
        '
        'DTP_OPERATION_DAY
        '
        Me.DTP_OPERATION_DAY.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_OPERATION_DAY.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_OPERATION_DAY.Location = New System.Drawing.Point(16, 42)
        Me.DTP_OPERATION_DAY.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_OPERATION_DAY.Name = "DTP_OPERATION_DAY"
        Me.DTP_OPERATION_DAY.Size = New System.Drawing.Size(166, 27)
        Me.DTP_OPERATION_DAY.TabIndex = 18690
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 17)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 20)
        Me.Label2.TabIndex = 18691
        Me.Label2.Text = "OPERATION DAY"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(971, 19)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18692
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1118, 16)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(256, 28)
        Me.CB_Warehouse.TabIndex = 18693
        '
        'B_Import
        '
        Me.B_Import.BackColor = System.Drawing.Color.Gray
        Me.B_Import.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Import.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Import.FlatAppearance.BorderSize = 0
        Me.B_Import.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Import.ForeColor = System.Drawing.Color.White
        Me.B_Import.Location = New System.Drawing.Point(1178, 53)
        Me.B_Import.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Import.Name = "B_Import"
        Me.B_Import.Size = New System.Drawing.Size(196, 54)
        Me.B_Import.TabIndex = 2045
        Me.B_Import.Text = "IMPORT"
        Me.B_Import.UseVisualStyleBackColor = False
        '
        'B_CSV
        '
        Me.B_CSV.BackColor = System.Drawing.Color.Gray
        Me.B_CSV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CSV.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CSV.FlatAppearance.BorderSize = 0
        Me.B_CSV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.B_CSV.ForeColor = System.Drawing.Color.White
        Me.B_CSV.Location = New System.Drawing.Point(965, 53)
        Me.B_CSV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_CSV.Name = "B_CSV"
        Me.B_CSV.Size = New System.Drawing.Size(196, 54)
        Me.B_CSV.TabIndex = 18794
        Me.B_CSV.Text = "BROWSE DATA FROM CSV FILE"
        Me.B_CSV.UseVisualStyleBackColor = False
        '
        'T_Directory
        '
        Me.T_Directory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Directory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Directory.Location = New System.Drawing.Point(965, 137)
        Me.T_Directory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Directory.Name = "T_Directory"
        Me.T_Directory.Size = New System.Drawing.Size(409, 27)
        Me.T_Directory.TabIndex = 18795
        '
        'DG_TEMP
        '
        Me.DG_TEMP.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_TEMP.BackgroundColor = System.Drawing.Color.White
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_TEMP.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_TEMP.Location = New System.Drawing.Point(1500, 31)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersVisible = False
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_TEMP.Size = New System.Drawing.Size(56, 31)
        Me.DG_TEMP.TabIndex = 18796
        Me.DG_TEMP.Visible = False
        '
        'B_Load_All
        '
        Me.B_Load_All.BackColor = System.Drawing.Color.Gray
        Me.B_Load_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_All.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_All.FlatAppearance.BorderSize = 0
        Me.B_Load_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_All.ForeColor = System.Drawing.Color.White
        Me.B_Load_All.Location = New System.Drawing.Point(700, 106)
        Me.B_Load_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_All.Name = "B_Load_All"
        Me.B_Load_All.Size = New System.Drawing.Size(181, 54)
        Me.B_Load_All.TabIndex = 18797
        Me.B_Load_All.Text = "LOAD ALL USERS"
        Me.B_Load_All.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Attendance_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1633, 912)
        Me.Controls.Add(Me.B_Load_All)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Directory)
        Me.Controls.Add(Me.B_CSV)
        Me.Controls.Add(Me.B_Import)
        Me.Controls.Add(Me.P_Admin)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.B_Load_User)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.CB_Users)
        Me.Controls.Add(Me.L_User)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Reports_Attendance_Log"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Attendance Log"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Admin.ResumeLayout(False)
        Me.P_Admin.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_Close As Button
    Friend WithEvents B_Load_User As Button
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_Total As TextBox
    Friend WithEvents CB_Users As ComboBox
    Friend WithEvents L_User As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG As DataGridView
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents P_Admin As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents CB_Status As ComboBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents DTP_OPERATION_DAY As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents DTP_CHECKOUT As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents DTP_CHECKIN As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents B_Import As Button
    Friend WithEvents B_CSV As Button
    Friend WithEvents T_Directory As TextBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents B_Load_All As Button
End Class
