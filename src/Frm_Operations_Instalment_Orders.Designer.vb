<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Instalment_Orders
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Instalment_Orders))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTP_Start_Date = New System.Windows.Forms.DateTimePicker()
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_Amount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.B_Load_Client = New System.Windows.Forms.Button()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.T_IO_Reference = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.B_New = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.TC_Production = New System.Windows.Forms.TabControl()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.P_Paid_Amount = New System.Windows.Forms.Panel()
        Me.L_Paid_Amount = New System.Windows.Forms.Label()
        Me.B_Cash = New System.Windows.Forms.Button()
        Me.L_Account_Balance = New System.Windows.Forms.Label()
        Me.L_Cash_Amount = New System.Windows.Forms.Label()
        Me.T_Cash = New System.Windows.Forms.TextBox()
        Me.CB_Print = New System.Windows.Forms.CheckBox()
        Me.P_O_Delivery = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.L_O_D_Delivered_By = New System.Windows.Forms.Label()
        Me.L_O_D_Delivery_Time = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_O_D_Notes = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_O_D_Delivered_To = New System.Windows.Forms.TextBox()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.P_Details.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_Production.SuspendLayout()
        Me.TP_Details.SuspendLayout()
        Me.P_Paid_Amount.SuspendLayout()
        Me.P_O_Delivery.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(21, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 25)
        Me.Label2.TabIndex = 599
        Me.Label2.Text = "Product"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(741, 12)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 25)
        Me.Label22.TabIndex = 1875
        Me.Label22.Text = "Start Date"
        '
        'T_Description
        '
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(443, 102)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(397, 30)
        Me.T_Description.TabIndex = 106
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(441, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(202, 25)
        Me.Label13.TabIndex = 598
        Me.Label13.Text = "Description / Remarks"
        '
        'DTP_Start_Date
        '
        Me.DTP_Start_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Start_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Start_Date.Location = New System.Drawing.Point(847, 7)
        Me.DTP_Start_Date.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_Start_Date.Name = "DTP_Start_Date"
        Me.DTP_Start_Date.Size = New System.Drawing.Size(153, 30)
        Me.DTP_Start_Date.TabIndex = 1874
        '
        'CB_Product
        '
        Me.CB_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Product.ForeColor = System.Drawing.Color.Black
        Me.CB_Product.FormattingEnabled = True
        Me.CB_Product.Location = New System.Drawing.Point(24, 100)
        Me.CB_Product.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Product.Name = "CB_Product"
        Me.CB_Product.Size = New System.Drawing.Size(385, 33)
        Me.CB_Product.TabIndex = 105
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(555, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(249, 36)
        Me.Label8.TabIndex = 1870
        Me.Label8.Text = "Instalment Order"
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Details.Controls.Add(Me.T_Amount)
        Me.P_Details.Controls.Add(Me.Label5)
        Me.P_Details.Controls.Add(Me.B_Load_Client)
        Me.P_Details.Controls.Add(Me.T_Client_Name)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.CB_Product)
        Me.P_Details.Controls.Add(Me.Label2)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label22)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Controls.Add(Me.DTP_Start_Date)
        Me.P_Details.Enabled = False
        Me.P_Details.Location = New System.Drawing.Point(16, 28)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1068, 184)
        Me.P_Details.TabIndex = 602
        '
        'T_Amount
        '
        Me.T_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Amount.Location = New System.Drawing.Point(877, 100)
        Me.T_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Amount.Name = "T_Amount"
        Me.T_Amount.Size = New System.Drawing.Size(103, 30)
        Me.T_Amount.TabIndex = 18644
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(875, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 25)
        Me.Label5.TabIndex = 18645
        Me.Label5.Text = "Amount $"
        '
        'B_Load_Client
        '
        Me.B_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Load_Client.FlatAppearance.BorderSize = 0
        Me.B_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client.ForeColor = System.Drawing.Color.White
        Me.B_Load_Client.Location = New System.Drawing.Point(637, 4)
        Me.B_Load_Client.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Client.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_Client.Name = "B_Load_Client"
        Me.B_Load_Client.Size = New System.Drawing.Size(50, 46)
        Me.B_Load_Client.TabIndex = 18643
        Me.B_Load_Client.UseVisualStyleBackColor = True
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.White
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(237, 12)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(375, 30)
        Me.T_Client_Name.TabIndex = 1887
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.Enabled = False
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(69, 12)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(119, 30)
        Me.T_Ref_Number.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(21, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 25)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "IO#"
        '
        'TP_Summary
        '
        Me.TP_Summary.Controls.Add(Me.B_Close1)
        Me.TP_Summary.Controls.Add(Me.Label19)
        Me.TP_Summary.Controls.Add(Me.Button5)
        Me.TP_Summary.Controls.Add(Me.T_IO_Reference)
        Me.TP_Summary.Controls.Add(Me.Label18)
        Me.TP_Summary.Controls.Add(Me.T_Name_Mobile)
        Me.TP_Summary.Controls.Add(Me.B_New)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Location = New System.Drawing.Point(4, 25)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Summary.Size = New System.Drawing.Size(1547, 921)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Main"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1251, 682)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(183, 79)
        Me.B_Close1.TabIndex = 2008
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(723, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 20)
        Me.Label19.TabIndex = 1875
        Me.Label19.Text = "Filter By IO#"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(943, 46)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(183, 79)
        Me.Button5.TabIndex = 2007
        Me.Button5.UseVisualStyleBackColor = False
        '
        'T_IO_Reference
        '
        Me.T_IO_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_IO_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_IO_Reference.Location = New System.Drawing.Point(727, 75)
        Me.T_IO_Reference.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_IO_Reference.Name = "T_IO_Reference"
        Me.T_IO_Reference.Size = New System.Drawing.Size(126, 26)
        Me.T_IO_Reference.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(477, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(196, 20)
        Me.Label18.TabIndex = 1873
        Me.Label18.Text = "Filter By Name/Mobile"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(464, 75)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(214, 26)
        Me.T_Name_Mobile.TabIndex = 1
        '
        'B_New
        '
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(1239, 43)
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(105, 85)
        Me.B_New.TabIndex = 4
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(392, 36)
        Me.Label7.TabIndex = 1863
        Me.Label7.Text = "Pending Instalment Orders"
        '
        'DG_Products
        '
        Me.DG_Products.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Products.BackgroundColor = System.Drawing.Color.White
        Me.DG_Products.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Products.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Products.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Products.Location = New System.Drawing.Point(3, 153)
        Me.DG_Products.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.RowHeadersVisible = False
        Me.DG_Products.RowTemplate.Height = 40
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Products.Size = New System.Drawing.Size(1289, 490)
        Me.DG_Products.TabIndex = 1862
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Case"
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Case"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 83
        '
        'TC_Production
        '
        Me.TC_Production.Controls.Add(Me.TP_Summary)
        Me.TC_Production.Controls.Add(Me.TP_Details)
        Me.TC_Production.Location = New System.Drawing.Point(2, 48)
        Me.TC_Production.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TC_Production.Name = "TC_Production"
        Me.TC_Production.SelectedIndex = 0
        Me.TC_Production.Size = New System.Drawing.Size(1555, 950)
        Me.TC_Production.TabIndex = 1869
        '
        'TP_Details
        '
        Me.TP_Details.Controls.Add(Me.P_Paid_Amount)
        Me.TP_Details.Controls.Add(Me.CB_Print)
        Me.TP_Details.Controls.Add(Me.P_O_Delivery)
        Me.TP_Details.Controls.Add(Me.B_Save)
        Me.TP_Details.Controls.Add(Me.B_Back)
        Me.TP_Details.Controls.Add(Me.B_Delete)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Controls.Add(Me.CB_Status)
        Me.TP_Details.Controls.Add(Me.Label25)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Details.Size = New System.Drawing.Size(1547, 921)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Instalment Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'P_Paid_Amount
        '
        Me.P_Paid_Amount.Controls.Add(Me.L_Paid_Amount)
        Me.P_Paid_Amount.Controls.Add(Me.B_Cash)
        Me.P_Paid_Amount.Controls.Add(Me.L_Account_Balance)
        Me.P_Paid_Amount.Controls.Add(Me.L_Cash_Amount)
        Me.P_Paid_Amount.Controls.Add(Me.T_Cash)
        Me.P_Paid_Amount.Location = New System.Drawing.Point(974, 306)
        Me.P_Paid_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Paid_Amount.Name = "P_Paid_Amount"
        Me.P_Paid_Amount.Size = New System.Drawing.Size(400, 244)
        Me.P_Paid_Amount.TabIndex = 18659
        Me.P_Paid_Amount.Visible = False
        '
        'L_Paid_Amount
        '
        Me.L_Paid_Amount.AutoSize = True
        Me.L_Paid_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_Paid_Amount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Paid_Amount.Location = New System.Drawing.Point(21, 65)
        Me.L_Paid_Amount.Name = "L_Paid_Amount"
        Me.L_Paid_Amount.Size = New System.Drawing.Size(220, 31)
        Me.L_Paid_Amount.TabIndex = 18659
        Me.L_Paid_Amount.Text = "Paid Amount : $"
        '
        'B_Cash
        '
        Me.B_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cash.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Cash.FlatAppearance.BorderSize = 0
        Me.B_Cash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cash.ForeColor = System.Drawing.Color.White
        Me.B_Cash.Location = New System.Drawing.Point(210, 164)
        Me.B_Cash.BackColor = System.Drawing.Color.Gray
        Me.B_Cash.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Cash.Name = "B_Cash"
        Me.B_Cash.Size = New System.Drawing.Size(111, 63)
        Me.B_Cash.TabIndex = 18657
        Me.B_Cash.Text = "Cash Payment"
        Me.B_Cash.UseVisualStyleBackColor = True
        '
        'L_Account_Balance
        '
        Me.L_Account_Balance.AutoSize = True
        Me.L_Account_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_Account_Balance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Account_Balance.Location = New System.Drawing.Point(21, 16)
        Me.L_Account_Balance.Name = "L_Account_Balance"
        Me.L_Account_Balance.Size = New System.Drawing.Size(274, 31)
        Me.L_Account_Balance.TabIndex = 18658
        Me.L_Account_Balance.Text = "Account Balance : $"
        '
        'L_Cash_Amount
        '
        Me.L_Cash_Amount.AutoSize = True
        Me.L_Cash_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_Cash_Amount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Cash_Amount.Location = New System.Drawing.Point(9, 121)
        Me.L_Cash_Amount.Name = "L_Cash_Amount"
        Me.L_Cash_Amount.Size = New System.Drawing.Size(189, 31)
        Me.L_Cash_Amount.TabIndex = 18656
        Me.L_Cash_Amount.Text = "Cash Amount"
        '
        'T_Cash
        '
        Me.T_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_Cash.Location = New System.Drawing.Point(206, 123)
        Me.T_Cash.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cash.Name = "T_Cash"
        Me.T_Cash.Size = New System.Drawing.Size(119, 37)
        Me.T_Cash.TabIndex = 18655
        '
        'CB_Print
        '
        Me.CB_Print.AutoSize = True
        Me.CB_Print.Checked = True
        Me.CB_Print.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print.Location = New System.Drawing.Point(1172, 122)
        Me.CB_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Print.BackColor = System.Drawing.Color.Gray
        Me.CB_Print.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Print.Name = "CB_Print"
        Me.CB_Print.Size = New System.Drawing.Size(164, 24)
        Me.CB_Print.TabIndex = 18654
        Me.CB_Print.Text = "Print Instalment"
        Me.CB_Print.UseVisualStyleBackColor = True
        '
        'P_O_Delivery
        '
        Me.P_O_Delivery.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_O_Delivery.Controls.Add(Me.Button4)
        Me.P_O_Delivery.Controls.Add(Me.L_O_D_Delivered_By)
        Me.P_O_Delivery.Controls.Add(Me.L_O_D_Delivery_Time)
        Me.P_O_Delivery.Controls.Add(Me.Label1)
        Me.P_O_Delivery.Controls.Add(Me.T_O_D_Notes)
        Me.P_O_Delivery.Controls.Add(Me.Label4)
        Me.P_O_Delivery.Controls.Add(Me.T_O_D_Delivered_To)
        Me.P_O_Delivery.Location = New System.Drawing.Point(43, 306)
        Me.P_O_Delivery.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_O_Delivery.Name = "P_O_Delivery"
        Me.P_O_Delivery.Size = New System.Drawing.Size(699, 312)
        Me.P_O_Delivery.TabIndex = 18653
        Me.P_O_Delivery.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(527, 239)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(143, 62)
        Me.Button4.TabIndex = 18646
        Me.Button4.Text = "Update"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'L_O_D_Delivered_By
        '
        Me.L_O_D_Delivered_By.AutoSize = True
        Me.L_O_D_Delivered_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O_D_Delivered_By.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_O_D_Delivered_By.Location = New System.Drawing.Point(13, 212)
        Me.L_O_D_Delivered_By.Name = "L_O_D_Delivered_By"
        Me.L_O_D_Delivered_By.Size = New System.Drawing.Size(162, 29)
        Me.L_O_D_Delivered_By.TabIndex = 1967
        Me.L_O_D_Delivered_By.Text = "Delivered By"
        Me.L_O_D_Delivered_By.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_O_D_Delivery_Time
        '
        Me.L_O_D_Delivery_Time.AutoSize = True
        Me.L_O_D_Delivery_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O_D_Delivery_Time.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_O_D_Delivery_Time.Location = New System.Drawing.Point(13, 270)
        Me.L_O_D_Delivery_Time.Name = "L_O_D_Delivery_Time"
        Me.L_O_D_Delivery_Time.Size = New System.Drawing.Size(236, 29)
        Me.L_O_D_Delivery_Time.TabIndex = 1966
        Me.L_O_D_Delivery_Time.Text = "Delivery Date Time"
        Me.L_O_D_Delivery_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(13, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 31)
        Me.Label1.TabIndex = 1965
        Me.Label1.Text = "Notes"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_O_D_Notes
        '
        Me.T_O_D_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_O_D_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_O_D_Notes.Location = New System.Drawing.Point(202, 66)
        Me.T_O_D_Notes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_O_D_Notes.Multiline = True
        Me.T_O_D_Notes.Name = "T_O_D_Notes"
        Me.T_O_D_Notes.Size = New System.Drawing.Size(472, 114)
        Me.T_O_D_Notes.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(12, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 31)
        Me.Label4.TabIndex = 1963
        Me.Label4.Text = "Delivered To"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_O_D_Delivered_To
        '
        Me.T_O_D_Delivered_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_O_D_Delivered_To.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_O_D_Delivered_To.Location = New System.Drawing.Point(202, 14)
        Me.T_O_D_Delivered_To.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_O_D_Delivered_To.Name = "T_O_D_Delivered_To"
        Me.T_O_D_Delivered_To.Size = New System.Drawing.Size(472, 37)
        Me.T_O_D_Delivered_To.TabIndex = 5
        '
        'B_Save
        '
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1184, 154)
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(128, 53)
        Me.B_Save.TabIndex = 18652
        Me.B_Save.Text = "Save"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Back.FlatAppearance.BorderSize = 0
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1395, 22)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(111, 55)
        Me.B_Back.TabIndex = 18644
        Me.B_Back.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1395, 107)
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(115, 100)
        Me.B_Delete.TabIndex = 18643
        Me.B_Delete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Delete.UseCompatibleTextRendering = True
        Me.B_Delete.UseVisualStyleBackColor = True
        '
        'CB_Status
        '
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Status.Location = New System.Drawing.Point(1174, 63)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(152, 33)
        Me.CB_Status.TabIndex = 1856
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(1207, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 25)
        Me.Label25.TabIndex = 1858
        Me.Label25.Text = "Status"
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(939, 15)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.Size = New System.Drawing.Size(55, 37)
        Me.DG_DROP.TabIndex = 1913
        Me.DG_DROP.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(867, 20)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.Size = New System.Drawing.Size(30, 32)
        Me.DG_Temp.TabIndex = 1912
        Me.DG_Temp.Visible = False
        '
        'Frm_Operations_Instalment_Orders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1589, 908)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TC_Production)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Operations_Instalment_Orders"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instalment Orders"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_Production.ResumeLayout(False)
        Me.TP_Details.ResumeLayout(False)
        Me.TP_Details.PerformLayout()
        Me.P_Paid_Amount.ResumeLayout(False)
        Me.P_Paid_Amount.PerformLayout()
        Me.P_O_Delivery.ResumeLayout(False)
        Me.P_O_Delivery.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents DTP_Start_Date As DateTimePicker
    Friend WithEvents CB_Product As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents P_Details As Panel
    Friend WithEvents B_Load_Client As Button
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TP_Summary As TabPage
    Friend WithEvents B_Close1 As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents Button5 As Button
    Friend WithEvents T_IO_Reference As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Name_Mobile As TextBox
    Friend WithEvents B_New As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents DG_Products As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents TC_Production As TabControl
    Friend WithEvents TP_Details As TabPage
    Friend WithEvents B_Back As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents CB_Status As ComboBox
    Friend WithEvents B_Save As Button
    Friend WithEvents P_O_Delivery As Panel
    Friend WithEvents Button4 As Button
    Friend WithEvents L_O_D_Delivered_By As Label
    Friend WithEvents L_O_D_Delivery_Time As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents T_O_D_Notes As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_O_D_Delivered_To As TextBox
    Friend WithEvents T_Amount As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents CB_Print As CheckBox
    Friend WithEvents B_Cash As Button
    Friend WithEvents T_Cash As TextBox
    Friend WithEvents L_Cash_Amount As Label
    Friend WithEvents L_Account_Balance As Label
    Friend WithEvents P_Paid_Amount As Panel
    Friend WithEvents L_Paid_Amount As Label
End Class
