<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Torrinia_Online_Integration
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Torrinia_Online_Integration))
        Me.TC = New System.Windows.Forms.TabControl()
        Me.TP1 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_S_Category = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_S_Collection = New System.Windows.Forms.TextBox()
        Me.CB_Skip_Images = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_S_STATUS = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_SEARCH = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_S_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.TP3 = New System.Windows.Forms.TabPage()
        Me.B_Update_Details = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_SIZE = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_GOLD_COLOR = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_STATUS = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_CATEGORY = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.B_BACK = New System.Windows.Forms.Button()
        Me.T_COLLECTION = New System.Windows.Forms.TextBox()
        Me.DTP_Deadline = New System.Windows.Forms.DateTimePicker()
        Me.DTP_Entry = New System.Windows.Forms.DateTimePicker()
        Me.T_Order_Number = New System.Windows.Forms.TextBox()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.L_Invoice = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.B_FINALIZE_ORDER = New System.Windows.Forms.Button()
        Me.B_MOVE_TO_PRODUCTION = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.TC.SuspendLayout()
        Me.TP1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TP3.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC
        '
        Me.TC.Controls.Add(Me.TP3)
        Me.TC.Controls.Add(Me.TP1)
        Me.TC.Location = New System.Drawing.Point(12, 63)
        Me.TC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TC.Name = "TC"
        Me.TC.SelectedIndex = 0
        Me.TC.Size = New System.Drawing.Size(1910, 864)
        Me.TC.TabIndex = 0
        '
        'TP1
        '
        Me.TP1.Controls.Add(Me.Label12)
        Me.TP1.Controls.Add(Me.T_S_Category)
        Me.TP1.Controls.Add(Me.Label11)
        Me.TP1.Controls.Add(Me.T_S_Collection)
        Me.TP1.Controls.Add(Me.DG)
        Me.TP1.Controls.Add(Me.CB_Skip_Images)
        Me.TP1.Controls.Add(Me.Button1)
        Me.TP1.Controls.Add(Me.GroupBox1)
        Me.TP1.Controls.Add(Me.CB_S_STATUS)
        Me.TP1.Controls.Add(Me.Label1)
        Me.TP1.Controls.Add(Me.B_SEARCH)
        Me.TP1.Controls.Add(Me.Label18)
        Me.TP1.Controls.Add(Me.T_S_Name_Mobile)
        Me.TP1.Location = New System.Drawing.Point(4, 25)
        Me.TP1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP1.Name = "TP1"
        Me.TP1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP1.Size = New System.Drawing.Size(1902, 835)
        Me.TP1.TabIndex = 0
        Me.TP1.Text = "Order Filtering"
        Me.TP1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(753, 32)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(190, 20)
        Me.Label12.TabIndex = 18703
        Me.Label12.Text = "FILTER BY CATEGORY"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_S_Category
        '
        Me.T_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Category.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Category.ForeColor = System.Drawing.Color.Black
        Me.T_S_Category.Location = New System.Drawing.Point(756, 59)
        Me.T_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Category.Name = "T_S_Category"
        Me.T_S_Category.Size = New System.Drawing.Size(194, 26)
        Me.T_S_Category.TabIndex = 18702
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(965, 32)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(205, 20)
        Me.Label11.TabIndex = 18701
        Me.Label11.Text = "FILTER BY COLLECTION"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_S_Collection
        '
        Me.T_S_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Collection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Collection.ForeColor = System.Drawing.Color.Black
        Me.T_S_Collection.Location = New System.Drawing.Point(964, 59)
        Me.T_S_Collection.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Collection.Name = "T_S_Collection"
        Me.T_S_Collection.Size = New System.Drawing.Size(258, 26)
        Me.T_S_Collection.TabIndex = 18700
        '
        'CB_Skip_Images
        '
        Me.CB_Skip_Images.AutoSize = True
        Me.CB_Skip_Images.BackColor = System.Drawing.Color.Gray
        Me.CB_Skip_Images.Checked = True
        Me.CB_Skip_Images.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Skip_Images.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Skip_Images.ForeColor = System.Drawing.Color.White
        Me.CB_Skip_Images.Location = New System.Drawing.Point(1448, 7)
        Me.CB_Skip_Images.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Skip_Images.Name = "CB_Skip_Images"
        Me.CB_Skip_Images.Size = New System.Drawing.Size(137, 24)
        Me.CB_Skip_Images.TabIndex = 18699
        Me.CB_Skip_Images.Text = "SKIP IMAGES"
        Me.CB_Skip_Images.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Skip_Images.UseVisualStyleBackColor = True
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
        Me.Button1.Location = New System.Drawing.Point(1627, 43)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(149, 57)
        Me.Button1.TabIndex = 18698
        Me.Button1.Text = "SETUP ORDER TYPE"
        Me.Button1.UseVisualStyleBackColor = False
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
        Me.GroupBox1.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(491, 107)
        Me.GroupBox1.TabIndex = 18697
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "START DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(165, 33)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 20)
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
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 42)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(123, 24)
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
        Me.DTP_From.Location = New System.Drawing.Point(243, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(236, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(181, 73)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 20)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(243, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(236, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'CB_S_STATUS
        '
        Me.CB_S_STATUS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_STATUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_STATUS.ForeColor = System.Drawing.Color.Black
        Me.CB_S_STATUS.FormattingEnabled = True
        Me.CB_S_STATUS.Items.AddRange(New Object() {"New", "OnGoing", "Finished", "Deleted"})
        Me.CB_S_STATUS.Location = New System.Drawing.Point(1244, 57)
        Me.CB_S_STATUS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_STATUS.Name = "CB_S_STATUS"
        Me.CB_S_STATUS.Size = New System.Drawing.Size(172, 28)
        Me.CB_S_STATUS.TabIndex = 2026
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1240, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 20)
        Me.Label1.TabIndex = 2015
        Me.Label1.Text = "STATUS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_SEARCH
        '
        Me.B_SEARCH.BackColor = System.Drawing.Color.Gray
        Me.B_SEARCH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SEARCH.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_SEARCH.FlatAppearance.BorderSize = 0
        Me.B_SEARCH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SEARCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_SEARCH.ForeColor = System.Drawing.Color.White
        Me.B_SEARCH.Location = New System.Drawing.Point(1448, 43)
        Me.B_SEARCH.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_SEARCH.Name = "B_SEARCH"
        Me.B_SEARCH.Size = New System.Drawing.Size(149, 57)
        Me.B_SEARCH.TabIndex = 2012
        Me.B_SEARCH.Text = "SEARCH"
        Me.B_SEARCH.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(522, 32)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(210, 20)
        Me.Label18.TabIndex = 1916
        Me.Label18.Text = "FILTER BY CLIENT NAME"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_S_Name_Mobile
        '
        Me.T_S_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_S_Name_Mobile.Location = New System.Drawing.Point(522, 59)
        Me.T_S_Name_Mobile.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Name_Mobile.Name = "T_S_Name_Mobile"
        Me.T_S_Name_Mobile.Size = New System.Drawing.Size(218, 26)
        Me.T_S_Name_Mobile.TabIndex = 1915
        '
        'TP3
        '
        Me.TP3.Controls.Add(Me.B_Update_Details)
        Me.TP3.Controls.Add(Me.Button4)
        Me.TP3.Controls.Add(Me.Button3)
        Me.TP3.Controls.Add(Me.Button2)
        Me.TP3.Controls.Add(Me.T_Remarks)
        Me.TP3.Controls.Add(Me.Label10)
        Me.TP3.Controls.Add(Me.T_SIZE)
        Me.TP3.Controls.Add(Me.Label9)
        Me.TP3.Controls.Add(Me.T_GOLD_COLOR)
        Me.TP3.Controls.Add(Me.Label7)
        Me.TP3.Controls.Add(Me.T_STATUS)
        Me.TP3.Controls.Add(Me.Label6)
        Me.TP3.Controls.Add(Me.T_QTY)
        Me.TP3.Controls.Add(Me.Label5)
        Me.TP3.Controls.Add(Me.T_CATEGORY)
        Me.TP3.Controls.Add(Me.Label4)
        Me.TP3.Controls.Add(Me.B_BACK)
        Me.TP3.Controls.Add(Me.T_COLLECTION)
        Me.TP3.Controls.Add(Me.DTP_Deadline)
        Me.TP3.Controls.Add(Me.DTP_Entry)
        Me.TP3.Controls.Add(Me.T_Order_Number)
        Me.TP3.Controls.Add(Me.T_Name)
        Me.TP3.Controls.Add(Me.Label3)
        Me.TP3.Controls.Add(Me.DG_Details)
        Me.TP3.Controls.Add(Me.Label16)
        Me.TP3.Controls.Add(Me.Label17)
        Me.TP3.Controls.Add(Me.L_Invoice)
        Me.TP3.Controls.Add(Me.Label2)
        Me.TP3.Controls.Add(Me.PB1)
        Me.TP3.Controls.Add(Me.B_FINALIZE_ORDER)
        Me.TP3.Controls.Add(Me.B_MOVE_TO_PRODUCTION)
        Me.TP3.Location = New System.Drawing.Point(4, 25)
        Me.TP3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP3.Name = "TP3"
        Me.TP3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TP3.Size = New System.Drawing.Size(1902, 835)
        Me.TP3.TabIndex = 1
        Me.TP3.Text = "Order Details"
        Me.TP3.UseVisualStyleBackColor = True
        '
        'B_Update_Details
        '
        Me.B_Update_Details.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Details.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update_Details.FlatAppearance.BorderSize = 0
        Me.B_Update_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Update_Details.ForeColor = System.Drawing.Color.White
        Me.B_Update_Details.Location = New System.Drawing.Point(1092, 409)
        Me.B_Update_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Details.Name = "B_Update_Details"
        Me.B_Update_Details.Size = New System.Drawing.Size(185, 57)
        Me.B_Update_Details.TabIndex = 2104
        Me.B_Update_Details.Text = "UPDATE DETAILS"
        Me.B_Update_Details.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1321, 135)
        Me.Button4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(144, 57)
        Me.Button4.TabIndex = 2103
        Me.Button4.Text = "UPDATE STATUS ONGOING"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1321, 66)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(141, 57)
        Me.Button3.TabIndex = 2102
        Me.Button3.Text = "UPDATE STATUS NEW"
        Me.Button3.UseVisualStyleBackColor = False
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
        Me.Button2.Location = New System.Drawing.Point(1092, 204)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(185, 57)
        Me.Button2.TabIndex = 2101
        Me.Button2.Text = "DELETE ORDER"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.MistyRose
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(779, 281)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(637, 59)
        Me.T_Remarks.TabIndex = 2100
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(773, 254)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 25)
        Me.Label10.TabIndex = 2099
        Me.Label10.Text = "REMARKS"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_SIZE
        '
        Me.T_SIZE.BackColor = System.Drawing.Color.MistyRose
        Me.T_SIZE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SIZE.ForeColor = System.Drawing.Color.Black
        Me.T_SIZE.Location = New System.Drawing.Point(423, 281)
        Me.T_SIZE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SIZE.Name = "T_SIZE"
        Me.T_SIZE.Size = New System.Drawing.Size(282, 26)
        Me.T_SIZE.TabIndex = 2098
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(419, 254)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 25)
        Me.Label9.TabIndex = 2097
        Me.Label9.Text = "SIZE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_GOLD_COLOR
        '
        Me.T_GOLD_COLOR.BackColor = System.Drawing.Color.MistyRose
        Me.T_GOLD_COLOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_GOLD_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_GOLD_COLOR.ForeColor = System.Drawing.Color.Black
        Me.T_GOLD_COLOR.Location = New System.Drawing.Point(20, 281)
        Me.T_GOLD_COLOR.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_GOLD_COLOR.Name = "T_GOLD_COLOR"
        Me.T_GOLD_COLOR.Size = New System.Drawing.Size(282, 26)
        Me.T_GOLD_COLOR.TabIndex = 2096
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(16, 254)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 25)
        Me.Label7.TabIndex = 2095
        Me.Label7.Text = "GOLD COLOR"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_STATUS
        '
        Me.T_STATUS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_STATUS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_STATUS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_STATUS.ForeColor = System.Drawing.Color.Black
        Me.T_STATUS.Location = New System.Drawing.Point(1092, 32)
        Me.T_STATUS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_STATUS.Name = "T_STATUS"
        Me.T_STATUS.Size = New System.Drawing.Size(185, 26)
        Me.T_STATUS.TabIndex = 2094
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1088, 4)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 25)
        Me.Label6.TabIndex = 2093
        Me.Label6.Text = "STATUS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.MistyRose
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(172, 127)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(130, 26)
        Me.T_QTY.TabIndex = 2092
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(168, 98)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 25)
        Me.Label5.TabIndex = 2091
        Me.Label5.Text = "QTY"
        '
        'T_CATEGORY
        '
        Me.T_CATEGORY.BackColor = System.Drawing.Color.MistyRose
        Me.T_CATEGORY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CATEGORY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_CATEGORY.ForeColor = System.Drawing.Color.Black
        Me.T_CATEGORY.Location = New System.Drawing.Point(20, 204)
        Me.T_CATEGORY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_CATEGORY.Name = "T_CATEGORY"
        Me.T_CATEGORY.Size = New System.Drawing.Size(282, 26)
        Me.T_CATEGORY.TabIndex = 2090
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 176)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 25)
        Me.Label4.TabIndex = 2089
        Me.Label4.Text = "CATEGORY"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_BACK
        '
        Me.B_BACK.BackColor = System.Drawing.Color.Gray
        Me.B_BACK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_BACK.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_BACK.FlatAppearance.BorderSize = 0
        Me.B_BACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_BACK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_BACK.ForeColor = System.Drawing.Color.White
        Me.B_BACK.Location = New System.Drawing.Point(1092, 597)
        Me.B_BACK.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_BACK.Name = "B_BACK"
        Me.B_BACK.Size = New System.Drawing.Size(185, 57)
        Me.B_BACK.TabIndex = 2088
        Me.B_BACK.Text = "BACK"
        Me.B_BACK.UseVisualStyleBackColor = False
        '
        'T_COLLECTION
        '
        Me.T_COLLECTION.BackColor = System.Drawing.Color.MistyRose
        Me.T_COLLECTION.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_COLLECTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_COLLECTION.ForeColor = System.Drawing.Color.Black
        Me.T_COLLECTION.Location = New System.Drawing.Point(423, 204)
        Me.T_COLLECTION.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_COLLECTION.Name = "T_COLLECTION"
        Me.T_COLLECTION.Size = New System.Drawing.Size(282, 26)
        Me.T_COLLECTION.TabIndex = 2087
        '
        'DTP_Deadline
        '
        Me.DTP_Deadline.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Deadline.CalendarMonthBackground = System.Drawing.Color.Coral
        Me.DTP_Deadline.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Deadline.Enabled = False
        Me.DTP_Deadline.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Deadline.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Deadline.Location = New System.Drawing.Point(423, 128)
        Me.DTP_Deadline.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Deadline.Name = "DTP_Deadline"
        Me.DTP_Deadline.Size = New System.Drawing.Size(281, 26)
        Me.DTP_Deadline.TabIndex = 2086
        '
        'DTP_Entry
        '
        Me.DTP_Entry.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Entry.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Entry.Enabled = False
        Me.DTP_Entry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Entry.Location = New System.Drawing.Point(423, 43)
        Me.DTP_Entry.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Entry.Name = "DTP_Entry"
        Me.DTP_Entry.Size = New System.Drawing.Size(281, 26)
        Me.DTP_Entry.TabIndex = 2085
        '
        'T_Order_Number
        '
        Me.T_Order_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Order_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Order_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Order_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Order_Number.Location = New System.Drawing.Point(20, 127)
        Me.T_Order_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Order_Number.Name = "T_Order_Number"
        Me.T_Order_Number.Size = New System.Drawing.Size(130, 26)
        Me.T_Order_Number.TabIndex = 2084
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(20, 43)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(282, 26)
        Me.T_Name.TabIndex = 2083
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(419, 176)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 25)
        Me.Label3.TabIndex = 2081
        Me.Label3.Text = "COLLECTION"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DG_Details
        '
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Details.ColumnHeadersHeight = 25
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Details.Location = New System.Drawing.Point(20, 347)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 57
        Me.DG_Details.RowTemplate.Height = 30
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(993, 268)
        Me.DG_Details.TabIndex = 1918
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(419, 98)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 25)
        Me.Label16.TabIndex = 2080
        Me.Label16.Text = "DEADLINE"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(419, 15)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(138, 25)
        Me.Label17.TabIndex = 2079
        Me.Label17.Text = "START DATE"
        '
        'L_Invoice
        '
        Me.L_Invoice.AutoSize = True
        Me.L_Invoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Invoice.ForeColor = System.Drawing.Color.Black
        Me.L_Invoice.Location = New System.Drawing.Point(16, 98)
        Me.L_Invoice.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Invoice.Name = "L_Invoice"
        Me.L_Invoice.Size = New System.Drawing.Size(92, 25)
        Me.L_Invoice.TabIndex = 2051
        Me.L_Invoice.Text = "ORDER#"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 25)
        Me.Label2.TabIndex = 2049
        Me.Label2.Text = "NAME"
        '
        'PB1
        '
        Me.PB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB1.Location = New System.Drawing.Point(779, 15)
        Me.PB1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(284, 215)
        Me.PB1.TabIndex = 2082
        Me.PB1.TabStop = False
        '
        'B_FINALIZE_ORDER
        '
        Me.B_FINALIZE_ORDER.BackColor = System.Drawing.Color.Gray
        Me.B_FINALIZE_ORDER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_FINALIZE_ORDER.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_FINALIZE_ORDER.FlatAppearance.BorderSize = 0
        Me.B_FINALIZE_ORDER.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_FINALIZE_ORDER.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_FINALIZE_ORDER.ForeColor = System.Drawing.Color.White
        Me.B_FINALIZE_ORDER.Location = New System.Drawing.Point(1092, 135)
        Me.B_FINALIZE_ORDER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_FINALIZE_ORDER.Name = "B_FINALIZE_ORDER"
        Me.B_FINALIZE_ORDER.Size = New System.Drawing.Size(185, 57)
        Me.B_FINALIZE_ORDER.TabIndex = 2014
        Me.B_FINALIZE_ORDER.Text = "FINALIZE ORDER"
        Me.B_FINALIZE_ORDER.UseVisualStyleBackColor = False
        '
        'B_MOVE_TO_PRODUCTION
        '
        Me.B_MOVE_TO_PRODUCTION.BackColor = System.Drawing.Color.Gray
        Me.B_MOVE_TO_PRODUCTION.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_MOVE_TO_PRODUCTION.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_MOVE_TO_PRODUCTION.FlatAppearance.BorderSize = 0
        Me.B_MOVE_TO_PRODUCTION.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_MOVE_TO_PRODUCTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_MOVE_TO_PRODUCTION.ForeColor = System.Drawing.Color.White
        Me.B_MOVE_TO_PRODUCTION.Location = New System.Drawing.Point(1092, 66)
        Me.B_MOVE_TO_PRODUCTION.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_MOVE_TO_PRODUCTION.Name = "B_MOVE_TO_PRODUCTION"
        Me.B_MOVE_TO_PRODUCTION.Size = New System.Drawing.Size(185, 57)
        Me.B_MOVE_TO_PRODUCTION.TabIndex = 2013
        Me.B_MOVE_TO_PRODUCTION.Text = "MOVE TO PRODUCTION"
        Me.B_MOVE_TO_PRODUCTION.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG.ColumnHeadersHeight = 40
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG.Location = New System.Drawing.Point(12, 138)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 80
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1885, 874)
        Me.DG.TabIndex = 1917
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 83
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1667, 948)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(179, 59)
        Me.B_Close.TabIndex = 2013
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(495, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(261, 36)
        Me.Label8.TabIndex = 1914
        Me.Label8.Text = "ONLINE ORDERS"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.BackgroundColor = System.Drawing.Color.Blue
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_TEMP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_TEMP.DefaultCellStyle = DataGridViewCellStyle6
        Me.DG_TEMP.Location = New System.Drawing.Point(48, 27)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(37, 30)
        Me.DG_TEMP.TabIndex = 18644
        Me.DG_TEMP.Visible = False
        '
        'Frm_Operations_Torrinia_Online_Integration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1015)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TC)
        Me.Controls.Add(Me.B_Close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Operations_Torrinia_Online_Integration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Online Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TC.ResumeLayout(False)
        Me.TP1.ResumeLayout(False)
        Me.TP1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TP3.ResumeLayout(False)
        Me.TP3.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TC As TabControl
    Friend WithEvents TP1 As TabPage
    Friend WithEvents TP3 As TabPage
    Friend WithEvents Label8 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_S_Name_Mobile As TextBox
    Friend WithEvents B_Close As Button
    Friend WithEvents B_SEARCH As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_S_STATUS As ComboBox
    Friend WithEvents B_FINALIZE_ORDER As Button
    Friend WithEvents B_MOVE_TO_PRODUCTION As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents L_Invoice As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents PB1 As PictureBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents T_Order_Number As TextBox
    Friend WithEvents T_Name As TextBox
    Friend WithEvents B_BACK As Button
    Friend WithEvents T_COLLECTION As TextBox
    Friend WithEvents DTP_Deadline As DateTimePicker
    Friend WithEvents DTP_Entry As DateTimePicker
    Friend WithEvents T_STATUS As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_CATEGORY As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_SIZE As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_GOLD_COLOR As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label36 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label40 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents CB_Skip_Images As CheckBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents B_Update_Details As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents T_S_Collection As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents T_S_Category As TextBox
End Class
