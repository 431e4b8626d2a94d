<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Pending_Orders
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Pending_Orders))
        Me.B_Search = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Pending = New System.Windows.Forms.TextBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_FINISHED_DELIVERED = New System.Windows.Forms.RadioButton()
        Me.RB_FINISHED = New System.Windows.Forms.RadioButton()
        Me.RB_FINISHED_NOT_DELIVERED = New System.Windows.Forms.RadioButton()
        Me.RB_PENDING_ORDERS = New System.Windows.Forms.RadioButton()
        Me.P_Update = New System.Windows.Forms.Panel()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.CB_Delivered_By = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PB_Image = New System.Windows.Forms.PictureBox()
        Me.BP__Capture_Image = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_STATUS = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Notes = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.T_Delivered_To = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_ORDER_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.CB_Finish_Time = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.B_Update_Finish_Time = New System.Windows.Forms.Button()
        Me.P_Pending = New System.Windows.Forms.Panel()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.P_Update.SuspendLayout()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Pending.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1110, 32)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(139, 45)
        Me.B_Search.TabIndex = 289
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(12, 136)
        Me.DG.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 90
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(918, 524)
        Me.DG.TabIndex = 294
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 67
        '
        'B_CLOSE
        '
        Me.B_CLOSE.BackColor = System.Drawing.Color.Gray
        Me.B_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_CLOSE.FlatAppearance.BorderSize = 0
        Me.B_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLOSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLOSE.ForeColor = System.Drawing.Color.White
        Me.B_CLOSE.Location = New System.Drawing.Point(1182, 675)
        Me.B_CLOSE.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(148, 46)
        Me.B_CLOSE.TabIndex = 486
        Me.B_CLOSE.Text = "CLOSE"
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(29, 671)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 17)
        Me.Label2.TabIndex = 487
        Me.Label2.Text = "TOTAL ORDERS"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Total_Pending
        '
        Me.T_Total_Pending.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Pending.Location = New System.Drawing.Point(32, 691)
        Me.T_Total_Pending.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_Pending.Name = "T_Total_Pending"
        Me.T_Total_Pending.Size = New System.Drawing.Size(127, 20)
        Me.T_Total_Pending.TabIndex = 488
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(385, 713)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(58, 21)
        Me.DG_TEMP.TabIndex = 602
        Me.DG_TEMP.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(10, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(296, 87)
        Me.GroupBox1.TabIndex = 18759
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM CREATION DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(124, 27)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 17)
        Me.Label36.TabIndex = 251
        Me.Label36.Text = "FROM"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.AutoSize = True
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(6, 34)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(102, 21)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(182, 24)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(108, 22)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(124, 58)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(28, 17)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(182, 54)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(108, 22)
        Me.DTP_TO.TabIndex = 252
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_FINISHED_DELIVERED)
        Me.GroupBox2.Controls.Add(Me.RB_FINISHED)
        Me.GroupBox2.Controls.Add(Me.RB_FINISHED_NOT_DELIVERED)
        Me.GroupBox2.Controls.Add(Me.RB_PENDING_ORDERS)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(332, 2)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(248, 119)
        Me.GroupBox2.TabIndex = 18760
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "INVENTORY TYPE"
        '
        'RB_FINISHED_DELIVERED
        '
        Me.RB_FINISHED_DELIVERED.AutoSize = True
        Me.RB_FINISHED_DELIVERED.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_FINISHED_DELIVERED.ForeColor = System.Drawing.Color.Black
        Me.RB_FINISHED_DELIVERED.Location = New System.Drawing.Point(5, 44)
        Me.RB_FINISHED_DELIVERED.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.RB_FINISHED_DELIVERED.Name = "RB_FINISHED_DELIVERED"
        Me.RB_FINISHED_DELIVERED.Size = New System.Drawing.Size(178, 21)
        Me.RB_FINISHED_DELIVERED.TabIndex = 302
        Me.RB_FINISHED_DELIVERED.Text = "FINISHED - DELIVERED"
        Me.RB_FINISHED_DELIVERED.UseVisualStyleBackColor = True
        '
        'RB_FINISHED
        '
        Me.RB_FINISHED.AutoSize = True
        Me.RB_FINISHED.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_FINISHED.ForeColor = System.Drawing.Color.Black
        Me.RB_FINISHED.Location = New System.Drawing.Point(4, 69)
        Me.RB_FINISHED.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.RB_FINISHED.Name = "RB_FINISHED"
        Me.RB_FINISHED.Size = New System.Drawing.Size(117, 21)
        Me.RB_FINISHED.TabIndex = 301
        Me.RB_FINISHED.Text = "ALL FINISHED"
        Me.RB_FINISHED.UseVisualStyleBackColor = True
        '
        'RB_FINISHED_NOT_DELIVERED
        '
        Me.RB_FINISHED_NOT_DELIVERED.AutoSize = True
        Me.RB_FINISHED_NOT_DELIVERED.Checked = True
        Me.RB_FINISHED_NOT_DELIVERED.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_FINISHED_NOT_DELIVERED.ForeColor = System.Drawing.Color.Black
        Me.RB_FINISHED_NOT_DELIVERED.Location = New System.Drawing.Point(6, 19)
        Me.RB_FINISHED_NOT_DELIVERED.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.RB_FINISHED_NOT_DELIVERED.Name = "RB_FINISHED_NOT_DELIVERED"
        Me.RB_FINISHED_NOT_DELIVERED.Size = New System.Drawing.Size(212, 21)
        Me.RB_FINISHED_NOT_DELIVERED.TabIndex = 267
        Me.RB_FINISHED_NOT_DELIVERED.TabStop = True
        Me.RB_FINISHED_NOT_DELIVERED.Text = "FINISHED - NOT DELIVERED"
        Me.RB_FINISHED_NOT_DELIVERED.UseVisualStyleBackColor = True
        '
        'RB_PENDING_ORDERS
        '
        Me.RB_PENDING_ORDERS.AutoSize = True
        Me.RB_PENDING_ORDERS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_PENDING_ORDERS.ForeColor = System.Drawing.Color.Black
        Me.RB_PENDING_ORDERS.Location = New System.Drawing.Point(4, 94)
        Me.RB_PENDING_ORDERS.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.RB_PENDING_ORDERS.Name = "RB_PENDING_ORDERS"
        Me.RB_PENDING_ORDERS.Size = New System.Drawing.Size(151, 21)
        Me.RB_PENDING_ORDERS.TabIndex = 265
        Me.RB_PENDING_ORDERS.Text = "PENDING ORDERS"
        Me.RB_PENDING_ORDERS.UseVisualStyleBackColor = True
        '
        'P_Update
        '
        Me.P_Update.Controls.Add(Me.B_Cancel)
        Me.P_Update.Controls.Add(Me.CB_Delivered_By)
        Me.P_Update.Controls.Add(Me.Label5)
        Me.P_Update.Controls.Add(Me.PB_Image)
        Me.P_Update.Controls.Add(Me.BP__Capture_Image)
        Me.P_Update.Controls.Add(Me.Label12)
        Me.P_Update.Controls.Add(Me.CB_STATUS)
        Me.P_Update.Controls.Add(Me.Label4)
        Me.P_Update.Controls.Add(Me.T_Notes)
        Me.P_Update.Controls.Add(Me.Label1)
        Me.P_Update.Controls.Add(Me.B_Update)
        Me.P_Update.Controls.Add(Me.T_Delivered_To)
        Me.P_Update.Location = New System.Drawing.Point(944, 217)
        Me.P_Update.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.P_Update.Name = "P_Update"
        Me.P_Update.Size = New System.Drawing.Size(415, 443)
        Me.P_Update.TabIndex = 18761
        Me.P_Update.Visible = False
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(223, 390)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(148, 45)
        Me.B_Cancel.TabIndex = 77848
        Me.B_Cancel.Text = "CANCEL"
        Me.B_Cancel.UseVisualStyleBackColor = True
        '
        'CB_Delivered_By
        '
        Me.CB_Delivered_By.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Delivered_By.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Delivered_By.ForeColor = System.Drawing.Color.Black
        Me.CB_Delivered_By.FormattingEnabled = True
        Me.CB_Delivered_By.Location = New System.Drawing.Point(28, 186)
        Me.CB_Delivered_By.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_Delivered_By.Name = "CB_Delivered_By"
        Me.CB_Delivered_By.Size = New System.Drawing.Size(266, 24)
        Me.CB_Delivered_By.TabIndex = 77847
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 166)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 17)
        Me.Label5.TabIndex = 77846
        Me.Label5.Text = "DELIVERED By"
        '
        'PB_Image
        '
        Me.PB_Image.Location = New System.Drawing.Point(28, 7)
        Me.PB_Image.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PB_Image.Name = "PB_Image"
        Me.PB_Image.Size = New System.Drawing.Size(159, 106)
        Me.PB_Image.TabIndex = 77844
        Me.PB_Image.TabStop = False
        '
        'BP__Capture_Image
        '
        Me.BP__Capture_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP__Capture_Image.BackgroundImage = CType(resources.GetObject("BP__Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP__Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP__Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP__Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP__Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP__Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP__Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP__Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP__Capture_Image.Location = New System.Drawing.Point(223, 30)
        Me.BP__Capture_Image.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP__Capture_Image.Name = "BP__Capture_Image"
        Me.BP__Capture_Image.Size = New System.Drawing.Size(67, 61)
        Me.BP__Capture_Image.TabIndex = 77843
        Me.BP__Capture_Image.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(28, 118)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 17)
        Me.Label12.TabIndex = 18769
        Me.Label12.Text = "STATUS"
        '
        'CB_STATUS
        '
        Me.CB_STATUS.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_STATUS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_STATUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_STATUS.ForeColor = System.Drawing.Color.Black
        Me.CB_STATUS.FormattingEnabled = True
        Me.CB_STATUS.Items.AddRange(New Object() {"Pending", "Delivered"})
        Me.CB_STATUS.Location = New System.Drawing.Point(28, 137)
        Me.CB_STATUS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_STATUS.Name = "CB_STATUS"
        Me.CB_STATUS.Size = New System.Drawing.Size(270, 25)
        Me.CB_STATUS.TabIndex = 18768
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(24, 265)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 18767
        Me.Label4.Text = "NOTES"
        '
        'T_Notes
        '
        Me.T_Notes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_Notes.Location = New System.Drawing.Point(27, 284)
        Me.T_Notes.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Notes.Multiline = True
        Me.T_Notes.Name = "T_Notes"
        Me.T_Notes.Size = New System.Drawing.Size(270, 96)
        Me.T_Notes.TabIndex = 18766
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(24, 215)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 17)
        Me.Label1.TabIndex = 18765
        Me.Label1.Text = "DELIVERED To"
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(27, 390)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(148, 45)
        Me.B_Update.TabIndex = 18762
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = True
        '
        'T_Delivered_To
        '
        Me.T_Delivered_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Delivered_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Delivered_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Delivered_To.ForeColor = System.Drawing.Color.Black
        Me.T_Delivered_To.Location = New System.Drawing.Point(27, 235)
        Me.T_Delivered_To.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Delivered_To.Name = "T_Delivered_To"
        Me.T_Delivered_To.Size = New System.Drawing.Size(270, 23)
        Me.T_Delivered_To.TabIndex = 18764
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(617, 27)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 17)
        Me.Label3.TabIndex = 18763
        Me.Label3.Text = "ORDER #"
        '
        'T_ORDER_NUMBER
        '
        Me.T_ORDER_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_ORDER_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_ORDER_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_ORDER_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_ORDER_NUMBER.Location = New System.Drawing.Point(620, 46)
        Me.T_ORDER_NUMBER.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_ORDER_NUMBER.Name = "T_ORDER_NUMBER"
        Me.T_ORDER_NUMBER.Size = New System.Drawing.Size(160, 23)
        Me.T_ORDER_NUMBER.TabIndex = 18762
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(811, 27)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(162, 17)
        Me.Label6.TabIndex = 18765
        Me.Label6.Text = "CLIENT NAME / MOBILE"
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(814, 46)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(208, 23)
        Me.T_Name_Mobile.TabIndex = 18764
        '
        'CB_Finish_Time
        '
        Me.CB_Finish_Time.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Finish_Time.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Finish_Time.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Time.FormattingEnabled = True
        Me.CB_Finish_Time.Items.AddRange(New Object() {"1 Hour", "2 Hours", "Today"})
        Me.CB_Finish_Time.Location = New System.Drawing.Point(28, 33)
        Me.CB_Finish_Time.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Finish_Time.Name = "CB_Finish_Time"
        Me.CB_Finish_Time.Size = New System.Drawing.Size(271, 24)
        Me.CB_Finish_Time.TabIndex = 77846
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(25, 12)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 17)
        Me.Label17.TabIndex = 77845
        Me.Label17.Text = "Finish Time"
        '
        'B_Update_Finish_Time
        '
        Me.B_Update_Finish_Time.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Finish_Time.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Finish_Time.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Finish_Time.FlatAppearance.BorderSize = 0
        Me.B_Update_Finish_Time.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Finish_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Finish_Time.ForeColor = System.Drawing.Color.White
        Me.B_Update_Finish_Time.Location = New System.Drawing.Point(311, 13)
        Me.B_Update_Finish_Time.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Update_Finish_Time.Name = "B_Update_Finish_Time"
        Me.B_Update_Finish_Time.Size = New System.Drawing.Size(89, 50)
        Me.B_Update_Finish_Time.TabIndex = 77849
        Me.B_Update_Finish_Time.Text = "Update Finish Time"
        Me.B_Update_Finish_Time.UseVisualStyleBackColor = True
        '
        'P_Pending
        '
        Me.P_Pending.Controls.Add(Me.B_Update_Finish_Time)
        Me.P_Pending.Controls.Add(Me.CB_Finish_Time)
        Me.P_Pending.Controls.Add(Me.Label17)
        Me.P_Pending.Location = New System.Drawing.Point(944, 136)
        Me.P_Pending.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Pending.Name = "P_Pending"
        Me.P_Pending.Size = New System.Drawing.Size(415, 77)
        Me.P_Pending.TabIndex = 77849
        Me.P_Pending.Visible = False
        '
        'Frm_Pending_Orders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.P_Pending)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Name_Mobile)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_ORDER_NUMBER)
        Me.Controls.Add(Me.P_Update)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Total_Pending)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Search)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "Frm_Pending_Orders"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pending Orders"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.P_Update.ResumeLayout(False)
        Me.P_Update.PerformLayout()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Pending.ResumeLayout(False)
        Me.P_Pending.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents B_Search As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_CLOSE As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Total_Pending As TextBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label36 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label40 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RB_FINISHED_DELIVERED As RadioButton
    Friend WithEvents RB_FINISHED As RadioButton
    Friend WithEvents RB_FINISHED_NOT_DELIVERED As RadioButton
    Friend WithEvents RB_PENDING_ORDERS As RadioButton
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents P_Update As Panel
    Friend WithEvents B_Update As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents T_ORDER_NUMBER As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Notes As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Delivered_To As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_STATUS As ComboBox
    Friend WithEvents PB_Image As PictureBox
    Friend WithEvents BP__Capture_Image As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_Delivered_By As ComboBox
    Friend WithEvents B_Cancel As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Name_Mobile As TextBox
    Friend WithEvents B_Update_Finish_Time As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents CB_Finish_Time As ComboBox
    Friend WithEvents P_Pending As Panel
End Class
