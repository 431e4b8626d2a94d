<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Search_Inventory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Search_Inventory))
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Labor_Selling = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_PRICE_MIN = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.T_WEIGHT_MAX = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_WEIGHT_MIN = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RB_Inventory_Type_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_All = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_Diamond = New System.Windows.Forms.RadioButton()
        Me.L_EXCHANGE_RATE = New System.Windows.Forms.Label()
        Me.CB_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.T_EXCHANGE_RATE = New System.Windows.Forms.TextBox()
        Me.T_PRICE_MAX = New System.Windows.Forms.TextBox()
        Me.CB_Order_By = New System.Windows.Forms.ComboBox()
        Me.P_Print = New System.Windows.Forms.Panel()
        Me.CB_Show_Cost_Instead_Selling = New System.Windows.Forms.CheckBox()
        Me.CB_Add_Remarks = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_Print2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.B_Print_WS = New System.Windows.Forms.Button()
        Me.CB_SELECT_ALL_ROWS = New System.Windows.Forms.CheckBox()
        Me.CB_Show_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.B_Load_Catalog = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.BP_CAMERA = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Image = New System.Windows.Forms.PictureBox()
        Me.GroupBox5.SuspendLayout()
        Me.P_Print.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(927, 138)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 20)
        Me.Label12.TabIndex = 18893
        Me.Label12.Text = "SORT BY"
        '
        'CB_Labor_Selling
        '
        Me.CB_Labor_Selling.AutoSize = True
        Me.CB_Labor_Selling.BackColor = System.Drawing.Color.Gray
        Me.CB_Labor_Selling.ForeColor = System.Drawing.Color.White
        Me.CB_Labor_Selling.Location = New System.Drawing.Point(152, 0)
        Me.CB_Labor_Selling.Name = "CB_Labor_Selling"
        Me.CB_Labor_Selling.Size = New System.Drawing.Size(144, 24)
        Me.CB_Labor_Selling.TabIndex = 18781
        Me.CB_Labor_Selling.Text = "Labor Selling"
        Me.CB_Labor_Selling.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(119, 25)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 20)
        Me.Label1.TabIndex = 18780
        Me.Label1.Text = ">=     <="
        '
        'T_PRICE_MIN
        '
        Me.T_PRICE_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MIN.Location = New System.Drawing.Point(38, 22)
        Me.T_PRICE_MIN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PRICE_MIN.Name = "T_PRICE_MIN"
        Me.T_PRICE_MIN.Size = New System.Drawing.Size(71, 26)
        Me.T_PRICE_MIN.TabIndex = 300
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.T_WEIGHT_MAX)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.T_WEIGHT_MIN)
        Me.GroupBox5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(1174, 138)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(309, 54)
        Me.GroupBox5.TabIndex = 18889
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "FILTER BY WEIGHT RANGE"
        '
        'T_WEIGHT_MAX
        '
        Me.T_WEIGHT_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_WEIGHT_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_MAX.Location = New System.Drawing.Point(207, 21)
        Me.T_WEIGHT_MAX.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_WEIGHT_MAX.Name = "T_WEIGHT_MAX"
        Me.T_WEIGHT_MAX.Size = New System.Drawing.Size(71, 26)
        Me.T_WEIGHT_MAX.TabIndex = 301
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(119, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 20)
        Me.Label2.TabIndex = 18780
        Me.Label2.Text = ">=     <="
        '
        'T_WEIGHT_MIN
        '
        Me.T_WEIGHT_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_WEIGHT_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_MIN.Location = New System.Drawing.Point(38, 22)
        Me.T_WEIGHT_MIN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_WEIGHT_MIN.Name = "T_WEIGHT_MIN"
        Me.T_WEIGHT_MIN.Size = New System.Drawing.Size(71, 26)
        Me.T_WEIGHT_MIN.TabIndex = 300
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(309, 12)
        Me.Button3.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(263, 64)
        Me.Button3.TabIndex = 18780
        Me.Button3.Text = "PRINT CATALOG (GOLD && SILVER)"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'RB_Inventory_Type_Gold
        '
        Me.RB_Inventory_Type_Gold.AutoSize = True
        Me.RB_Inventory_Type_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Gold.Location = New System.Drawing.Point(13, 78)
        Me.RB_Inventory_Type_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Gold.Name = "RB_Inventory_Type_Gold"
        Me.RB_Inventory_Type_Gold.Size = New System.Drawing.Size(140, 24)
        Me.RB_Inventory_Type_Gold.TabIndex = 301
        Me.RB_Inventory_Type_Gold.Text = "GOLD ITEMS"
        Me.RB_Inventory_Type_Gold.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_All
        '
        Me.RB_Inventory_Type_All.AutoSize = True
        Me.RB_Inventory_Type_All.Checked = True
        Me.RB_Inventory_Type_All.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_All.Location = New System.Drawing.Point(13, 19)
        Me.RB_Inventory_Type_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_All.Name = "RB_Inventory_Type_All"
        Me.RB_Inventory_Type_All.Size = New System.Drawing.Size(65, 24)
        Me.RB_Inventory_Type_All.TabIndex = 267
        Me.RB_Inventory_Type_All.TabStop = True
        Me.RB_Inventory_Type_All.Text = "ALL"
        Me.RB_Inventory_Type_All.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_Diamond
        '
        Me.RB_Inventory_Type_Diamond.AutoSize = True
        Me.RB_Inventory_Type_Diamond.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_Diamond.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Diamond.Location = New System.Drawing.Point(13, 48)
        Me.RB_Inventory_Type_Diamond.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Diamond.Name = "RB_Inventory_Type_Diamond"
        Me.RB_Inventory_Type_Diamond.Size = New System.Drawing.Size(176, 24)
        Me.RB_Inventory_Type_Diamond.TabIndex = 265
        Me.RB_Inventory_Type_Diamond.Text = "DIAMOND ITEMS"
        Me.RB_Inventory_Type_Diamond.UseVisualStyleBackColor = True
        '
        'L_EXCHANGE_RATE
        '
        Me.L_EXCHANGE_RATE.AutoSize = True
        Me.L_EXCHANGE_RATE.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.L_EXCHANGE_RATE.Location = New System.Drawing.Point(1523, 90)
        Me.L_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(15, 0, 15, 0)
        Me.L_EXCHANGE_RATE.Name = "L_EXCHANGE_RATE"
        Me.L_EXCHANGE_RATE.Size = New System.Drawing.Size(143, 18)
        Me.L_EXCHANGE_RATE.TabIndex = 18783
        Me.L_EXCHANGE_RATE.Text = "EXCHANGE RATE"
        Me.L_EXCHANGE_RATE.Visible = False
        '
        'CB_Secondary_Currency
        '
        Me.CB_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 7.2!)
        Me.CB_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Secondary_Currency.Location = New System.Drawing.Point(1526, 14)
        Me.CB_Secondary_Currency.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.CB_Secondary_Currency.Name = "CB_Secondary_Currency"
        Me.CB_Secondary_Currency.Size = New System.Drawing.Size(263, 64)
        Me.CB_Secondary_Currency.TabIndex = 18784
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
        Me.T_EXCHANGE_RATE.Location = New System.Drawing.Point(1526, 120)
        Me.T_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.T_EXCHANGE_RATE.Name = "T_EXCHANGE_RATE"
        Me.T_EXCHANGE_RATE.Size = New System.Drawing.Size(263, 26)
        Me.T_EXCHANGE_RATE.TabIndex = 18782
        Me.T_EXCHANGE_RATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_EXCHANGE_RATE.Visible = False
        '
        'T_PRICE_MAX
        '
        Me.T_PRICE_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MAX.Location = New System.Drawing.Point(207, 21)
        Me.T_PRICE_MAX.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PRICE_MAX.Name = "T_PRICE_MAX"
        Me.T_PRICE_MAX.Size = New System.Drawing.Size(71, 26)
        Me.T_PRICE_MAX.TabIndex = 301
        '
        'CB_Order_By
        '
        Me.CB_Order_By.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Order_By.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Order_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Order_By.ForeColor = System.Drawing.Color.Black
        Me.CB_Order_By.FormattingEnabled = True
        Me.CB_Order_By.Items.AddRange(New Object() {"Barcode", "Category", "Price", "External_Ref_Number"})
        Me.CB_Order_By.Location = New System.Drawing.Point(931, 159)
        Me.CB_Order_By.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Order_By.Name = "CB_Order_By"
        Me.CB_Order_By.Size = New System.Drawing.Size(219, 28)
        Me.CB_Order_By.TabIndex = 18892
        '
        'P_Print
        '
        Me.P_Print.Controls.Add(Me.CB_Show_Cost_Instead_Selling)
        Me.P_Print.Controls.Add(Me.CB_Add_Remarks)
        Me.P_Print.Controls.Add(Me.Button4)
        Me.P_Print.Controls.Add(Me.L_EXCHANGE_RATE)
        Me.P_Print.Controls.Add(Me.B_Print2)
        Me.P_Print.Controls.Add(Me.Button1)
        Me.P_Print.Controls.Add(Me.CB_Secondary_Currency)
        Me.P_Print.Controls.Add(Me.T_EXCHANGE_RATE)
        Me.P_Print.Controls.Add(Me.Button2)
        Me.P_Print.Controls.Add(Me.B_Print)
        Me.P_Print.Controls.Add(Me.B_Print_WS)
        Me.P_Print.Controls.Add(Me.Button3)
        Me.P_Print.Controls.Add(Me.CB_SELECT_ALL_ROWS)
        Me.P_Print.Controls.Add(Me.CB_Show_Selling_Price)
        Me.P_Print.Location = New System.Drawing.Point(7, 779)
        Me.P_Print.Name = "P_Print"
        Me.P_Print.Size = New System.Drawing.Size(1893, 249)
        Me.P_Print.TabIndex = 18890
        '
        'CB_Show_Cost_Instead_Selling
        '
        Me.CB_Show_Cost_Instead_Selling.AutoSize = True
        Me.CB_Show_Cost_Instead_Selling.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Cost_Instead_Selling.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.CB_Show_Cost_Instead_Selling.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Cost_Instead_Selling.Location = New System.Drawing.Point(1205, 21)
        Me.CB_Show_Cost_Instead_Selling.Name = "CB_Show_Cost_Instead_Selling"
        Me.CB_Show_Cost_Instead_Selling.Size = New System.Drawing.Size(278, 24)
        Me.CB_Show_Cost_Instead_Selling.TabIndex = 18786
        Me.CB_Show_Cost_Instead_Selling.Text = "Show Cost Instead of Selling"
        Me.CB_Show_Cost_Instead_Selling.UseVisualStyleBackColor = True
        '
        'CB_Add_Remarks
        '
        Me.CB_Add_Remarks.AutoSize = True
        Me.CB_Add_Remarks.BackColor = System.Drawing.Color.Gray
        Me.CB_Add_Remarks.Font = New System.Drawing.Font("Gotham Bold", 10.0!)
        Me.CB_Add_Remarks.ForeColor = System.Drawing.Color.White
        Me.CB_Add_Remarks.Location = New System.Drawing.Point(1205, 55)
        Me.CB_Add_Remarks.Name = "CB_Add_Remarks"
        Me.CB_Add_Remarks.Size = New System.Drawing.Size(145, 24)
        Me.CB_Add_Remarks.TabIndex = 18782
        Me.CB_Add_Remarks.Text = "Add Remarks"
        Me.CB_Add_Remarks.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1205, 88)
        Me.Button4.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(263, 64)
        Me.Button4.TabIndex = 18785
        Me.Button4.Text = "PRINT IMAGE CATALOG"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'B_Print2
        '
        Me.B_Print2.BackColor = System.Drawing.Color.Gray
        Me.B_Print2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print2.FlatAppearance.BorderSize = 0
        Me.B_Print2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print2.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.B_Print2.ForeColor = System.Drawing.Color.White
        Me.B_Print2.Location = New System.Drawing.Point(928, 12)
        Me.B_Print2.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.B_Print2.Name = "B_Print2"
        Me.B_Print2.Size = New System.Drawing.Size(263, 64)
        Me.B_Print2.TabIndex = 18774
        Me.B_Print2.Text = "PRINT CATALOG"
        Me.B_Print2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(928, 89)
        Me.Button1.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(263, 64)
        Me.Button1.TabIndex = 18779
        Me.Button1.Text = "PRINT CATALOG (LITE)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(16, 89)
        Me.Button2.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(263, 64)
        Me.Button2.TabIndex = 18778
        Me.Button2.Text = "PRINT CATALOG TEMPLATE (CUSTOMS)"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'B_Print
        '
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(309, 89)
        Me.B_Print.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(263, 64)
        Me.B_Print.TabIndex = 18704
        Me.B_Print.Text = "PRINT CATALOG TEMPLATE 2"
        Me.B_Print.UseVisualStyleBackColor = False
        '
        'B_Print_WS
        '
        Me.B_Print_WS.BackColor = System.Drawing.Color.Gray
        Me.B_Print_WS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_WS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_WS.FlatAppearance.BorderSize = 0
        Me.B_Print_WS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_WS.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.B_Print_WS.ForeColor = System.Drawing.Color.White
        Me.B_Print_WS.Location = New System.Drawing.Point(15, 12)
        Me.B_Print_WS.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.B_Print_WS.Name = "B_Print_WS"
        Me.B_Print_WS.Size = New System.Drawing.Size(263, 64)
        Me.B_Print_WS.TabIndex = 18777
        Me.B_Print_WS.Text = "PRINT CATALOG TEMPLATE (WHOLESALE)"
        Me.B_Print_WS.UseVisualStyleBackColor = False
        '
        'CB_SELECT_ALL_ROWS
        '
        Me.CB_SELECT_ALL_ROWS.BackColor = System.Drawing.Color.Gray
        Me.CB_SELECT_ALL_ROWS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SELECT_ALL_ROWS.Checked = True
        Me.CB_SELECT_ALL_ROWS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_SELECT_ALL_ROWS.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.CB_SELECT_ALL_ROWS.ForeColor = System.Drawing.Color.White
        Me.CB_SELECT_ALL_ROWS.Location = New System.Drawing.Point(602, 12)
        Me.CB_SELECT_ALL_ROWS.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.CB_SELECT_ALL_ROWS.Name = "CB_SELECT_ALL_ROWS"
        Me.CB_SELECT_ALL_ROWS.Size = New System.Drawing.Size(263, 64)
        Me.CB_SELECT_ALL_ROWS.TabIndex = 18773
        Me.CB_SELECT_ALL_ROWS.Text = "SELECT ALL ROWS"
        Me.CB_SELECT_ALL_ROWS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SELECT_ALL_ROWS.UseVisualStyleBackColor = True
        '
        'CB_Show_Selling_Price
        '
        Me.CB_Show_Selling_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_Selling_Price.Checked = True
        Me.CB_Show_Selling_Price.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_Selling_Price.Font = New System.Drawing.Font("Gotham Bold", 8.0!)
        Me.CB_Show_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Selling_Price.Location = New System.Drawing.Point(602, 89)
        Me.CB_Show_Selling_Price.Margin = New System.Windows.Forms.Padding(15, 12, 15, 12)
        Me.CB_Show_Selling_Price.Name = "CB_Show_Selling_Price"
        Me.CB_Show_Selling_Price.Size = New System.Drawing.Size(263, 64)
        Me.CB_Show_Selling_Price.TabIndex = 18771
        Me.CB_Show_Selling_Price.Text = "SHOW SELLING PRICE"
        Me.CB_Show_Selling_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Show_Selling_Price.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_Gold)
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_All)
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_Diamond)
        Me.GroupBox4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(1493, 17)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(208, 113)
        Me.GroupBox4.TabIndex = 18886
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TYPE"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.T_PRICE_MAX)
        Me.GroupBox3.Controls.Add(Me.CB_Labor_Selling)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.T_PRICE_MIN)
        Me.GroupBox3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(1174, 76)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(309, 54)
        Me.GroupBox3.TabIndex = 18879
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PRICE RANGE"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1777, 699)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(53, 32)
        Me.DG_TEMP.TabIndex = 18880
        Me.DG_TEMP.Visible = False
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(183, 21)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(52, 24)
        Me.RB_QTY_Less_1.TabIndex = 301
        Me.RB_QTY_Less_1.Text = "<="
        Me.RB_QTY_Less_1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(939, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 20)
        Me.Label8.TabIndex = 18885
        Me.Label8.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(932, 32)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(218, 28)
        Me.CB_Supplier.TabIndex = 18884
        '
        'T_NUM
        '
        Me.T_NUM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NUM.ForeColor = System.Drawing.Color.Black
        Me.T_NUM.Location = New System.Drawing.Point(248, 18)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(51, 26)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(104, 21)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(65, 24)
        Me.RB_Qty_All.TabIndex = 267
        Me.RB_Qty_All.TabStop = True
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.AutoSize = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(31, 21)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(58, 24)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(4, 17)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(395, 107)
        Me.GroupBox1.TabIndex = 18883
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM ENTRY DATE"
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
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 42)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(151, 50)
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
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(166, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 20)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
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
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(699, 36)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(208, 28)
        Me.CB_Collection.TabIndex = 18882
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(698, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(126, 20)
        Me.Label45.TabIndex = 18881
        Me.Label45.Text = "COLLECTION"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(1174, 9)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(309, 54)
        Me.GroupBox2.TabIndex = 18878
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "QUANTITY"
        '
        'B_Load_Catalog
        '
        Me.B_Load_Catalog.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Catalog.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Catalog.FlatAppearance.BorderSize = 0
        Me.B_Load_Catalog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Catalog.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Catalog.ForeColor = System.Drawing.Color.White
        Me.B_Load_Catalog.Location = New System.Drawing.Point(495, 224)
        Me.B_Load_Catalog.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Load_Catalog.Name = "B_Load_Catalog"
        Me.B_Load_Catalog.Size = New System.Drawing.Size(169, 74)
        Me.B_Load_Catalog.TabIndex = 18875
        Me.B_Load_Catalog.Text = "SEARCH ITEM"
        Me.B_Load_Catalog.UseVisualStyleBackColor = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(928, 72)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18876
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(931, 96)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(219, 28)
        Me.CB_Warehouse.TabIndex = 18877
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(422, 98)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(254, 26)
        Me.T_Description.TabIndex = 18873
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(418, 74)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 18874
        Me.Label6.Text = "DESCRIPTION"
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(4, 442)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 80
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1491, 329)
        Me.DG.TabIndex = 18872
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(418, 9)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(106, 20)
        Me.Label29.TabIndex = 18871
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(422, 36)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(254, 28)
        Me.CB_S_Category.TabIndex = 18868
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(699, 98)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(208, 26)
        Me.T_S_REF_NUMBER.TabIndex = 18869
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(695, 74)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 20)
        Me.Label23.TabIndex = 18870
        Me.Label23.Text = "BARCODE"
        '
        'BP_CAMERA
        '
        Me.BP_CAMERA.BackColor = System.Drawing.Color.Transparent
        Me.BP_CAMERA.BackgroundImage = CType(resources.GetObject("BP_CAMERA.BackgroundImage"), System.Drawing.Image)
        Me.BP_CAMERA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_CAMERA.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_CAMERA.FlatAppearance.BorderSize = 0
        Me.BP_CAMERA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_CAMERA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_CAMERA.ForeColor = System.Drawing.Color.Black
        Me.BP_CAMERA.Location = New System.Drawing.Point(375, 304)
        Me.BP_CAMERA.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_CAMERA.Name = "BP_CAMERA"
        Me.BP_CAMERA.Size = New System.Drawing.Size(85, 62)
        Me.BP_CAMERA.TabIndex = 18896
        Me.BP_CAMERA.UseVisualStyleBackColor = False
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Upload_Image.BackgroundImage = CType(resources.GetObject("BP_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(375, 171)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(85, 62)
        Me.BP_Upload_Image.TabIndex = 18895
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'PB_Image
        '
        Me.PB_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Image.Location = New System.Drawing.Point(22, 147)
        Me.PB_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Image.Name = "PB_Image"
        Me.PB_Image.Size = New System.Drawing.Size(322, 257)
        Me.PB_Image.TabIndex = 18894
        Me.PB_Image.TabStop = False
        '
        'Frm_Operations_Search_Inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1030)
        Me.Controls.Add(Me.BP_CAMERA)
        Me.Controls.Add(Me.BP_Upload_Image)
        Me.Controls.Add(Me.PB_Image)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.CB_Order_By)
        Me.Controls.Add(Me.P_Print)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.B_Load_Catalog)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Search_Inventory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Inventory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.P_Print.ResumeLayout(False)
        Me.P_Print.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Labor_Selling As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_PRICE_MIN As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents T_WEIGHT_MAX As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_WEIGHT_MIN As TextBox
    Friend WithEvents Button3 As Button
    Friend WithEvents RB_Inventory_Type_Gold As RadioButton
    Friend WithEvents RB_Inventory_Type_All As RadioButton
    Friend WithEvents RB_Inventory_Type_Diamond As RadioButton
    Friend WithEvents L_EXCHANGE_RATE As Label
    Friend WithEvents CB_Secondary_Currency As CheckBox
    Friend WithEvents T_EXCHANGE_RATE As TextBox
    Friend WithEvents T_PRICE_MAX As TextBox
    Friend WithEvents CB_Order_By As ComboBox
    Friend WithEvents P_Print As Panel
    Friend WithEvents CB_Show_Cost_Instead_Selling As CheckBox
    Friend WithEvents CB_Add_Remarks As CheckBox
    Friend WithEvents Button4 As Button
    Friend WithEvents B_Print2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents B_Print As Button
    Friend WithEvents B_Print_WS As Button
    Friend WithEvents CB_SELECT_ALL_ROWS As CheckBox
    Friend WithEvents CB_Show_Selling_Price As CheckBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents RB_QTY_Less_1 As RadioButton
    Friend WithEvents Label8 As Label
    Friend WithEvents CB_Supplier As ComboBox
    Friend WithEvents T_NUM As TextBox
    Friend WithEvents RB_Qty_All As RadioButton
    Friend WithEvents RB_QTY_Greater_Zero As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_ALL_DATES As CheckBox
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents CB_Collection As ComboBox
    Friend WithEvents Label45 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents B_Load_Catalog As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_S_Category As ComboBox
    Friend WithEvents T_S_REF_NUMBER As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents BP_CAMERA As Button
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents PB_Image As PictureBox
End Class
