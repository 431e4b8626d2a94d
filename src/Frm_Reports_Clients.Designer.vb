Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Clients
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Clients))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Less_Zero = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_LookUp = New System.Windows.Forms.TextBox()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Clients = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Ring_Size = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Print_Report = New System.Windows.Forms.Button()
        Me.L_995 = New System.Windows.Forms.Label()
        Me.T_Total_995 = New System.Windows.Forms.TextBox()
        Me.CB_Balance = New System.Windows.Forms.CheckBox()
        Me.CB_Sender_ID = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Count = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_SMS_Body = New System.Windows.Forms.TextBox()
        Me.CB_SMS_Client_Name = New System.Windows.Forms.CheckBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CB_Between = New System.Windows.Forms.CheckBox()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DTP_FROM = New System.Windows.Forms.DateTimePicker()
        Me.DTP_Last_Transaction = New System.Windows.Forms.DateTimePicker()
        Me.CB_Last_Transaction_All = New System.Windows.Forms.CheckBox()
        Me.CB_Last_Transaction_Less = New System.Windows.Forms.CheckBox()
        Me.P_SMS = New System.Windows.Forms.Panel()
        Me.CB_SMS = New System.Windows.Forms.CheckBox()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Export2 = New System.Windows.Forms.Button()
        Me.CB_SEND_EMAIL = New System.Windows.Forms.CheckBox()
        Me.P_Email = New System.Windows.Forms.Panel()
        Me.B_Browse = New System.Windows.Forms.Button()
        Me.T_Directory = New System.Windows.Forms.TextBox()
        Me.T_EMAIL_SUBJECT = New System.Windows.Forms.TextBox()
        Me.T_EMAIL_BODY = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.DG_Temp1 = New System.Windows.Forms.DataGridView()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.B_Client_360 = New System.Windows.Forms.Button()
        Me.L_Silver = New System.Windows.Forms.Label()
        Me.T_Total_Silver = New System.Windows.Forms.TextBox()
        Me.B_Suggest_Items = New System.Windows.Forms.Button()
        Me.B_Collection_Remaining_Items = New System.Windows.Forms.Button()
        Me.B_Client_Wishlist = New System.Windows.Forms.Button()
        Me.DG_Col_Price_Wish = New System.Windows.Forms.DataGridView()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.P_SMS.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Email.SuspendLayout()
        CType(Me.DG_Temp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Col_Price_Wish, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_Zero)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(187, 93)
        Me.GroupBox2.TabIndex = 269
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ACCOUNT BALANCE"
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(22, 72)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(107, 20)
        Me.RB_Qty_All.TabIndex = 259
        Me.RB_Qty_All.TabStop = True
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Less_Zero
        '
        Me.RB_QTY_Less_Zero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_QTY_Less_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_Zero.Location = New System.Drawing.Point(22, 46)
        Me.RB_QTY_Less_Zero.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_QTY_Less_Zero.Name = "RB_QTY_Less_Zero"
        Me.RB_QTY_Less_Zero.Size = New System.Drawing.Size(107, 20)
        Me.RB_QTY_Less_Zero.TabIndex = 258
        Me.RB_QTY_Less_Zero.Text = "< 0"
        Me.RB_QTY_Less_Zero.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(22, 20)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(107, 20)
        Me.RB_QTY_Greater_Zero.TabIndex = 257
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(211, 11)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(209, 17)
        Me.Label15.TabIndex = 271
        Me.Label15.Text = "SEARCH BY NAME OR MOBILE"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_LookUp
        '
        Me.T_LookUp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_LookUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LookUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_LookUp.ForeColor = System.Drawing.Color.Black
        Me.T_LookUp.Location = New System.Drawing.Point(208, 31)
        Me.T_LookUp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_LookUp.Name = "T_LookUp"
        Me.T_LookUp.Size = New System.Drawing.Size(240, 22)
        Me.T_LookUp.TabIndex = 270
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(214, 653)
        Me.L_CASH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(108, 17)
        Me.L_CASH.TabIndex = 388
        Me.L_CASH.Text = "TOTAL MONEY"
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.White
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.HideSelection = False
        Me.T_Total.Location = New System.Drawing.Point(354, 654)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(216, 15)
        Me.T_Total.TabIndex = 387
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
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
        Me.DG.Location = New System.Drawing.Point(12, 110)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 62
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(919, 531)
        Me.DG.TabIndex = 599
        '
        'Column1
        '
        Me.Column1.HeaderText = "SELECT"
        Me.Column1.MinimumWidth = 8
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.Width = 54
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(212, 686)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 17)
        Me.Label1.TabIndex = 601
        Me.Label1.Text = "TOTAL CLIENTS"
        '
        'T_Total_Clients
        '
        Me.T_Total_Clients.BackColor = System.Drawing.Color.White
        Me.T_Total_Clients.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Clients.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Clients.HideSelection = False
        Me.T_Total_Clients.Location = New System.Drawing.Point(354, 687)
        Me.T_Total_Clients.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total_Clients.Name = "T_Total_Clients"
        Me.T_Total_Clients.Size = New System.Drawing.Size(216, 15)
        Me.T_Total_Clients.TabIndex = 602
        Me.T_Total_Clients.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(472, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 17)
        Me.Label2.TabIndex = 1893
        Me.Label2.Text = "SEARCH BY RING SIZE"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Ring_Size
        '
        Me.T_Ring_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ring_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ring_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ring_Size.ForeColor = System.Drawing.Color.Black
        Me.T_Ring_Size.Location = New System.Drawing.Point(476, 31)
        Me.T_Ring_Size.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Ring_Size.Name = "T_Ring_Size"
        Me.T_Ring_Size.Size = New System.Drawing.Size(139, 22)
        Me.T_Ring_Size.TabIndex = 1892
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
        Me.Button2.Location = New System.Drawing.Point(1000, 84)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(152, 44)
        Me.Button2.TabIndex = 2017
        Me.Button2.Text = "SEARCH"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1006, 691)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(272, 44)
        Me.Button3.TabIndex = 2018
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'B_Print_Report
        '
        Me.B_Print_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Report.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Report.FlatAppearance.BorderSize = 0
        Me.B_Print_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Report.ForeColor = System.Drawing.Color.White
        Me.B_Print_Report.Location = New System.Drawing.Point(34, 653)
        Me.B_Print_Report.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Print_Report.Name = "B_Print_Report"
        Me.B_Print_Report.Size = New System.Drawing.Size(127, 37)
        Me.B_Print_Report.TabIndex = 2019
        Me.B_Print_Report.Text = "PRINT REPORT"
        Me.B_Print_Report.UseVisualStyleBackColor = False
        '
        'L_995
        '
        Me.L_995.AutoSize = True
        Me.L_995.BackColor = System.Drawing.Color.White
        Me.L_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_995.ForeColor = System.Drawing.Color.Black
        Me.L_995.Location = New System.Drawing.Point(608, 653)
        Me.L_995.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_995.Name = "L_995"
        Me.L_995.Size = New System.Drawing.Size(82, 17)
        Me.L_995.TabIndex = 2021
        Me.L_995.Text = "TOTAL 995"
        '
        'T_Total_995
        '
        Me.T_Total_995.BackColor = System.Drawing.Color.White
        Me.T_Total_995.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_995.HideSelection = False
        Me.T_Total_995.Location = New System.Drawing.Point(716, 653)
        Me.T_Total_995.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total_995.Multiline = True
        Me.T_Total_995.Name = "T_Total_995"
        Me.T_Total_995.Size = New System.Drawing.Size(164, 23)
        Me.T_Total_995.TabIndex = 2020
        Me.T_Total_995.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CB_Balance
        '
        Me.CB_Balance.BackColor = System.Drawing.Color.Gray
        Me.CB_Balance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Balance.ForeColor = System.Drawing.Color.White
        Me.CB_Balance.Location = New System.Drawing.Point(176, 53)
        Me.CB_Balance.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Balance.Name = "CB_Balance"
        Me.CB_Balance.Size = New System.Drawing.Size(106, 23)
        Me.CB_Balance.TabIndex = 2031
        Me.CB_Balance.Text = "BALANCE"
        Me.CB_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Balance.UseVisualStyleBackColor = True
        '
        'CB_Sender_ID
        '
        Me.CB_Sender_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Sender_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Sender_ID.FormattingEnabled = True
        Me.CB_Sender_ID.Location = New System.Drawing.Point(10, 115)
        Me.CB_Sender_ID.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Sender_ID.Name = "CB_Sender_ID"
        Me.CB_Sender_ID.Size = New System.Drawing.Size(272, 32)
        Me.CB_Sender_ID.TabIndex = 2030
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 95)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 17)
        Me.Label5.TabIndex = 2029
        Me.Label5.Text = "SENDER ID"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(10, 344)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(272, 48)
        Me.Button1.TabIndex = 2028
        Me.Button1.Text = "SEND SMS"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 288)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 17)
        Me.Label4.TabIndex = 2027
        Me.Label4.Text = "WORD COUNT"
        '
        'T_Count
        '
        Me.T_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Count.Location = New System.Drawing.Point(10, 312)
        Me.T_Count.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Count.Name = "T_Count"
        Me.T_Count.Size = New System.Drawing.Size(272, 20)
        Me.T_Count.TabIndex = 2026
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 153)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 17)
        Me.Label6.TabIndex = 2025
        Me.Label6.Text = "Message BODY"
        '
        'T_SMS_Body
        '
        Me.T_SMS_Body.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SMS_Body.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS_Body.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SMS_Body.ForeColor = System.Drawing.Color.Black
        Me.T_SMS_Body.Location = New System.Drawing.Point(10, 175)
        Me.T_SMS_Body.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_SMS_Body.Multiline = True
        Me.T_SMS_Body.Name = "T_SMS_Body"
        Me.T_SMS_Body.Size = New System.Drawing.Size(272, 98)
        Me.T_SMS_Body.TabIndex = 2024
        '
        'CB_SMS_Client_Name
        '
        Me.CB_SMS_Client_Name.BackColor = System.Drawing.Color.Gray
        Me.CB_SMS_Client_Name.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SMS_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SMS_Client_Name.ForeColor = System.Drawing.Color.White
        Me.CB_SMS_Client_Name.Location = New System.Drawing.Point(10, 53)
        Me.CB_SMS_Client_Name.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_SMS_Client_Name.Name = "CB_SMS_Client_Name"
        Me.CB_SMS_Client_Name.Size = New System.Drawing.Size(137, 23)
        Me.CB_SMS_Client_Name.TabIndex = 2023
        Me.CB_SMS_Client_Name.Text = "CLIENT NAME"
        Me.CB_SMS_Client_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SMS_Client_Name.UseVisualStyleBackColor = True
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1334, 229)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 62
        Me.DG_Temp.Size = New System.Drawing.Size(40, 26)
        Me.DG_Temp.TabIndex = 2032
        Me.DG_Temp.Visible = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(476, 61)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse.TabIndex = 18684
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(476, 80)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(152, 24)
        Me.CB_Warehouse.TabIndex = 18685
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_Between)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Controls.Add(Me.DTP_FROM)
        Me.GroupBox1.Controls.Add(Me.DTP_Last_Transaction)
        Me.GroupBox1.Controls.Add(Me.CB_Last_Transaction_All)
        Me.GroupBox1.Controls.Add(Me.CB_Last_Transaction_Less)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(812, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(621, 66)
        Me.GroupBox1.TabIndex = 18686
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "LAST TRANSACTION"
        '
        'CB_Between
        '
        Me.CB_Between.AutoSize = True
        Me.CB_Between.BackColor = System.Drawing.Color.Gray
        Me.CB_Between.ForeColor = System.Drawing.Color.White
        Me.CB_Between.Location = New System.Drawing.Point(374, 24)
        Me.CB_Between.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Between.Name = "CB_Between"
        Me.CB_Between.Size = New System.Drawing.Size(95, 21)
        Me.CB_Between.TabIndex = 1829
        Me.CB_Between.Text = "BETWEEN"
        Me.CB_Between.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Between.UseVisualStyleBackColor = True
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(480, 38)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(134, 23)
        Me.DTP_TO.TabIndex = 1828
        '
        'DTP_FROM
        '
        Me.DTP_FROM.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_FROM.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_FROM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_FROM.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_FROM.Location = New System.Drawing.Point(480, 12)
        Me.DTP_FROM.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_FROM.Name = "DTP_FROM"
        Me.DTP_FROM.Size = New System.Drawing.Size(134, 23)
        Me.DTP_FROM.TabIndex = 1827
        '
        'DTP_Last_Transaction
        '
        Me.DTP_Last_Transaction.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Last_Transaction.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Last_Transaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Last_Transaction.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Last_Transaction.Location = New System.Drawing.Point(199, 24)
        Me.DTP_Last_Transaction.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_Last_Transaction.Name = "DTP_Last_Transaction"
        Me.DTP_Last_Transaction.Size = New System.Drawing.Size(134, 23)
        Me.DTP_Last_Transaction.TabIndex = 1826
        '
        'CB_Last_Transaction_All
        '
        Me.CB_Last_Transaction_All.AutoSize = True
        Me.CB_Last_Transaction_All.BackColor = System.Drawing.Color.Gray
        Me.CB_Last_Transaction_All.Checked = True
        Me.CB_Last_Transaction_All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Last_Transaction_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Last_Transaction_All.ForeColor = System.Drawing.Color.White
        Me.CB_Last_Transaction_All.Location = New System.Drawing.Point(10, 28)
        Me.CB_Last_Transaction_All.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Last_Transaction_All.Name = "CB_Last_Transaction_All"
        Me.CB_Last_Transaction_All.Size = New System.Drawing.Size(102, 21)
        Me.CB_Last_Transaction_All.TabIndex = 255
        Me.CB_Last_Transaction_All.Text = "ALL DATES"
        Me.CB_Last_Transaction_All.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Last_Transaction_All.UseVisualStyleBackColor = True
        '
        'CB_Last_Transaction_Less
        '
        Me.CB_Last_Transaction_Less.AutoSize = True
        Me.CB_Last_Transaction_Less.BackColor = System.Drawing.Color.Gray
        Me.CB_Last_Transaction_Less.ForeColor = System.Drawing.Color.White
        Me.CB_Last_Transaction_Less.Location = New System.Drawing.Point(160, 28)
        Me.CB_Last_Transaction_Less.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Last_Transaction_Less.Name = "CB_Last_Transaction_Less"
        Me.CB_Last_Transaction_Less.Size = New System.Drawing.Size(35, 21)
        Me.CB_Last_Transaction_Less.TabIndex = 254
        Me.CB_Last_Transaction_Less.Text = "<"
        Me.CB_Last_Transaction_Less.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Last_Transaction_Less.UseVisualStyleBackColor = True
        '
        'P_SMS
        '
        Me.P_SMS.Controls.Add(Me.CB_SMS)
        Me.P_SMS.Controls.Add(Me.CB_SMS_Client_Name)
        Me.P_SMS.Controls.Add(Me.Label5)
        Me.P_SMS.Controls.Add(Me.CB_Sender_ID)
        Me.P_SMS.Controls.Add(Me.CB_Balance)
        Me.P_SMS.Controls.Add(Me.T_SMS_Body)
        Me.P_SMS.Controls.Add(Me.Label4)
        Me.P_SMS.Controls.Add(Me.T_Count)
        Me.P_SMS.Controls.Add(Me.Label6)
        Me.P_SMS.Controls.Add(Me.Button1)
        Me.P_SMS.Location = New System.Drawing.Point(997, 259)
        Me.P_SMS.Margin = New System.Windows.Forms.Padding(2)
        Me.P_SMS.Name = "P_SMS"
        Me.P_SMS.Size = New System.Drawing.Size(302, 410)
        Me.P_SMS.TabIndex = 18687
        Me.P_SMS.Visible = False
        '
        'CB_SMS
        '
        Me.CB_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_SMS.Location = New System.Drawing.Point(9, 11)
        Me.CB_SMS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_SMS.Name = "CB_SMS"
        Me.CB_SMS.Size = New System.Drawing.Size(272, 23)
        Me.CB_SMS.TabIndex = 2032
        Me.CB_SMS.Text = "SMS Template"
        Me.CB_SMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SMS.UseVisualStyleBackColor = True
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(1000, 214)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(272, 26)
        Me.CB_Send_SMS.TabIndex = 1827
        Me.CB_Send_SMS.Text = "Send Message"
        Me.CB_Send_SMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1000, 145)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(152, 52)
        Me.Button4.TabIndex = 18688
        Me.Button4.Text = "CLIENT STATEMNT"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(1241, 80)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 49)
        Me.PictureBox1.TabIndex = 18693
        Me.PictureBox1.TabStop = False
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Group.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(206, 80)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(242, 24)
        Me.CB_Group.TabIndex = 18694
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(206, 61)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 18695
        Me.Label3.Text = "GROUP"
        '
        'B_Export2
        '
        Me.B_Export2.BackColor = System.Drawing.Color.Gray
        Me.B_Export2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export2.FlatAppearance.BorderSize = 0
        Me.B_Export2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Export2.ForeColor = System.Drawing.Color.White
        Me.B_Export2.Location = New System.Drawing.Point(34, 704)
        Me.B_Export2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Export2.Name = "B_Export2"
        Me.B_Export2.Size = New System.Drawing.Size(127, 37)
        Me.B_Export2.TabIndex = 18814
        Me.B_Export2.Text = "EXPORT QUICKBOOKS"
        Me.B_Export2.UseVisualStyleBackColor = False
        '
        'CB_SEND_EMAIL
        '
        Me.CB_SEND_EMAIL.BackColor = System.Drawing.Color.Gray
        Me.CB_SEND_EMAIL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SEND_EMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SEND_EMAIL.ForeColor = System.Drawing.Color.White
        Me.CB_SEND_EMAIL.Location = New System.Drawing.Point(1327, 214)
        Me.CB_SEND_EMAIL.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_SEND_EMAIL.Name = "CB_SEND_EMAIL"
        Me.CB_SEND_EMAIL.Size = New System.Drawing.Size(272, 26)
        Me.CB_SEND_EMAIL.TabIndex = 18815
        Me.CB_SEND_EMAIL.Text = "SEND EMAIL"
        Me.CB_SEND_EMAIL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SEND_EMAIL.UseVisualStyleBackColor = True
        '
        'P_Email
        '
        Me.P_Email.Controls.Add(Me.B_Browse)
        Me.P_Email.Controls.Add(Me.T_Directory)
        Me.P_Email.Controls.Add(Me.T_EMAIL_SUBJECT)
        Me.P_Email.Controls.Add(Me.T_EMAIL_BODY)
        Me.P_Email.Controls.Add(Me.Label7)
        Me.P_Email.Controls.Add(Me.Label9)
        Me.P_Email.Controls.Add(Me.Button5)
        Me.P_Email.Location = New System.Drawing.Point(1317, 259)
        Me.P_Email.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Email.Name = "P_Email"
        Me.P_Email.Size = New System.Drawing.Size(442, 475)
        Me.P_Email.TabIndex = 18816
        Me.P_Email.Visible = False
        '
        'B_Browse
        '
        Me.B_Browse.BackColor = System.Drawing.Color.Gray
        Me.B_Browse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Browse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Browse.FlatAppearance.BorderSize = 0
        Me.B_Browse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Browse.ForeColor = System.Drawing.Color.White
        Me.B_Browse.Location = New System.Drawing.Point(8, 348)
        Me.B_Browse.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Browse.Name = "B_Browse"
        Me.B_Browse.Size = New System.Drawing.Size(272, 48)
        Me.B_Browse.TabIndex = 18819
        Me.B_Browse.Text = "BROWSE ATTACHEMENT FILE"
        Me.B_Browse.UseVisualStyleBackColor = False
        '
        'T_Directory
        '
        Me.T_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Directory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Directory.Location = New System.Drawing.Point(10, 306)
        Me.T_Directory.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Directory.Name = "T_Directory"
        Me.T_Directory.Size = New System.Drawing.Size(422, 26)
        Me.T_Directory.TabIndex = 18817
        '
        'T_EMAIL_SUBJECT
        '
        Me.T_EMAIL_SUBJECT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EMAIL_SUBJECT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EMAIL_SUBJECT.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.T_EMAIL_SUBJECT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.T_EMAIL_SUBJECT.Location = New System.Drawing.Point(8, 41)
        Me.T_EMAIL_SUBJECT.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_EMAIL_SUBJECT.Name = "T_EMAIL_SUBJECT"
        Me.T_EMAIL_SUBJECT.Size = New System.Drawing.Size(426, 29)
        Me.T_EMAIL_SUBJECT.TabIndex = 18818
        '
        'T_EMAIL_BODY
        '
        Me.T_EMAIL_BODY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EMAIL_BODY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EMAIL_BODY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EMAIL_BODY.ForeColor = System.Drawing.Color.Black
        Me.T_EMAIL_BODY.Location = New System.Drawing.Point(10, 115)
        Me.T_EMAIL_BODY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_EMAIL_BODY.Multiline = True
        Me.T_EMAIL_BODY.Name = "T_EMAIL_BODY"
        Me.T_EMAIL_BODY.Size = New System.Drawing.Size(422, 157)
        Me.T_EMAIL_BODY.TabIndex = 2024
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 18)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 17)
        Me.Label7.TabIndex = 18817
        Me.Label7.Text = "EMAIL SUBJECT"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 95)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(108, 17)
        Me.Label9.TabIndex = 2025
        Me.Label9.Text = "Message BODY"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(10, 422)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(272, 48)
        Me.Button5.TabIndex = 2028
        Me.Button5.Text = "SEND EMAIL"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DG_Temp1
        '
        Me.DG_Temp1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp1.Location = New System.Drawing.Point(1279, 228)
        Me.DG_Temp1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Temp1.Name = "DG_Temp1"
        Me.DG_Temp1.RowHeadersWidth = 62
        Me.DG_Temp1.Size = New System.Drawing.Size(40, 26)
        Me.DG_Temp1.TabIndex = 18817
        Me.DG_Temp1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(1172, 83)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(45, 49)
        Me.PictureBox2.TabIndex = 18818
        Me.PictureBox2.TabStop = False
        '
        'B_Client_360
        '
        Me.B_Client_360.BackColor = System.Drawing.Color.Gray
        Me.B_Client_360.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Client_360.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Client_360.FlatAppearance.BorderSize = 0
        Me.B_Client_360.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Client_360.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Client_360.ForeColor = System.Drawing.Color.White
        Me.B_Client_360.Location = New System.Drawing.Point(1159, 145)
        Me.B_Client_360.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Client_360.Name = "B_Client_360"
        Me.B_Client_360.Size = New System.Drawing.Size(140, 52)
        Me.B_Client_360.TabIndex = 18819
        Me.B_Client_360.Text = "Client 360"
        Me.B_Client_360.UseVisualStyleBackColor = False
        '
        'L_Silver
        '
        Me.L_Silver.AutoSize = True
        Me.L_Silver.BackColor = System.Drawing.Color.White
        Me.L_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Silver.ForeColor = System.Drawing.Color.Black
        Me.L_Silver.Location = New System.Drawing.Point(608, 687)
        Me.L_Silver.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Silver.Name = "L_Silver"
        Me.L_Silver.Size = New System.Drawing.Size(79, 17)
        Me.L_Silver.TabIndex = 18821
        Me.L_Silver.Text = "Total Silver"
        '
        'T_Total_Silver
        '
        Me.T_Total_Silver.BackColor = System.Drawing.Color.White
        Me.T_Total_Silver.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Silver.HideSelection = False
        Me.T_Total_Silver.Location = New System.Drawing.Point(716, 687)
        Me.T_Total_Silver.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Total_Silver.Multiline = True
        Me.T_Total_Silver.Name = "T_Total_Silver"
        Me.T_Total_Silver.Size = New System.Drawing.Size(164, 28)
        Me.T_Total_Silver.TabIndex = 18820
        Me.T_Total_Silver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.B_Suggest_Items.Location = New System.Drawing.Point(1306, 145)
        Me.B_Suggest_Items.Name = "B_Suggest_Items"
        Me.B_Suggest_Items.Size = New System.Drawing.Size(136, 52)
        Me.B_Suggest_Items.TabIndex = 18860
        Me.B_Suggest_Items.Text = "Client Suggested Price Matching Items"
        Me.B_Suggest_Items.UseVisualStyleBackColor = False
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
        Me.B_Collection_Remaining_Items.Location = New System.Drawing.Point(1306, 83)
        Me.B_Collection_Remaining_Items.Name = "B_Collection_Remaining_Items"
        Me.B_Collection_Remaining_Items.Size = New System.Drawing.Size(136, 52)
        Me.B_Collection_Remaining_Items.TabIndex = 18861
        Me.B_Collection_Remaining_Items.Text = "Client Collection Remaining Items"
        Me.B_Collection_Remaining_Items.UseVisualStyleBackColor = False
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
        Me.B_Client_Wishlist.Location = New System.Drawing.Point(1448, 83)
        Me.B_Client_Wishlist.Name = "B_Client_Wishlist"
        Me.B_Client_Wishlist.Size = New System.Drawing.Size(136, 52)
        Me.B_Client_Wishlist.TabIndex = 18865
        Me.B_Client_Wishlist.Text = "Client Wishlist"
        Me.B_Client_Wishlist.UseVisualStyleBackColor = False
        '
        'DG_Col_Price_Wish
        '
        Me.DG_Col_Price_Wish.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Col_Price_Wish.Location = New System.Drawing.Point(1650, 61)
        Me.DG_Col_Price_Wish.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Col_Price_Wish.Name = "DG_Col_Price_Wish"
        Me.DG_Col_Price_Wish.RowHeadersWidth = 62
        Me.DG_Col_Price_Wish.Size = New System.Drawing.Size(40, 26)
        Me.DG_Col_Price_Wish.TabIndex = 18866
        Me.DG_Col_Price_Wish.Visible = False
        '
        'Frm_Reports_Clients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1361, 749)
        Me.Controls.Add(Me.DG_Col_Price_Wish)
        Me.Controls.Add(Me.B_Client_Wishlist)
        Me.Controls.Add(Me.B_Collection_Remaining_Items)
        Me.Controls.Add(Me.B_Suggest_Items)
        Me.Controls.Add(Me.L_Silver)
        Me.Controls.Add(Me.T_Total_Silver)
        Me.Controls.Add(Me.B_Client_360)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.DG_Temp1)
        Me.Controls.Add(Me.CB_SEND_EMAIL)
        Me.Controls.Add(Me.P_Email)
        Me.Controls.Add(Me.B_Export2)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CB_Send_SMS)
        Me.Controls.Add(Me.P_SMS)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.L_995)
        Me.Controls.Add(Me.T_Total_995)
        Me.Controls.Add(Me.B_Print_Report)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Ring_Size)
        Me.Controls.Add(Me.T_Total_Clients)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_LookUp)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Frm_Reports_Clients"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report -> Clients"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_SMS.ResumeLayout(False)
        Me.P_SMS.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Email.ResumeLayout(False)
        Me.P_Email.PerformLayout()
        CType(Me.DG_Temp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Col_Price_Wish, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents T_LookUp As System.Windows.Forms.TextBox
    Friend WithEvents L_CASH As System.Windows.Forms.Label
    Friend WithEvents T_Total As System.Windows.Forms.TextBox
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Clients As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Ring_Size As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents B_Print_Report As System.Windows.Forms.Button
    Friend WithEvents RB_Qty_All As System.Windows.Forms.RadioButton
    Friend WithEvents RB_QTY_Less_Zero As System.Windows.Forms.RadioButton
    Friend WithEvents RB_QTY_Greater_Zero As System.Windows.Forms.RadioButton
    Friend WithEvents L_995 As System.Windows.Forms.Label
    Friend WithEvents T_Total_995 As System.Windows.Forms.TextBox
    Friend WithEvents CB_Balance As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Sender_ID As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Count As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_SMS_Body As System.Windows.Forms.TextBox
    Friend WithEvents CB_SMS_Client_Name As System.Windows.Forms.CheckBox
    Friend WithEvents DG_Temp As System.Windows.Forms.DataGridView
    Friend WithEvents L_Warehouse As System.Windows.Forms.Label
    Friend WithEvents CB_Warehouse As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DTP_Last_Transaction As System.Windows.Forms.DateTimePicker
    Friend WithEvents CB_Last_Transaction_All As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Last_Transaction_Less As System.Windows.Forms.CheckBox
    Friend WithEvents P_SMS As System.Windows.Forms.Panel
    Friend WithEvents CB_Send_SMS As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents CB_Between As System.Windows.Forms.CheckBox
    Friend WithEvents DTP_TO As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_FROM As System.Windows.Forms.DateTimePicker
    Friend WithEvents CB_Group As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents B_Export2 As System.Windows.Forms.Button
    Friend WithEvents CB_SEND_EMAIL As System.Windows.Forms.CheckBox
    Friend WithEvents P_Email As System.Windows.Forms.Panel
    Friend WithEvents T_EMAIL_BODY As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents T_EMAIL_SUBJECT As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_Directory As System.Windows.Forms.TextBox
    Friend WithEvents B_Browse As System.Windows.Forms.Button
    Friend WithEvents DG_Temp1 As System.Windows.Forms.DataGridView
    Friend WithEvents CB_SMS As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents B_Client_360 As System.Windows.Forms.Button
    Friend WithEvents L_Silver As Label
    Friend WithEvents T_Total_Silver As TextBox
    Friend WithEvents B_Suggest_Items As Button
    Friend WithEvents B_Collection_Remaining_Items As Button
    Friend WithEvents B_Client_Wishlist As Button
    Friend WithEvents DG_Col_Price_Wish As DataGridView
End Class
