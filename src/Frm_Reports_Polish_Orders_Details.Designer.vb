<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Polish_Orders_Details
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Polish_Orders_Details))
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG_D = New System.Windows.Forms.DataGridView()
        Me.T_M3 = New System.Windows.Forms.TextBox()
        Me.T_M2 = New System.Windows.Forms.TextBox()
        Me.T_M1 = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DG_Masseuse = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Filter = New System.Windows.Forms.TextBox()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.B_Load_Sales = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Client_Filter = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_VAT = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_D_Employee = New System.Windows.Forms.ComboBox()
        Me.B_Sales_Per_Employee = New System.Windows.Forms.Button()
        Me.B_Load_Bills = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Qty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Invoice_ID = New System.Windows.Forms.TextBox()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Masseuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_TEMP
        '
        Me.DG_TEMP.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_TEMP.BackgroundColor = System.Drawing.Color.SteelBlue
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_TEMP.DefaultCellStyle = DataGridViewCellStyle9
        Me.DG_TEMP.Location = New System.Drawing.Point(1210, 15)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersVisible = False
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_TEMP.Size = New System.Drawing.Size(29, 38)
        Me.DG_TEMP.TabIndex = 548
        Me.DG_TEMP.Visible = False
        '
        'DG_D
        '
        Me.DG_D.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_D.BackgroundColor = System.Drawing.Color.SteelBlue
        Me.DG_D.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_D.DefaultCellStyle = DataGridViewCellStyle10
        Me.DG_D.Location = New System.Drawing.Point(934, 710)
        Me.DG_D.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG_D.Name = "DG_D"
        Me.DG_D.RowHeadersVisible = False
        Me.DG_D.RowHeadersWidth = 51
        Me.DG_D.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_D.Size = New System.Drawing.Size(52, 30)
        Me.DG_D.TabIndex = 547
        Me.DG_D.Visible = False
        '
        'T_M3
        '
        Me.T_M3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M3.Location = New System.Drawing.Point(876, 711)
        Me.T_M3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_M3.Name = "T_M3"
        Me.T_M3.Size = New System.Drawing.Size(21, 29)
        Me.T_M3.TabIndex = 546
        Me.T_M3.Visible = False
        '
        'T_M2
        '
        Me.T_M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M2.Location = New System.Drawing.Point(829, 711)
        Me.T_M2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_M2.Name = "T_M2"
        Me.T_M2.Size = New System.Drawing.Size(21, 29)
        Me.T_M2.TabIndex = 545
        Me.T_M2.Visible = False
        '
        'T_M1
        '
        Me.T_M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_M1.Location = New System.Drawing.Point(908, 711)
        Me.T_M1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_M1.Name = "T_M1"
        Me.T_M1.Size = New System.Drawing.Size(21, 29)
        Me.T_M1.TabIndex = 544
        Me.T_M1.Visible = False
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.SteelBlue
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle11
        Me.DG.Location = New System.Drawing.Point(876, 710)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(52, 30)
        Me.DG.TabIndex = 543
        Me.DG.Visible = False
        '
        'DG_Masseuse
        '
        Me.DG_Masseuse.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Masseuse.BackgroundColor = System.Drawing.Color.SteelBlue
        Me.DG_Masseuse.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Masseuse.DefaultCellStyle = DataGridViewCellStyle12
        Me.DG_Masseuse.Location = New System.Drawing.Point(820, 710)
        Me.DG_Masseuse.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG_Masseuse.Name = "DG_Masseuse"
        Me.DG_Masseuse.RowHeadersVisible = False
        Me.DG_Masseuse.RowHeadersWidth = 51
        Me.DG_Masseuse.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Masseuse.Size = New System.Drawing.Size(52, 30)
        Me.DG_Masseuse.TabIndex = 542
        Me.DG_Masseuse.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(314, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 17)
        Me.Label1.TabIndex = 541
        Me.Label1.Text = "ITEM FILTER"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Filter
        '
        Me.T_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Filter.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Filter.Location = New System.Drawing.Point(317, 35)
        Me.T_Filter.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Filter.Name = "T_Filter"
        Me.T_Filter.Size = New System.Drawing.Size(199, 27)
        Me.T_Filter.TabIndex = 540
        '
        'B_Print
        '
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(793, 656)
        Me.B_Print.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(163, 50)
        Me.B_Print.TabIndex = 539
        Me.B_Print.Text = "PRINT"
        Me.B_Print.UseVisualStyleBackColor = True
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(17, 643)
        Me.L_CASH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(118, 17)
        Me.L_CASH.TabIndex = 538
        Me.L_CASH.Text = "TOTAL AMOUNT"
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.HideSelection = False
        Me.T_Total.Location = New System.Drawing.Point(193, 643)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(186, 23)
        Me.T_Total.TabIndex = 537
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Load_Sales
        '
        Me.B_Load_Sales.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Sales.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Load_Sales.FlatAppearance.BorderSize = 0
        Me.B_Load_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Load_Sales.ForeColor = System.Drawing.Color.White
        Me.B_Load_Sales.Location = New System.Drawing.Point(748, 15)
        Me.B_Load_Sales.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Load_Sales.Name = "B_Load_Sales"
        Me.B_Load_Sales.Size = New System.Drawing.Size(135, 41)
        Me.B_Load_Sales.TabIndex = 536
        Me.B_Load_Sales.Text = "LOAD SALES"
        Me.B_Load_Sales.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(910, 15)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(135, 41)
        Me.Button2.TabIndex = 535
        Me.Button2.Text = "LOAD GROUP"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(974, 656)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(163, 46)
        Me.Button1.TabIndex = 534
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'DG1
        '
        Me.DG1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG1.BackgroundColor = System.Drawing.Color.White
        Me.DG1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG1.DefaultCellStyle = DataGridViewCellStyle13
        Me.DG1.Location = New System.Drawing.Point(8, 135)
        Me.DG1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersVisible = False
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.RowTemplate.Height = 29
        Me.DG1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG1.Size = New System.Drawing.Size(1128, 500)
        Me.DG1.TabIndex = 533
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(5, 7)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 17)
        Me.Label15.TabIndex = 530
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(8, 33)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(142, 23)
        Me.DTP_From.TabIndex = 529
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(162, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 17)
        Me.Label2.TabIndex = 532
        Me.Label2.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(158, 33)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(141, 23)
        Me.DTP_TO.TabIndex = 531
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(314, 72)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 17)
        Me.Label3.TabIndex = 550
        Me.Label3.Text = "CLIENT FILTER"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Client_Filter
        '
        Me.T_Client_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Filter.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Filter.Location = New System.Drawing.Point(317, 91)
        Me.T_Client_Filter.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Client_Filter.Name = "T_Client_Filter"
        Me.T_Client_Filter.Size = New System.Drawing.Size(199, 27)
        Me.T_Client_Filter.TabIndex = 549
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(910, 72)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(135, 59)
        Me.Button4.TabIndex = 551
        Me.Button4.Text = "LOAD PER CLIENT"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(748, 72)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(135, 59)
        Me.Button5.TabIndex = 552
        Me.Button5.Text = "LOAD SALES && RETURNS"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(17, 670)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 17)
        Me.Label4.TabIndex = 554
        Me.Label4.Text = "TOTAL VAT"
        '
        'T_Total_VAT
        '
        Me.T_Total_VAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_VAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_VAT.HideSelection = False
        Me.T_Total_VAT.Location = New System.Drawing.Point(193, 671)
        Me.T_Total_VAT.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total_VAT.Name = "T_Total_VAT"
        Me.T_Total_VAT.Size = New System.Drawing.Size(186, 23)
        Me.T_Total_VAT.TabIndex = 553
        Me.T_Total_VAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(17, 699)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 17)
        Me.Label5.TabIndex = 556
        Me.Label5.Text = "TOTAL TTC"
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.HideSelection = False
        Me.T_Total_TTC.Location = New System.Drawing.Point(193, 699)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.Size = New System.Drawing.Size(186, 23)
        Me.T_Total_TTC.TabIndex = 555
        Me.T_Total_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(521, 72)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 17)
        Me.Label6.TabIndex = 557
        Me.Label6.Text = "FINISHED BY FILTER"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_D_Employee
        '
        Me.CB_D_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_D_Employee.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.CB_D_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_D_Employee.FormattingEnabled = True
        Me.CB_D_Employee.Location = New System.Drawing.Point(524, 91)
        Me.CB_D_Employee.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_D_Employee.Name = "CB_D_Employee"
        Me.CB_D_Employee.Size = New System.Drawing.Size(172, 27)
        Me.CB_D_Employee.TabIndex = 77841
        '
        'B_Sales_Per_Employee
        '
        Me.B_Sales_Per_Employee.BackColor = System.Drawing.Color.Gray
        Me.B_Sales_Per_Employee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sales_Per_Employee.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Sales_Per_Employee.FlatAppearance.BorderSize = 0
        Me.B_Sales_Per_Employee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sales_Per_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Sales_Per_Employee.ForeColor = System.Drawing.Color.White
        Me.B_Sales_Per_Employee.Location = New System.Drawing.Point(1064, 72)
        Me.B_Sales_Per_Employee.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Sales_Per_Employee.Name = "B_Sales_Per_Employee"
        Me.B_Sales_Per_Employee.Size = New System.Drawing.Size(161, 59)
        Me.B_Sales_Per_Employee.TabIndex = 77842
        Me.B_Sales_Per_Employee.Text = "LOAD SALES PER EMPLOYEE"
        Me.B_Sales_Per_Employee.UseVisualStyleBackColor = True
        '
        'B_Load_Bills
        '
        Me.B_Load_Bills.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Bills.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Bills.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Load_Bills.FlatAppearance.BorderSize = 0
        Me.B_Load_Bills.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Bills.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Load_Bills.ForeColor = System.Drawing.Color.White
        Me.B_Load_Bills.Location = New System.Drawing.Point(1066, 14)
        Me.B_Load_Bills.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.B_Load_Bills.Name = "B_Load_Bills"
        Me.B_Load_Bills.Size = New System.Drawing.Size(159, 41)
        Me.B_Load_Bills.TabIndex = 77843
        Me.B_Load_Bills.Text = "LOAD BILLS"
        Me.B_Load_Bills.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(17, 732)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 17)
        Me.Label7.TabIndex = 77844
        Me.Label7.Text = "TOTAL QTY"
        '
        'T_Total_Qty
        '
        Me.T_Total_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Qty.HideSelection = False
        Me.T_Total_Qty.Location = New System.Drawing.Point(193, 734)
        Me.T_Total_Qty.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Total_Qty.Name = "T_Total_Qty"
        Me.T_Total_Qty.Size = New System.Drawing.Size(186, 23)
        Me.T_Total_Qty.TabIndex = 77845
        Me.T_Total_Qty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(521, 14)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 17)
        Me.Label8.TabIndex = 77847
        Me.Label8.Text = "Invoice ID"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Invoice_ID
        '
        Me.T_Invoice_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Invoice_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_ID.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_ID.Location = New System.Drawing.Point(524, 35)
        Me.T_Invoice_ID.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.T_Invoice_ID.Name = "T_Invoice_ID"
        Me.T_Invoice_ID.Size = New System.Drawing.Size(172, 27)
        Me.T_Invoice_ID.TabIndex = 77846
        '
        'Frm_Reports_Polish_Orders_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1266, 749)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Invoice_ID)
        Me.Controls.Add(Me.T_Total_Qty)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.B_Load_Bills)
        Me.Controls.Add(Me.B_Sales_Per_Employee)
        Me.Controls.Add(Me.CB_D_Employee)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Total_TTC)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Total_VAT)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Client_Filter)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.DG_D)
        Me.Controls.Add(Me.T_M3)
        Me.Controls.Add(Me.T_M2)
        Me.Controls.Add(Me.T_M1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_Masseuse)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Filter)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.B_Load_Sales)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_TO)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "Frm_Reports_Polish_Orders_Details"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Polish Orders Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Masseuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents DG_D As DataGridView
    Friend WithEvents T_M3 As TextBox
    Friend WithEvents T_M2 As TextBox
    Friend WithEvents T_M1 As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents DG_Masseuse As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Filter As TextBox
    Friend WithEvents B_Print As Button
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_Total As TextBox
    Friend WithEvents B_Load_Sales As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents DG1 As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Client_Filter As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Total_VAT As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Total_TTC As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CB_D_Employee As ComboBox
    Friend WithEvents B_Sales_Per_Employee As Button
    Friend WithEvents B_Load_Bills As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Qty As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Invoice_ID As TextBox
End Class
