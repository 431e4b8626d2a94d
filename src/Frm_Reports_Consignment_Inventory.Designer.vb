<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Consignment_Inventory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Consignment_Inventory))
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.T_Barcode_Filter = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Description_Filter = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_QTY = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Print_Report = New System.Windows.Forms.Button()
        Me.L_EXCHANGE_RATE = New System.Windows.Forms.Label()
        Me.CB_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.T_EXCHANGE_RATE = New System.Windows.Forms.TextBox()
        Me.B_Print_Image_Catalog = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CB_Location = New System.Windows.Forms.ComboBox()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1741, 27)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(63, 37)
        Me.DG_TEMP.TabIndex = 18646
        Me.DG_TEMP.Visible = False
        '
        'T_Barcode_Filter
        '
        Me.T_Barcode_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_Filter.Location = New System.Drawing.Point(8, 86)
        Me.T_Barcode_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Barcode_Filter.Name = "T_Barcode_Filter"
        Me.T_Barcode_Filter.Size = New System.Drawing.Size(265, 26)
        Me.T_Barcode_Filter.TabIndex = 18645
        Me.T_Barcode_Filter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 20)
        Me.Label2.TabIndex = 18644
        Me.Label2.Text = "BARCODE"
        '
        'T_Description_Filter
        '
        Me.T_Description_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Description_Filter.Location = New System.Drawing.Point(7, 32)
        Me.T_Description_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description_Filter.Name = "T_Description_Filter"
        Me.T_Description_Filter.Size = New System.Drawing.Size(265, 26)
        Me.T_Description_Filter.TabIndex = 18642
        Me.T_Description_Filter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG
        '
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
        Me.DG.Location = New System.Drawing.Point(16, 172)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1478, 649)
        Me.DG.TabIndex = 18641
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(1211, 3)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(51, 32)
        Me.DG_Drop.TabIndex = 18640
        Me.DG_Drop.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(2, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 18639
        Me.Label5.Text = "DESCRIPTION"
        '
        'B_Load
        '
        Me.B_Load.BackColor = System.Drawing.Color.Gray
        Me.B_Load.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load.FlatAppearance.BorderSize = 0
        Me.B_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load.ForeColor = System.Drawing.Color.White
        Me.B_Load.Location = New System.Drawing.Point(1160, 98)
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(267, 53)
        Me.B_Load.TabIndex = 18643
        Me.B_Load.Text = "LOAD PENDING CONSIGNMENTS"
        Me.B_Load.UseVisualStyleBackColor = False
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
        Me.Button1.Location = New System.Drawing.Point(1193, 829)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(301, 65)
        Me.Button1.TabIndex = 18647
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(1060, 23)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(41, 41)
        Me.BP_Load_Client.TabIndex = 18649
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(712, 31)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(325, 26)
        Me.T_Client_Name.TabIndex = 18648
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(302, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(395, 120)
        Me.GroupBox1.TabIndex = 18703
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CONSIGNMENT DATE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(166, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 20)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 35)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(135, 57)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(242, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(142, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(166, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 253
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(242, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(142, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'CB_QTY
        '
        Me.CB_QTY.BackColor = System.Drawing.Color.Gray
        Me.CB_QTY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_QTY.ForeColor = System.Drawing.Color.White
        Me.CB_QTY.Location = New System.Drawing.Point(712, 98)
        Me.CB_QTY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_QTY.Name = "CB_QTY"
        Me.CB_QTY.Size = New System.Drawing.Size(301, 53)
        Me.CB_QTY.TabIndex = 18704
        Me.CB_QTY.Text = "QTY > 0"
        Me.CB_QTY.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1160, 11)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(267, 53)
        Me.Button2.TabIndex = 18705
        Me.Button2.Text = "LOAD SUMMARY"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'B_Print_Report
        '
        Me.B_Print_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Report.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Report.FlatAppearance.BorderSize = 0
        Me.B_Print_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Report.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Report.ForeColor = System.Drawing.Color.White
        Me.B_Print_Report.Location = New System.Drawing.Point(777, 829)
        Me.B_Print_Report.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print_Report.Name = "B_Print_Report"
        Me.B_Print_Report.Size = New System.Drawing.Size(301, 65)
        Me.B_Print_Report.TabIndex = 18706
        Me.B_Print_Report.Text = "PRINT REPORT"
        Me.B_Print_Report.UseVisualStyleBackColor = False
        Me.B_Print_Report.Visible = False
        '
        'L_EXCHANGE_RATE
        '
        Me.L_EXCHANGE_RATE.AutoSize = True
        Me.L_EXCHANGE_RATE.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.L_EXCHANGE_RATE.Location = New System.Drawing.Point(1471, 9)
        Me.L_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_EXCHANGE_RATE.Name = "L_EXCHANGE_RATE"
        Me.L_EXCHANGE_RATE.Size = New System.Drawing.Size(143, 18)
        Me.L_EXCHANGE_RATE.TabIndex = 18708
        Me.L_EXCHANGE_RATE.Text = "EXCHANGE RATE"
        Me.L_EXCHANGE_RATE.Visible = False
        '
        'CB_Secondary_Currency
        '
        Me.CB_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Secondary_Currency.Location = New System.Drawing.Point(1471, 61)
        Me.CB_Secondary_Currency.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Secondary_Currency.Name = "CB_Secondary_Currency"
        Me.CB_Secondary_Currency.Size = New System.Drawing.Size(203, 24)
        Me.CB_Secondary_Currency.TabIndex = 18709
        Me.CB_Secondary_Currency.Text = "SECONDARY CURRENCY"
        Me.CB_Secondary_Currency.UseVisualStyleBackColor = False
        Me.CB_Secondary_Currency.Visible = False
        '
        'T_EXCHANGE_RATE
        '
        Me.T_EXCHANGE_RATE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EXCHANGE_RATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EXCHANGE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.T_EXCHANGE_RATE.Location = New System.Drawing.Point(1471, 31)
        Me.T_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_EXCHANGE_RATE.Name = "T_EXCHANGE_RATE"
        Me.T_EXCHANGE_RATE.Size = New System.Drawing.Size(199, 26)
        Me.T_EXCHANGE_RATE.TabIndex = 18707
        Me.T_EXCHANGE_RATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_EXCHANGE_RATE.Visible = False
        '
        'B_Print_Image_Catalog
        '
        Me.B_Print_Image_Catalog.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Image_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Image_Catalog.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Image_Catalog.FlatAppearance.BorderSize = 0
        Me.B_Print_Image_Catalog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Image_Catalog.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Image_Catalog.ForeColor = System.Drawing.Color.White
        Me.B_Print_Image_Catalog.Location = New System.Drawing.Point(385, 829)
        Me.B_Print_Image_Catalog.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print_Image_Catalog.Name = "B_Print_Image_Catalog"
        Me.B_Print_Image_Catalog.Size = New System.Drawing.Size(301, 65)
        Me.B_Print_Image_Catalog.TabIndex = 18710
        Me.B_Print_Image_Catalog.Text = "PRINT IMAGES CATALOG"
        Me.B_Print_Image_Catalog.UseVisualStyleBackColor = False
        Me.B_Print_Image_Catalog.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1471, 98)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(267, 53)
        Me.Button5.TabIndex = 18711
        Me.Button5.Text = "LOAD GEMS CONSIGNMENTS"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(6, 114)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 20)
        Me.Label30.TabIndex = 18712
        Me.Label30.Text = "Location"
        '
        'CB_Location
        '
        Me.CB_Location.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Location.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Location.ForeColor = System.Drawing.Color.Black
        Me.CB_Location.FormattingEnabled = True
        Me.CB_Location.Location = New System.Drawing.Point(6, 138)
        Me.CB_Location.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(266, 28)
        Me.CB_Location.TabIndex = 18713
        '
        'Frm_Reports_Consignment_Inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1710, 840)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.CB_Location)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.B_Print_Image_Catalog)
        Me.Controls.Add(Me.L_EXCHANGE_RATE)
        Me.Controls.Add(Me.CB_Secondary_Currency)
        Me.Controls.Add(Me.T_EXCHANGE_RATE)
        Me.Controls.Add(Me.B_Print_Report)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CB_QTY)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Barcode_Filter)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.T_Description_Filter)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Reports_Consignment_Inventory"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Consignment Inventory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents T_Barcode_Filter As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Load As Button
    Friend WithEvents T_Description_Filter As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents CB_QTY As CheckBox
    Friend WithEvents Button2 As Button
    Friend WithEvents B_Print_Report As Button
    Friend WithEvents L_EXCHANGE_RATE As Label
    Friend WithEvents CB_Secondary_Currency As CheckBox
    Friend WithEvents T_EXCHANGE_RATE As TextBox
    Friend WithEvents B_Print_Image_Catalog As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Label30 As Label
    Friend WithEvents CB_Location As ComboBox
End Class
