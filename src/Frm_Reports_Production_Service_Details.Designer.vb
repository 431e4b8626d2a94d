<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Production_Service_Details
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Production_Service_Details))
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Type_Of_Service = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_Revenue = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Selling = New System.Windows.Forms.TextBox()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Weight_Difference = New System.Windows.Forms.TextBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_Weight = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Total_Stones = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Refernece_Number = New System.Windows.Forms.TextBox()
        Me.RB_ALL_JOB = New System.Windows.Forms.RadioButton()
        Me.RD_Finished = New System.Windows.Forms.RadioButton()
        Me.RD_Pending = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_Carat = New System.Windows.Forms.TextBox()
        Me.T_PO_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_EXCLUDE_IMPORT = New System.Windows.Forms.CheckBox()
        Me.CB_Line3 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Total_Loss_Difference = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_TOTAL_JOBS_IN_HOURS = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_TOTAL_JOB_MINUTES = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_TOTAL_LABOR_COST = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_LABOR_SELLING = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_MODIFIED_DATE = New System.Windows.Forms.RadioButton()
        Me.RB_ENTRY_DATE = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(567, 129)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(35, 32)
        Me.DG_Temp.TabIndex = 2061
        Me.DG_Temp.Visible = False
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(451, 124)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 57
        Me.DG_DROP.Size = New System.Drawing.Size(63, 37)
        Me.DG_DROP.TabIndex = 2060
        Me.DG_DROP.Visible = False
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(514, 92)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(313, 28)
        Me.CB_Supplier.TabIndex = 2058
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(338, 92)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 20)
        Me.Label4.TabIndex = 2059
        Me.Label4.Text = "SUPPLIER"
        '
        'CB_Type_Of_Service
        '
        Me.CB_Type_Of_Service.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Of_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Of_Service.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Of_Service.FormattingEnabled = True
        Me.CB_Type_Of_Service.Location = New System.Drawing.Point(514, 11)
        Me.CB_Type_Of_Service.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Type_Of_Service.Name = "CB_Type_Of_Service"
        Me.CB_Type_Of_Service.Size = New System.Drawing.Size(313, 28)
        Me.CB_Type_Of_Service.TabIndex = 2056
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(338, 14)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(166, 20)
        Me.Label17.TabIndex = 2057
        Me.Label17.Text = "TYPE OF SERVICE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 801)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 2055
        Me.Label3.Text = "TOTAL REVENUE"
        '
        'T_Total_Revenue
        '
        Me.T_Total_Revenue.BackColor = System.Drawing.Color.White
        Me.T_Total_Revenue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Revenue.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Revenue.HideSelection = False
        Me.T_Total_Revenue.Location = New System.Drawing.Point(231, 799)
        Me.T_Total_Revenue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Revenue.Name = "T_Total_Revenue"
        Me.T_Total_Revenue.Size = New System.Drawing.Size(239, 26)
        Me.T_Total_Revenue.TabIndex = 2054
        Me.T_Total_Revenue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 759)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(146, 20)
        Me.Label2.TabIndex = 2053
        Me.Label2.Text = "TOTAL SELLING"
        '
        'T_Total_Selling
        '
        Me.T_Total_Selling.BackColor = System.Drawing.Color.White
        Me.T_Total_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling.HideSelection = False
        Me.T_Total_Selling.Location = New System.Drawing.Point(231, 749)
        Me.T_Total_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Selling.Name = "T_Total_Selling"
        Me.T_Total_Selling.Size = New System.Drawing.Size(239, 26)
        Me.T_Total_Selling.TabIndex = 2052
        Me.T_Total_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(14, 716)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(119, 20)
        Me.L_CASH.TabIndex = 2051
        Me.L_CASH.Text = "TOTAL COST"
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.BackColor = System.Drawing.Color.White
        Me.T_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost.HideSelection = False
        Me.T_Total_Cost.Location = New System.Drawing.Point(231, 706)
        Me.T_Total_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        Me.T_Total_Cost.Size = New System.Drawing.Size(239, 26)
        Me.T_Total_Cost.TabIndex = 2050
        Me.T_Total_Cost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(11, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 20)
        Me.Label15.TabIndex = 2045
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(96, 15)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 2044
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 20)
        Me.Label1.TabIndex = 2047
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(96, 62)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 2046
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeight = 29
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(3, 197)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1512, 494)
        Me.DG.TabIndex = 2043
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
        Me.Button3.Location = New System.Drawing.Point(1279, 895)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(219, 54)
        Me.Button3.TabIndex = 2049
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
        Me.B_Load.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load.ForeColor = System.Drawing.Color.White
        Me.B_Load.Location = New System.Drawing.Point(1555, 113)
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(249, 35)
        Me.B_Load.TabIndex = 2048
        Me.B_Load.Text = "LOAD REPORT"
        Me.B_Load.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(493, 755)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(189, 20)
        Me.Label7.TabIndex = 2063
        Me.Label7.Text = "TOTAL WEIGHT DIFF"
        '
        'T_Total_Weight_Difference
        '
        Me.T_Total_Weight_Difference.BackColor = System.Drawing.Color.White
        Me.T_Total_Weight_Difference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Weight_Difference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Weight_Difference.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Weight_Difference.HideSelection = False
        Me.T_Total_Weight_Difference.Location = New System.Drawing.Point(766, 758)
        Me.T_Total_Weight_Difference.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Weight_Difference.Name = "T_Total_Weight_Difference"
        Me.T_Total_Weight_Difference.Size = New System.Drawing.Size(288, 26)
        Me.T_Total_Weight_Difference.TabIndex = 2062
        Me.T_Total_Weight_Difference.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "995", "Silver", "Platinum"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(514, 49)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(313, 28)
        Me.CB_Stock_Type.TabIndex = 2064
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(338, 52)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 20)
        Me.Label5.TabIndex = 2065
        Me.Label5.Text = "STOCK TYPE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(493, 712)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 20)
        Me.Label6.TabIndex = 2067
        Me.Label6.Text = "TOTAL WEIGHT"
        '
        'T_Total_Weight
        '
        Me.T_Total_Weight.BackColor = System.Drawing.Color.White
        Me.T_Total_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Weight.HideSelection = False
        Me.T_Total_Weight.Location = New System.Drawing.Point(766, 715)
        Me.T_Total_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Weight.Name = "T_Total_Weight"
        Me.T_Total_Weight.Size = New System.Drawing.Size(288, 26)
        Me.T_Total_Weight.TabIndex = 2066
        Me.T_Total_Weight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(493, 798)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 20)
        Me.Label8.TabIndex = 2069
        Me.Label8.Text = "TOTAL STONES"
        '
        'T_Total_Stones
        '
        Me.T_Total_Stones.BackColor = System.Drawing.Color.White
        Me.T_Total_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Stones.HideSelection = False
        Me.T_Total_Stones.Location = New System.Drawing.Point(766, 799)
        Me.T_Total_Stones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Stones.Name = "T_Total_Stones"
        Me.T_Total_Stones.Size = New System.Drawing.Size(288, 26)
        Me.T_Total_Stones.TabIndex = 2068
        Me.T_Total_Stones.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(856, 15)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 20)
        Me.Label9.TabIndex = 2071
        Me.Label9.Text = "STATUS"
        '
        'CB_Status
        '
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Status.Location = New System.Drawing.Point(941, 11)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(239, 28)
        Me.CB_Status.TabIndex = 2070
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(856, 57)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 20)
        Me.Label10.TabIndex = 18654
        Me.Label10.Text = "REF#"
        '
        'T_Refernece_Number
        '
        Me.T_Refernece_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Refernece_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Refernece_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Refernece_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Refernece_Number.Location = New System.Drawing.Point(941, 51)
        Me.T_Refernece_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Refernece_Number.Name = "T_Refernece_Number"
        Me.T_Refernece_Number.Size = New System.Drawing.Size(239, 26)
        Me.T_Refernece_Number.TabIndex = 18655
        '
        'RB_ALL_JOB
        '
        Me.RB_ALL_JOB.BackgroundImage = CType(resources.GetObject("RB_ALL_JOB.BackgroundImage"), System.Drawing.Image)
        Me.RB_ALL_JOB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_ALL_JOB.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_ALL_JOB.ForeColor = System.Drawing.Color.White
        Me.RB_ALL_JOB.Location = New System.Drawing.Point(1247, 7)
        Me.RB_ALL_JOB.Name = "RB_ALL_JOB"
        Me.RB_ALL_JOB.Size = New System.Drawing.Size(207, 35)
        Me.RB_ALL_JOB.TabIndex = 18656
        Me.RB_ALL_JOB.TabStop = True
        Me.RB_ALL_JOB.Text = "All Jobs"
        Me.RB_ALL_JOB.UseVisualStyleBackColor = True
        '
        'RD_Finished
        '
        Me.RD_Finished.BackgroundImage = CType(resources.GetObject("RD_Finished.BackgroundImage"), System.Drawing.Image)
        Me.RD_Finished.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RD_Finished.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RD_Finished.ForeColor = System.Drawing.Color.White
        Me.RD_Finished.Location = New System.Drawing.Point(1247, 113)
        Me.RD_Finished.Name = "RD_Finished"
        Me.RD_Finished.Size = New System.Drawing.Size(207, 35)
        Me.RD_Finished.TabIndex = 18657
        Me.RD_Finished.TabStop = True
        Me.RD_Finished.Text = "Finished Job"
        Me.RD_Finished.UseVisualStyleBackColor = True
        '
        'RD_Pending
        '
        Me.RD_Pending.BackgroundImage = CType(resources.GetObject("RD_Pending.BackgroundImage"), System.Drawing.Image)
        Me.RD_Pending.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RD_Pending.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RD_Pending.ForeColor = System.Drawing.Color.White
        Me.RD_Pending.Location = New System.Drawing.Point(1247, 56)
        Me.RD_Pending.Name = "RD_Pending"
        Me.RD_Pending.Size = New System.Drawing.Size(207, 35)
        Me.RD_Pending.TabIndex = 18658
        Me.RD_Pending.TabStop = True
        Me.RD_Pending.Text = "Pending Jobs"
        Me.RD_Pending.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(493, 853)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 20)
        Me.Label11.TabIndex = 18660
        Me.Label11.Text = "TOTAL CARAT"
        '
        'T_Total_Carat
        '
        Me.T_Total_Carat.BackColor = System.Drawing.Color.White
        Me.T_Total_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Carat.HideSelection = False
        Me.T_Total_Carat.Location = New System.Drawing.Point(766, 847)
        Me.T_Total_Carat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Carat.Name = "T_Total_Carat"
        Me.T_Total_Carat.Size = New System.Drawing.Size(288, 26)
        Me.T_Total_Carat.TabIndex = 18659
        Me.T_Total_Carat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_PO_NUMBER
        '
        Me.T_PO_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PO_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_PO_NUMBER.Location = New System.Drawing.Point(941, 93)
        Me.T_PO_NUMBER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PO_NUMBER.Name = "T_PO_NUMBER"
        Me.T_PO_NUMBER.Size = New System.Drawing.Size(239, 26)
        Me.T_PO_NUMBER.TabIndex = 18662
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(856, 99)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 20)
        Me.Label12.TabIndex = 18661
        Me.Label12.Text = "PO#"
        '
        'CB_EXCLUDE_IMPORT
        '
        Me.CB_EXCLUDE_IMPORT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_EXCLUDE_IMPORT.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_EXCLUDE_IMPORT.ForeColor = System.Drawing.Color.White
        Me.CB_EXCLUDE_IMPORT.Location = New System.Drawing.Point(1555, 7)
        Me.CB_EXCLUDE_IMPORT.BackColor = System.Drawing.Color.Gray
        Me.CB_EXCLUDE_IMPORT.Name = "CB_EXCLUDE_IMPORT"
        Me.CB_EXCLUDE_IMPORT.Size = New System.Drawing.Size(249, 35)
        Me.CB_EXCLUDE_IMPORT.TabIndex = 18663
        Me.CB_EXCLUDE_IMPORT.Text = "EXCLUDE IMPORTED ITEMS"
        Me.CB_EXCLUDE_IMPORT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_EXCLUDE_IMPORT.UseVisualStyleBackColor = True
        '
        'CB_Line3
        '
        Me.CB_Line3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Line3.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Line3.ForeColor = System.Drawing.Color.White
        Me.CB_Line3.Location = New System.Drawing.Point(1555, 61)
        Me.CB_Line3.BackColor = System.Drawing.Color.Gray
        Me.CB_Line3.Name = "CB_Line3"
        Me.CB_Line3.Size = New System.Drawing.Size(249, 35)
        Me.CB_Line3.TabIndex = 18664
        Me.CB_Line3.Text = "LINE3"
        Me.CB_Line3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Line3.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(496, 895)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(194, 20)
        Me.Label13.TabIndex = 18665
        Me.Label13.Text = "TOTAL LOSS DIFF (g)"
        '
        'T_Total_Loss_Difference
        '
        Me.T_Total_Loss_Difference.BackColor = System.Drawing.Color.White
        Me.T_Total_Loss_Difference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Loss_Difference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Loss_Difference.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Loss_Difference.HideSelection = False
        Me.T_Total_Loss_Difference.Location = New System.Drawing.Point(766, 895)
        Me.T_Total_Loss_Difference.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Loss_Difference.Name = "T_Total_Loss_Difference"
        Me.T_Total_Loss_Difference.Size = New System.Drawing.Size(288, 26)
        Me.T_Total_Loss_Difference.TabIndex = 18666
        Me.T_Total_Loss_Difference.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(14, 897)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(157, 20)
        Me.Label35.TabIndex = 18670
        Me.Label35.Text = "TOTAL IN HOURS"
        '
        'T_TOTAL_JOBS_IN_HOURS
        '
        Me.T_TOTAL_JOBS_IN_HOURS.BackColor = System.Drawing.Color.White
        Me.T_TOTAL_JOBS_IN_HOURS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_JOBS_IN_HOURS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_JOBS_IN_HOURS.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_JOBS_IN_HOURS.Location = New System.Drawing.Point(231, 895)
        Me.T_TOTAL_JOBS_IN_HOURS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TOTAL_JOBS_IN_HOURS.Name = "T_TOTAL_JOBS_IN_HOURS"
        Me.T_TOTAL_JOBS_IN_HOURS.Size = New System.Drawing.Size(239, 26)
        Me.T_TOTAL_JOBS_IN_HOURS.TabIndex = 18669
        Me.T_TOTAL_JOBS_IN_HOURS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(14, 853)
        Me.Label34.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(174, 20)
        Me.Label34.TabIndex = 18668
        Me.Label34.Text = "TOTAL IN MINUTES"
        '
        'T_TOTAL_JOB_MINUTES
        '
        Me.T_TOTAL_JOB_MINUTES.BackColor = System.Drawing.Color.White
        Me.T_TOTAL_JOB_MINUTES.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_JOB_MINUTES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_JOB_MINUTES.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_JOB_MINUTES.Location = New System.Drawing.Point(231, 847)
        Me.T_TOTAL_JOB_MINUTES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TOTAL_JOB_MINUTES.Name = "T_TOTAL_JOB_MINUTES"
        Me.T_TOTAL_JOB_MINUTES.Size = New System.Drawing.Size(239, 26)
        Me.T_TOTAL_JOB_MINUTES.TabIndex = 18667
        Me.T_TOTAL_JOB_MINUTES.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(14, 944)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 20)
        Me.Label14.TabIndex = 18674
        Me.Label14.Text = "LABOR COST"
        '
        'T_TOTAL_LABOR_COST
        '
        Me.T_TOTAL_LABOR_COST.BackColor = System.Drawing.Color.White
        Me.T_TOTAL_LABOR_COST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_LABOR_COST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TOTAL_LABOR_COST.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_LABOR_COST.Location = New System.Drawing.Point(231, 942)
        Me.T_TOTAL_LABOR_COST.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_TOTAL_LABOR_COST.Name = "T_TOTAL_LABOR_COST"
        Me.T_TOTAL_LABOR_COST.Size = New System.Drawing.Size(239, 26)
        Me.T_TOTAL_LABOR_COST.TabIndex = 18673
        Me.T_TOTAL_LABOR_COST.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_TOTAL_LABOR_SELLING
        '
        Me.T_TOTAL_LABOR_SELLING.BackColor = System.Drawing.Color.White
        Me.T_TOTAL_LABOR_SELLING.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_LABOR_SELLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TOTAL_LABOR_SELLING.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_LABOR_SELLING.HideSelection = False
        Me.T_TOTAL_LABOR_SELLING.Location = New System.Drawing.Point(766, 942)
        Me.T_TOTAL_LABOR_SELLING.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TOTAL_LABOR_SELLING.Name = "T_TOTAL_LABOR_SELLING"
        Me.T_TOTAL_LABOR_SELLING.Size = New System.Drawing.Size(288, 26)
        Me.T_TOTAL_LABOR_SELLING.TabIndex = 18672
        Me.T_TOTAL_LABOR_SELLING.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(496, 942)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(152, 20)
        Me.Label16.TabIndex = 18671
        Me.Label16.Text = "LABOR SELLING"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RB_MODIFIED_DATE)
        Me.Panel1.Controls.Add(Me.RB_ENTRY_DATE)
        Me.Panel1.Location = New System.Drawing.Point(18, 99)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(275, 94)
        Me.Panel1.TabIndex = 18675
        '
        'RB_MODIFIED_DATE
        '
        Me.RB_MODIFIED_DATE.BackgroundImage = CType(resources.GetObject("RB_MODIFIED_DATE.BackgroundImage"), System.Drawing.Image)
        Me.RB_MODIFIED_DATE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_MODIFIED_DATE.Font = New System.Drawing.Font("Gotham Bold", 6.8!)
        Me.RB_MODIFIED_DATE.ForeColor = System.Drawing.Color.White
        Me.RB_MODIFIED_DATE.Location = New System.Drawing.Point(15, 47)
        Me.RB_MODIFIED_DATE.Name = "RB_MODIFIED_DATE"
        Me.RB_MODIFIED_DATE.Size = New System.Drawing.Size(244, 44)
        Me.RB_MODIFIED_DATE.TabIndex = 18677
        Me.RB_MODIFIED_DATE.Text = "FILTER BY ORDER LAST MODIFIED DATE"
        Me.RB_MODIFIED_DATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RB_MODIFIED_DATE.UseVisualStyleBackColor = True
        '
        'RB_ENTRY_DATE
        '
        Me.RB_ENTRY_DATE.BackgroundImage = CType(resources.GetObject("RB_ENTRY_DATE.BackgroundImage"), System.Drawing.Image)
        Me.RB_ENTRY_DATE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_ENTRY_DATE.Checked = True
        Me.RB_ENTRY_DATE.Font = New System.Drawing.Font("Gotham Bold", 6.8!)
        Me.RB_ENTRY_DATE.ForeColor = System.Drawing.Color.White
        Me.RB_ENTRY_DATE.Location = New System.Drawing.Point(15, 8)
        Me.RB_ENTRY_DATE.Name = "RB_ENTRY_DATE"
        Me.RB_ENTRY_DATE.Size = New System.Drawing.Size(244, 33)
        Me.RB_ENTRY_DATE.TabIndex = 18676
        Me.RB_ENTRY_DATE.TabStop = True
        Me.RB_ENTRY_DATE.Text = "FILTER BY ENTRY DATE"
        Me.RB_ENTRY_DATE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RB_ENTRY_DATE.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1555, 171)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(249, 35)
        Me.Button1.TabIndex = 18676
        Me.Button1.Text = "LOAD DIAMOND ONLY"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Production_Service_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1055)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T_TOTAL_LABOR_COST)
        Me.Controls.Add(Me.T_TOTAL_LABOR_SELLING)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.T_TOTAL_JOBS_IN_HOURS)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.T_TOTAL_JOB_MINUTES)
        Me.Controls.Add(Me.T_Total_Loss_Difference)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CB_Line3)
        Me.Controls.Add(Me.CB_EXCLUDE_IMPORT)
        Me.Controls.Add(Me.T_PO_NUMBER)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T_Total_Carat)
        Me.Controls.Add(Me.RD_Pending)
        Me.Controls.Add(Me.RD_Finished)
        Me.Controls.Add(Me.RB_ALL_JOB)
        Me.Controls.Add(Me.T_Refernece_Number)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_Status)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Total_Stones)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Total_Weight)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Total_Weight_Difference)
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
        Me.Name = "Frm_Reports_Production_Service_Details"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Service Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG_Temp As System.Windows.Forms.DataGridView
    Friend WithEvents DG_DROP As System.Windows.Forms.DataGridView
    Friend WithEvents CB_Supplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB_Type_Of_Service As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Revenue As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Selling As System.Windows.Forms.TextBox
    Friend WithEvents L_CASH As System.Windows.Forms.Label
    Friend WithEvents T_Total_Cost As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents B_Load As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents DTP_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTP_TO As System.Windows.Forms.DateTimePicker
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Weight_Difference As System.Windows.Forms.TextBox
    Friend WithEvents CB_Stock_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Weight As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Stones As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB_Status As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T_Refernece_Number As System.Windows.Forms.TextBox
    Friend WithEvents RB_ALL_JOB As System.Windows.Forms.RadioButton
    Friend WithEvents RD_Finished As System.Windows.Forms.RadioButton
    Friend WithEvents RD_Pending As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Carat As System.Windows.Forms.TextBox
    Friend WithEvents T_PO_NUMBER As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB_EXCLUDE_IMPORT As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Line3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Loss_Difference As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents T_TOTAL_JOBS_IN_HOURS As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents T_TOTAL_JOB_MINUTES As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents T_TOTAL_LABOR_COST As System.Windows.Forms.TextBox
    Friend WithEvents T_TOTAL_LABOR_SELLING As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RB_MODIFIED_DATE As System.Windows.Forms.RadioButton
    Friend WithEvents RB_ENTRY_DATE As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
