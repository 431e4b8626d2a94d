Partial Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Inventory_New))
        Me.P_Gold = New System.Windows.Forms.Panel()
        Me.T_Equivalent_995 = New System.Windows.Forms.TextBox()
        Me.L_Equivalent_995 = New System.Windows.Forms.Label()
        Me.T_Equivalent_Platinum = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Total_Carats = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_Stones_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Equivalent_Silver = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Equivalent_18 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_Labor_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Total_Qty = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = CType(New System.Windows.Forms.DataGridViewImageColumn(), System.Windows.Forms.DataGridViewImageColumn)
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.B_Load_Inv_Report = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_Model = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG_Totals = New System.Windows.Forms.DataGridView()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RB_Inventory_Type_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_All = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_Diamond = New System.Windows.Forms.RadioButton()
        Me.CB_Exclude_Other = New System.Windows.Forms.CheckBox()
        Me.T_Total_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GP_CURRENCY = New System.Windows.Forms.GroupBox()
        Me.RB_Curr_Sec = New System.Windows.Forms.RadioButton()
        Me.RB_Curr_All = New System.Windows.Forms.RadioButton()
        Me.RB_Curr_Prim = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.T_EXTERNAL_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.L_Total_Weight = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.T_PRICE_MAX = New System.Windows.Forms.TextBox()
        Me.CB_Labor_Selling = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_PRICE_MIN = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_Inventory_Type = New System.Windows.Forms.ComboBox()
        Me.DG_Summary = New System.Windows.Forms.DataGridView()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.T_S_SIZE = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CB_Supplier_Filter = New System.Windows.Forms.ComboBox()
        Me.DG_Inventory_Suppliers = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Supplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP_Add_Multiple_Suppliers = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CB_Exclude_Filetered_Suppliers = New System.Windows.Forms.CheckBox()
        Me.B_Export2 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CB_Labor_Cost = New System.Windows.Forms.CheckBox()
        Me.T_Cost_Max = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Cost_Min = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CB_Item_Type = New System.Windows.Forms.ComboBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.CB_Filter_Suppliers = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CB_Price_Range = New System.Windows.Forms.ComboBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.CB_Weight_After_Loss = New System.Windows.Forms.CheckBox()
        Me.B_Load_To_Export_Odoo = New System.Windows.Forms.Button()
        Me.B_Export_Odoo = New System.Windows.Forms.Button()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.L_Other4 = New System.Windows.Forms.Label()
        Me.L_Other3 = New System.Windows.Forms.Label()
        Me.CB_Other2 = New System.Windows.Forms.ComboBox()
        Me.L_Other2 = New System.Windows.Forms.Label()
        Me.CB_Other1 = New System.Windows.Forms.ComboBox()
        Me.L_Other1 = New System.Windows.Forms.Label()
        Me.CB_Other3 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.P_Gold.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG_Totals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GP_CURRENCY.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Inventory_Suppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Gold
        '
        Me.P_Gold.Controls.Add(Me.T_Equivalent_995)
        Me.P_Gold.Controls.Add(Me.L_Equivalent_995)
        Me.P_Gold.Controls.Add(Me.T_Equivalent_Platinum)
        Me.P_Gold.Controls.Add(Me.Label9)
        Me.P_Gold.Controls.Add(Me.T_Total_Carats)
        Me.P_Gold.Controls.Add(Me.Label7)
        Me.P_Gold.Controls.Add(Me.T_Total_Cost)
        Me.P_Gold.Controls.Add(Me.Label3)
        Me.P_Gold.Controls.Add(Me.T_Total_Stones_Cost_Price)
        Me.P_Gold.Controls.Add(Me.Label2)
        Me.P_Gold.Controls.Add(Me.T_Equivalent_Silver)
        Me.P_Gold.Controls.Add(Me.Label1)
        Me.P_Gold.Controls.Add(Me.T_Equivalent_18)
        Me.P_Gold.Controls.Add(Me.Label11)
        Me.P_Gold.Controls.Add(Me.T_Total_Labor_Cost_Price)
        Me.P_Gold.Controls.Add(Me.Label12)
        Me.P_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P_Gold.Location = New System.Drawing.Point(9, 785)
        Me.P_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Gold.Name = "P_Gold"
        Me.P_Gold.Size = New System.Drawing.Size(841, 155)
        Me.P_Gold.TabIndex = 2036
        '
        'T_Equivalent_995
        '
        Me.T_Equivalent_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_995.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_995.Location = New System.Drawing.Point(15, 114)
        Me.T_Equivalent_995.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Equivalent_995.Name = "T_Equivalent_995"
        Me.T_Equivalent_995.ReadOnly = True
        Me.T_Equivalent_995.Size = New System.Drawing.Size(194, 26)
        Me.T_Equivalent_995.TabIndex = 1945
        '
        'L_Equivalent_995
        '
        Me.L_Equivalent_995.AutoSize = True
        Me.L_Equivalent_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Equivalent_995.ForeColor = System.Drawing.Color.Black
        Me.L_Equivalent_995.Location = New System.Drawing.Point(15, 91)
        Me.L_Equivalent_995.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Equivalent_995.Name = "L_Equivalent_995"
        Me.L_Equivalent_995.Size = New System.Drawing.Size(122, 20)
        Me.L_Equivalent_995.TabIndex = 1946
        Me.L_Equivalent_995.Text = "EQUIV 995 (G)"
        '
        'T_Equivalent_Platinum
        '
        Me.T_Equivalent_Platinum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_Platinum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_Platinum.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_Platinum.Location = New System.Drawing.Point(233, 114)
        Me.T_Equivalent_Platinum.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Equivalent_Platinum.Name = "T_Equivalent_Platinum"
        Me.T_Equivalent_Platinum.ReadOnly = True
        Me.T_Equivalent_Platinum.Size = New System.Drawing.Size(194, 26)
        Me.T_Equivalent_Platinum.TabIndex = 1943
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(233, 91)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(179, 20)
        Me.Label9.TabIndex = 1944
        Me.Label9.Text = "EQUIV PLATINUM (G)"
        '
        'T_Total_Carats
        '
        Me.T_Total_Carats.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Carats.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Carats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Carats.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Carats.Location = New System.Drawing.Point(459, 114)
        Me.T_Total_Carats.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Carats.Name = "T_Total_Carats"
        Me.T_Total_Carats.ReadOnly = True
        Me.T_Total_Carats.Size = New System.Drawing.Size(161, 26)
        Me.T_Total_Carats.TabIndex = 1941
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(464, 91)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 20)
        Me.Label7.TabIndex = 1942
        Me.Label7.Text = "CARATS"
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost.Location = New System.Drawing.Point(656, 114)
        Me.T_Total_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        Me.T_Total_Cost.ReadOnly = True
        Me.T_Total_Cost.Size = New System.Drawing.Size(169, 26)
        Me.T_Total_Cost.TabIndex = 1939
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(651, 91)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 20)
        Me.Label3.TabIndex = 1940
        Me.Label3.Text = "OVERALL COST"
        '
        'T_Total_Stones_Cost_Price
        '
        Me.T_Total_Stones_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Stones_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Stones_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Stones_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Stones_Cost_Price.Location = New System.Drawing.Point(656, 46)
        Me.T_Total_Stones_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Stones_Cost_Price.Name = "T_Total_Stones_Cost_Price"
        Me.T_Total_Stones_Cost_Price.ReadOnly = True
        Me.T_Total_Stones_Cost_Price.Size = New System.Drawing.Size(169, 26)
        Me.T_Total_Stones_Cost_Price.TabIndex = 1937
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(651, 22)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 1938
        Me.Label2.Text = "STONES COST"
        '
        'T_Equivalent_Silver
        '
        Me.T_Equivalent_Silver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_Silver.Location = New System.Drawing.Point(233, 46)
        Me.T_Equivalent_Silver.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Equivalent_Silver.Name = "T_Equivalent_Silver"
        Me.T_Equivalent_Silver.ReadOnly = True
        Me.T_Equivalent_Silver.Size = New System.Drawing.Size(194, 26)
        Me.T_Equivalent_Silver.TabIndex = 1935
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(233, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 20)
        Me.Label1.TabIndex = 1936
        Me.Label1.Text = "EQUIV SILVER (G)"
        '
        'T_Equivalent_18
        '
        Me.T_Equivalent_18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_18.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_18.Location = New System.Drawing.Point(15, 46)
        Me.T_Equivalent_18.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Equivalent_18.Name = "T_Equivalent_18"
        Me.T_Equivalent_18.ReadOnly = True
        Me.T_Equivalent_18.Size = New System.Drawing.Size(194, 26)
        Me.T_Equivalent_18.TabIndex = 1931
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(15, 22)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(124, 20)
        Me.Label11.TabIndex = 1932
        Me.Label11.Text = "EQUIV 18K (G)"
        '
        'T_Total_Labor_Cost_Price
        '
        Me.T_Total_Labor_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Labor_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Labor_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Labor_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor_Cost_Price.Location = New System.Drawing.Point(459, 46)
        Me.T_Total_Labor_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Labor_Cost_Price.Name = "T_Total_Labor_Cost_Price"
        Me.T_Total_Labor_Cost_Price.ReadOnly = True
        Me.T_Total_Labor_Cost_Price.Size = New System.Drawing.Size(161, 26)
        Me.T_Total_Labor_Cost_Price.TabIndex = 1929
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(455, 22)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(118, 20)
        Me.Label12.TabIndex = 1930
        Me.Label12.Text = "LABOR COST"
        '
        'T_Total_Qty
        '
        Me.T_Total_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Qty.Location = New System.Drawing.Point(865, 831)
        Me.T_Total_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Qty.Name = "T_Total_Qty"
        Me.T_Total_Qty.ReadOnly = True
        Me.T_Total_Qty.Size = New System.Drawing.Size(238, 26)
        Me.T_Total_Qty.TabIndex = 1933
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(864, 805)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 20)
        Me.Label18.TabIndex = 1934
        Me.Label18.Text = "TOTAL QTY"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(2187, 772)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(53, 32)
        Me.DG_TEMP.TabIndex = 2034
        Me.DG_TEMP.Visible = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle15
        Me.DG.Location = New System.Drawing.Point(9, 206)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 80
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1808, 572)
        Me.DG.TabIndex = 2033
        '
        'Column1
        '
        Me.Column1.HeaderText = "Image"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 140
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(389, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 20)
        Me.Label29.TabIndex = 2032
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(393, 27)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(236, 28)
        Me.CB_S_Category.TabIndex = 2029
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(643, 91)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(191, 26)
        Me.T_S_REF_NUMBER.TabIndex = 2030
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(639, 66)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 20)
        Me.Label23.TabIndex = 2031
        Me.Label23.Text = "BARCODE"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(393, 89)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(237, 26)
        Me.T_Description.TabIndex = 2040
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(389, 65)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 20)
        Me.Label6.TabIndex = 2041
        Me.Label6.Text = "DESCRIPTION"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(637, -1)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 20)
        Me.Label8.TabIndex = 2046
        Me.Label8.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(643, 25)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(191, 28)
        Me.CB_Supplier.TabIndex = 2045
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(841, 65)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(845, 89)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(175, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(1221, 2)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(141, 116)
        Me.GroupBox2.TabIndex = 18689
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "QUANTITY"
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(11, 80)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(48, 24)
        Me.RB_QTY_Less_1.TabIndex = 301
        Me.RB_QTY_Less_1.Text = "<="
        Me.RB_QTY_Less_1.UseVisualStyleBackColor = True
        '
        'T_NUM
        '
        Me.T_NUM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NUM.ForeColor = System.Drawing.Color.Black
        Me.T_NUM.Location = New System.Drawing.Point(75, 78)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(51, 26)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(75, 30)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(59, 24)
        Me.RB_Qty_All.TabIndex = 267
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.AutoSize = True
        Me.RB_QTY_Greater_Zero.Checked = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(11, 30)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(52, 24)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.TabStop = True
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'B_Load_Inv_Report
        '
        Me.B_Load_Inv_Report.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Inv_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Inv_Report.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Inv_Report.FlatAppearance.BorderSize = 0
        Me.B_Load_Inv_Report.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.B_Load_Inv_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Inv_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Inv_Report.ForeColor = System.Drawing.Color.White
        Me.B_Load_Inv_Report.Location = New System.Drawing.Point(1837, 34)
        Me.B_Load_Inv_Report.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Load_Inv_Report.Name = "B_Load_Inv_Report"
        Me.B_Load_Inv_Report.Size = New System.Drawing.Size(203, 54)
        Me.B_Load_Inv_Report.TabIndex = 2047
        Me.B_Load_Inv_Report.Text = "LOAD REPORT"
        Me.B_Load_Inv_Report.UseVisualStyleBackColor = False
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold)
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(2212, 924)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(203, 54)
        Me.B_Close.TabIndex = 2037
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(843, 25)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(177, 28)
        Me.CB_Collection.TabIndex = 18768
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(841, 1)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(116, 20)
        Me.Label45.TabIndex = 18767
        Me.Label45.Text = "COLLECTION"
        '
        'T_Model
        '
        Me.T_Model.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Model.ForeColor = System.Drawing.Color.Black
        Me.T_Model.Location = New System.Drawing.Point(1035, 25)
        Me.T_Model.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Model.Name = "T_Model"
        Me.T_Model.Size = New System.Drawing.Size(159, 26)
        Me.T_Model.TabIndex = 18769
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1029, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 20)
        Me.Label10.TabIndex = 18770
        Me.Label10.Text = "MODEL"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(2064, 31)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(203, 54)
        Me.Button1.TabIndex = 18771
        Me.Button1.Text = "LOAD OTHER STOCK"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1837, 98)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(203, 54)
        Me.Button3.TabIndex = 18772
        Me.Button3.Text = "LOAD COUNT PER CATEGORY"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(3, 14)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(381, 107)
        Me.GroupBox1.TabIndex = 18776
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM ENTRY DATE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(165, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 20)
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
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(7, 38)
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
        Me.DTP_From.Location = New System.Drawing.Point(239, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(132, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(165, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 20)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(239, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(132, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'DG_Totals
        '
        Me.DG_Totals.BackgroundColor = System.Drawing.Color.White
        Me.DG_Totals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG_Totals.ColumnHeadersHeight = 29
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Totals.DefaultCellStyle = DataGridViewCellStyle16
        Me.DG_Totals.Location = New System.Drawing.Point(1829, 657)
        Me.DG_Totals.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Totals.Name = "DG_Totals"
        Me.DG_Totals.RowHeadersVisible = False
        Me.DG_Totals.RowHeadersWidth = 57
        Me.DG_Totals.RowTemplate.Height = 35
        Me.DG_Totals.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Totals.Size = New System.Drawing.Size(315, 321)
        Me.DG_Totals.TabIndex = 18777
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(1828, 628)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 20)
        Me.Label14.TabIndex = 18778
        Me.Label14.Text = "TOTALS"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1160, 802)
        Me.Button4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(203, 54)
        Me.Button4.TabIndex = 18779
        Me.Button4.Text = "PRINT GOLD INVENTORY"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RB_Inventory_Type_Gold)
        Me.GroupBox3.Controls.Add(Me.RB_Inventory_Type_All)
        Me.GroupBox3.Controls.Add(Me.RB_Inventory_Type_Diamond)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(1372, 4)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(189, 113)
        Me.GroupBox3.TabIndex = 18690
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TYPE"
        '
        'RB_Inventory_Type_Gold
        '
        Me.RB_Inventory_Type_Gold.AutoSize = True
        Me.RB_Inventory_Type_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.RB_Inventory_Type_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Gold.Location = New System.Drawing.Point(11, 82)
        Me.RB_Inventory_Type_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Gold.Name = "RB_Inventory_Type_Gold"
        Me.RB_Inventory_Type_Gold.Size = New System.Drawing.Size(129, 24)
        Me.RB_Inventory_Type_Gold.TabIndex = 301
        Me.RB_Inventory_Type_Gold.Text = "GOLD ITEMS"
        Me.RB_Inventory_Type_Gold.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_All
        '
        Me.RB_Inventory_Type_All.AutoSize = True
        Me.RB_Inventory_Type_All.Checked = True
        Me.RB_Inventory_Type_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.RB_Inventory_Type_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_All.Location = New System.Drawing.Point(11, 23)
        Me.RB_Inventory_Type_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_All.Name = "RB_Inventory_Type_All"
        Me.RB_Inventory_Type_All.Size = New System.Drawing.Size(59, 24)
        Me.RB_Inventory_Type_All.TabIndex = 267
        Me.RB_Inventory_Type_All.TabStop = True
        Me.RB_Inventory_Type_All.Text = "ALL"
        Me.RB_Inventory_Type_All.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_Diamond
        '
        Me.RB_Inventory_Type_Diamond.AutoSize = True
        Me.RB_Inventory_Type_Diamond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.RB_Inventory_Type_Diamond.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Diamond.Location = New System.Drawing.Point(11, 52)
        Me.RB_Inventory_Type_Diamond.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Inventory_Type_Diamond.Name = "RB_Inventory_Type_Diamond"
        Me.RB_Inventory_Type_Diamond.Size = New System.Drawing.Size(159, 24)
        Me.RB_Inventory_Type_Diamond.TabIndex = 265
        Me.RB_Inventory_Type_Diamond.Text = "DIAMOND ITEMS"
        Me.RB_Inventory_Type_Diamond.UseVisualStyleBackColor = True
        '
        'CB_Exclude_Other
        '
        Me.CB_Exclude_Other.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Other.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.CB_Exclude_Other.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Other.Location = New System.Drawing.Point(1837, 2)
        Me.CB_Exclude_Other.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Exclude_Other.Name = "CB_Exclude_Other"
        Me.CB_Exclude_Other.Size = New System.Drawing.Size(203, 25)
        Me.CB_Exclude_Other.TabIndex = 18780
        Me.CB_Exclude_Other.Text = "EXCLUDE OTHER"
        Me.CB_Exclude_Other.UseVisualStyleBackColor = True
        '
        'T_Total_Selling_Price
        '
        Me.T_Total_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price.Location = New System.Drawing.Point(865, 900)
        Me.T_Total_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Selling_Price.Name = "T_Total_Selling_Price"
        Me.T_Total_Selling_Price.ReadOnly = True
        Me.T_Total_Selling_Price.Size = New System.Drawing.Size(238, 26)
        Me.T_Total_Selling_Price.TabIndex = 18781
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(864, 874)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(226, 20)
        Me.Label13.TabIndex = 18782
        Me.Label13.Text = "TOTAL ESTIMATE SELLING"
        '
        'GP_CURRENCY
        '
        Me.GP_CURRENCY.Controls.Add(Me.RB_Curr_Sec)
        Me.GP_CURRENCY.Controls.Add(Me.RB_Curr_All)
        Me.GP_CURRENCY.Controls.Add(Me.RB_Curr_Prim)
        Me.GP_CURRENCY.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP_CURRENCY.ForeColor = System.Drawing.Color.Black
        Me.GP_CURRENCY.Location = New System.Drawing.Point(1571, 5)
        Me.GP_CURRENCY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GP_CURRENCY.Name = "GP_CURRENCY"
        Me.GP_CURRENCY.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GP_CURRENCY.Size = New System.Drawing.Size(167, 113)
        Me.GP_CURRENCY.TabIndex = 18783
        Me.GP_CURRENCY.TabStop = False
        Me.GP_CURRENCY.Text = "CURRENCY"
        '
        'RB_Curr_Sec
        '
        Me.RB_Curr_Sec.AutoSize = True
        Me.RB_Curr_Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Curr_Sec.ForeColor = System.Drawing.Color.Black
        Me.RB_Curr_Sec.Location = New System.Drawing.Point(11, 86)
        Me.RB_Curr_Sec.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Curr_Sec.Name = "RB_Curr_Sec"
        Me.RB_Curr_Sec.Size = New System.Drawing.Size(135, 24)
        Me.RB_Curr_Sec.TabIndex = 304
        Me.RB_Curr_Sec.Text = "SECONDARY"
        Me.RB_Curr_Sec.UseVisualStyleBackColor = True
        '
        'RB_Curr_All
        '
        Me.RB_Curr_All.AutoSize = True
        Me.RB_Curr_All.Checked = True
        Me.RB_Curr_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Curr_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Curr_All.Location = New System.Drawing.Point(11, 27)
        Me.RB_Curr_All.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Curr_All.Name = "RB_Curr_All"
        Me.RB_Curr_All.Size = New System.Drawing.Size(61, 24)
        Me.RB_Curr_All.TabIndex = 303
        Me.RB_Curr_All.TabStop = True
        Me.RB_Curr_All.Text = "ALL"
        Me.RB_Curr_All.UseVisualStyleBackColor = True
        '
        'RB_Curr_Prim
        '
        Me.RB_Curr_Prim.AutoSize = True
        Me.RB_Curr_Prim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Curr_Prim.ForeColor = System.Drawing.Color.Black
        Me.RB_Curr_Prim.Location = New System.Drawing.Point(11, 57)
        Me.RB_Curr_Prim.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Curr_Prim.Name = "RB_Curr_Prim"
        Me.RB_Curr_Prim.Size = New System.Drawing.Size(104, 24)
        Me.RB_Curr_Prim.TabIndex = 302
        Me.RB_Curr_Prim.Text = "PRIMARY"
        Me.RB_Curr_Prim.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(2064, 160)
        Me.Button5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(203, 54)
        Me.Button5.TabIndex = 18784
        Me.Button5.Text = "LOAD COUNT PER CATEGORY PREFIX"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'T_EXTERNAL_REF_NUMBER
        '
        Me.T_EXTERNAL_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EXTERNAL_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EXTERNAL_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_EXTERNAL_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_EXTERNAL_REF_NUMBER.Location = New System.Drawing.Point(1035, 89)
        Me.T_EXTERNAL_REF_NUMBER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_EXTERNAL_REF_NUMBER.Name = "T_EXTERNAL_REF_NUMBER"
        Me.T_EXTERNAL_REF_NUMBER.Size = New System.Drawing.Size(159, 26)
        Me.T_EXTERNAL_REF_NUMBER.TabIndex = 18785
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(1029, 62)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(144, 20)
        Me.Label15.TabIndex = 18786
        Me.Label15.Text = "EXTERNAL REF#"
        '
        'L_Total_Weight
        '
        Me.L_Total_Weight.AutoSize = True
        Me.L_Total_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Weight.Location = New System.Drawing.Point(1831, 982)
        Me.L_Total_Weight.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_Weight.Name = "L_Total_Weight"
        Me.L_Total_Weight.Size = New System.Drawing.Size(135, 20)
        Me.L_Total_Weight.TabIndex = 18788
        Me.L_Total_Weight.Text = "TOTAL WEIGHT"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(2064, 98)
        Me.Button6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(203, 54)
        Me.Button6.TabIndex = 18789
        Me.Button6.Text = "LOAD PRODUCED ITEMS"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(1837, 160)
        Me.Button7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(203, 54)
        Me.Button7.TabIndex = 18790
        Me.Button7.Text = "LOAD COUNT PER CATEGORY SUMMARY"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.T_PRICE_MAX)
        Me.GroupBox4.Controls.Add(Me.CB_Labor_Selling)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.T_PRICE_MIN)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(2276, 98)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(333, 74)
        Me.GroupBox4.TabIndex = 18791
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Selling Price Range"
        '
        'T_PRICE_MAX
        '
        Me.T_PRICE_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MAX.Location = New System.Drawing.Point(205, 36)
        Me.T_PRICE_MAX.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PRICE_MAX.Name = "T_PRICE_MAX"
        Me.T_PRICE_MAX.Size = New System.Drawing.Size(127, 26)
        Me.T_PRICE_MAX.TabIndex = 301
        '
        'CB_Labor_Selling
        '
        Me.CB_Labor_Selling.AutoSize = True
        Me.CB_Labor_Selling.BackColor = System.Drawing.Color.Gray
        Me.CB_Labor_Selling.ForeColor = System.Drawing.Color.White
        Me.CB_Labor_Selling.Location = New System.Drawing.Point(207, 11)
        Me.CB_Labor_Selling.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Labor_Selling.Name = "CB_Labor_Selling"
        Me.CB_Labor_Selling.Size = New System.Drawing.Size(129, 24)
        Me.CB_Labor_Selling.TabIndex = 18781
        Me.CB_Labor_Selling.Text = "Labor Selling"
        Me.CB_Labor_Selling.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(117, 42)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 20)
        Me.Label16.TabIndex = 18780
        Me.Label16.Text = ">=     <="
        '
        'T_PRICE_MIN
        '
        Me.T_PRICE_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MIN.Location = New System.Drawing.Point(11, 39)
        Me.T_PRICE_MIN.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_PRICE_MIN.Name = "T_PRICE_MIN"
        Me.T_PRICE_MIN.Size = New System.Drawing.Size(98, 26)
        Me.T_PRICE_MIN.TabIndex = 300
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(389, 133)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(151, 20)
        Me.Label17.TabIndex = 18793
        Me.Label17.Text = "INVENTORY TYPE"
        '
        'CB_Inventory_Type
        '
        Me.CB_Inventory_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Inventory_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Inventory_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Inventory_Type.FormattingEnabled = True
        Me.CB_Inventory_Type.Items.AddRange(New Object() {"Diamond PO", "Gold PO", "Purchase Order", "Production"})
        Me.CB_Inventory_Type.Location = New System.Drawing.Point(393, 160)
        Me.CB_Inventory_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Inventory_Type.Name = "CB_Inventory_Type"
        Me.CB_Inventory_Type.Size = New System.Drawing.Size(236, 28)
        Me.CB_Inventory_Type.TabIndex = 18792
        '
        'DG_Summary
        '
        Me.DG_Summary.BackgroundColor = System.Drawing.Color.White
        Me.DG_Summary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG_Summary.ColumnHeadersHeight = 29
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Summary.DefaultCellStyle = DataGridViewCellStyle17
        Me.DG_Summary.Location = New System.Drawing.Point(1829, 436)
        Me.DG_Summary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Summary.Name = "DG_Summary"
        Me.DG_Summary.RowHeadersVisible = False
        Me.DG_Summary.RowHeadersWidth = 57
        Me.DG_Summary.RowTemplate.Height = 35
        Me.DG_Summary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Summary.Size = New System.Drawing.Size(707, 177)
        Me.DG_Summary.TabIndex = 18794
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(644, 135)
        Me.Label61.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(44, 20)
        Me.Label61.TabIndex = 18800
        Me.Label61.Text = "SIZE"
        '
        'T_S_SIZE
        '
        Me.T_S_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_SIZE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_SIZE.ForeColor = System.Drawing.Color.Black
        Me.T_S_SIZE.Location = New System.Drawing.Point(640, 160)
        Me.T_S_SIZE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_SIZE.Name = "T_S_SIZE"
        Me.T_S_SIZE.Size = New System.Drawing.Size(193, 26)
        Me.T_S_SIZE.TabIndex = 18799
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CB_Supplier_Filter)
        Me.Panel3.Controls.Add(Me.DG_Inventory_Suppliers)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Suppliers)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(2276, 235)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(309, 194)
        Me.Panel3.TabIndex = 18801
        '
        'CB_Supplier_Filter
        '
        Me.CB_Supplier_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier_Filter.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier_Filter.FormattingEnabled = True
        Me.CB_Supplier_Filter.Location = New System.Drawing.Point(104, 16)
        Me.CB_Supplier_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Supplier_Filter.Name = "CB_Supplier_Filter"
        Me.CB_Supplier_Filter.Size = New System.Drawing.Size(153, 28)
        Me.CB_Supplier_Filter.TabIndex = 18643
        '
        'DG_Inventory_Suppliers
        '
        Me.DG_Inventory_Suppliers.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Inventory_Suppliers.BackgroundColor = System.Drawing.Color.White
        Me.DG_Inventory_Suppliers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Inventory_Suppliers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.ID, Me.Supplier})
        Me.DG_Inventory_Suppliers.Location = New System.Drawing.Point(4, 62)
        Me.DG_Inventory_Suppliers.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_Inventory_Suppliers.Name = "DG_Inventory_Suppliers"
        Me.DG_Inventory_Suppliers.RowHeadersVisible = False
        Me.DG_Inventory_Suppliers.RowHeadersWidth = 51
        Me.DG_Inventory_Suppliers.RowTemplate.Height = 35
        Me.DG_Inventory_Suppliers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Inventory_Suppliers.Size = New System.Drawing.Size(301, 116)
        Me.DG_Inventory_Suppliers.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 55
        '
        'ID
        '
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 6
        Me.ID.Name = "ID"
        Me.ID.Width = 50
        '
        'Supplier
        '
        Me.Supplier.HeaderText = "Supplier"
        Me.Supplier.MinimumWidth = 6
        Me.Supplier.Name = "Supplier"
        Me.Supplier.Width = 89
        '
        'BP_Add_Multiple_Suppliers
        '
        Me.BP_Add_Multiple_Suppliers.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add_Multiple_Suppliers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add_Multiple_Suppliers.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add_Multiple_Suppliers.FlatAppearance.BorderSize = 0
        Me.BP_Add_Multiple_Suppliers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add_Multiple_Suppliers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add_Multiple_Suppliers.ForeColor = System.Drawing.Color.Black
        Me.BP_Add_Multiple_Suppliers.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add_Multiple_Suppliers.Location = New System.Drawing.Point(267, 10)
        Me.BP_Add_Multiple_Suppliers.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BP_Add_Multiple_Suppliers.Name = "BP_Add_Multiple_Suppliers"
        Me.BP_Add_Multiple_Suppliers.Size = New System.Drawing.Size(37, 39)
        Me.BP_Add_Multiple_Suppliers.TabIndex = 18639
        Me.BP_Add_Multiple_Suppliers.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(4, 21)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(91, 20)
        Me.Label24.TabIndex = 18641
        Me.Label24.Text = "SUPPLIER"
        '
        'CB_Exclude_Filetered_Suppliers
        '
        Me.CB_Exclude_Filetered_Suppliers.BackColor = System.Drawing.Color.Gray
        Me.CB_Exclude_Filetered_Suppliers.ForeColor = System.Drawing.Color.White
        Me.CB_Exclude_Filetered_Suppliers.Location = New System.Drawing.Point(2276, 206)
        Me.CB_Exclude_Filetered_Suppliers.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Exclude_Filetered_Suppliers.Name = "CB_Exclude_Filetered_Suppliers"
        Me.CB_Exclude_Filetered_Suppliers.Size = New System.Drawing.Size(251, 21)
        Me.CB_Exclude_Filetered_Suppliers.TabIndex = 18783
        Me.CB_Exclude_Filetered_Suppliers.Text = "Exclude Filtered Suppliers Below"
        Me.CB_Exclude_Filetered_Suppliers.UseVisualStyleBackColor = True
        '
        'B_Export2
        '
        Me.B_Export2.BackColor = System.Drawing.Color.Gray
        Me.B_Export2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export2.FlatAppearance.BorderSize = 0
        Me.B_Export2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold)
        Me.B_Export2.ForeColor = System.Drawing.Color.White
        Me.B_Export2.Location = New System.Drawing.Point(1420, 802)
        Me.B_Export2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Export2.Name = "B_Export2"
        Me.B_Export2.Size = New System.Drawing.Size(203, 54)
        Me.B_Export2.TabIndex = 18815
        Me.B_Export2.Text = "EXPORT QUICKBOOKS"
        Me.B_Export2.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CB_Labor_Cost)
        Me.GroupBox5.Controls.Add(Me.T_Cost_Max)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.T_Cost_Min)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(2276, 21)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(336, 71)
        Me.GroupBox5.TabIndex = 18816
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Cost Price Range"
        '
        'CB_Labor_Cost
        '
        Me.CB_Labor_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_Labor_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_Labor_Cost.Location = New System.Drawing.Point(205, 14)
        Me.CB_Labor_Cost.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Labor_Cost.Name = "CB_Labor_Cost"
        Me.CB_Labor_Cost.Size = New System.Drawing.Size(129, 25)
        Me.CB_Labor_Cost.TabIndex = 18782
        Me.CB_Labor_Cost.Text = "Labor Cost"
        Me.CB_Labor_Cost.UseVisualStyleBackColor = True
        '
        'T_Cost_Max
        '
        Me.T_Cost_Max.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Max.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Max.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cost_Max.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Max.Location = New System.Drawing.Point(205, 39)
        Me.T_Cost_Max.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Max.Name = "T_Cost_Max"
        Me.T_Cost_Max.Size = New System.Drawing.Size(127, 26)
        Me.T_Cost_Max.TabIndex = 301
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(117, 44)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 20)
        Me.Label19.TabIndex = 18780
        Me.Label19.Text = ">=     <="
        '
        'T_Cost_Min
        '
        Me.T_Cost_Min.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Min.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Min.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cost_Min.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Min.Location = New System.Drawing.Point(11, 41)
        Me.T_Cost_Min.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Min.Name = "T_Cost_Min"
        Me.T_Cost_Min.Size = New System.Drawing.Size(98, 26)
        Me.T_Cost_Min.TabIndex = 300
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(841, 133)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(95, 20)
        Me.Label20.TabIndex = 18817
        Me.Label20.Text = "ITEM TYPE"
        '
        'CB_Item_Type
        '
        Me.CB_Item_Type.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Item_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Item_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Item_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Item_Type.FormattingEnabled = True
        Me.CB_Item_Type.Items.AddRange(New Object() {"Bulk", "Piece"})
        Me.CB_Item_Type.Location = New System.Drawing.Point(845, 158)
        Me.CB_Item_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Item_Type.Name = "CB_Item_Type"
        Me.CB_Item_Type.Size = New System.Drawing.Size(175, 28)
        Me.CB_Item_Type.TabIndex = 18818
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(1837, 222)
        Me.Button8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(203, 54)
        Me.Button8.TabIndex = 18819
        Me.Button8.Text = "Load Group Per Price Range"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'CB_Filter_Suppliers
        '
        Me.CB_Filter_Suppliers.BackColor = System.Drawing.Color.Gray
        Me.CB_Filter_Suppliers.ForeColor = System.Drawing.Color.White
        Me.CB_Filter_Suppliers.Location = New System.Drawing.Point(2276, 178)
        Me.CB_Filter_Suppliers.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Filter_Suppliers.Name = "CB_Filter_Suppliers"
        Me.CB_Filter_Suppliers.Size = New System.Drawing.Size(251, 21)
        Me.CB_Filter_Suppliers.TabIndex = 18820
        Me.CB_Filter_Suppliers.Text = "Include Filtered Suppliers Below"
        Me.CB_Filter_Suppliers.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(1216, 133)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(101, 20)
        Me.Label21.TabIndex = 18821
        Me.Label21.Text = "Price Range"
        '
        'CB_Price_Range
        '
        Me.CB_Price_Range.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Price_Range.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Price_Range.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Price_Range.ForeColor = System.Drawing.Color.Black
        Me.CB_Price_Range.FormattingEnabled = True
        Me.CB_Price_Range.Items.AddRange(New Object() {"Bulk", "Piece"})
        Me.CB_Price_Range.Location = New System.Drawing.Point(1221, 158)
        Me.CB_Price_Range.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Price_Range.Name = "CB_Price_Range"
        Me.CB_Price_Range.Size = New System.Drawing.Size(159, 28)
        Me.CB_Price_Range.TabIndex = 18822
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gray
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(2064, 225)
        Me.Button9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(203, 54)
        Me.Button9.TabIndex = 18823
        Me.Button9.Text = "Load Category Per Price Range"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(1036, 134)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 20)
        Me.Label22.TabIndex = 18825
        Me.Label22.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.White
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(1036, 158)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(157, 28)
        Me.CB_COLOR.TabIndex = 18824
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(160, 160)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(224, 28)
        Me.CB_Group.TabIndex = 18877
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(165, 140)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 16)
        Me.Label25.TabIndex = 18878
        Me.Label25.Text = "Item Group"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(9, 137)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 20)
        Me.Label26.TabIndex = 18887
        Me.Label26.Text = "Origin"
        '
        'CB_Origin
        '
        Me.CB_Origin.BackColor = System.Drawing.Color.White
        Me.CB_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_Origin.FormattingEnabled = True
        Me.CB_Origin.Location = New System.Drawing.Point(9, 160)
        Me.CB_Origin.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Origin.Name = "CB_Origin"
        Me.CB_Origin.Size = New System.Drawing.Size(143, 28)
        Me.CB_Origin.TabIndex = 18886
        '
        'CB_Weight_After_Loss
        '
        Me.CB_Weight_After_Loss.BackColor = System.Drawing.Color.Gray
        Me.CB_Weight_After_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.2!)
        Me.CB_Weight_After_Loss.ForeColor = System.Drawing.Color.White
        Me.CB_Weight_After_Loss.Location = New System.Drawing.Point(2067, 2)
        Me.CB_Weight_After_Loss.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Weight_After_Loss.Name = "CB_Weight_After_Loss"
        Me.CB_Weight_After_Loss.Size = New System.Drawing.Size(203, 25)
        Me.CB_Weight_After_Loss.TabIndex = 18888
        Me.CB_Weight_After_Loss.Text = "Weight After Loss"
        Me.CB_Weight_After_Loss.UseVisualStyleBackColor = True
        '
        'B_Load_To_Export_Odoo
        '
        Me.B_Load_To_Export_Odoo.BackColor = System.Drawing.Color.Gray
        Me.B_Load_To_Export_Odoo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_To_Export_Odoo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_To_Export_Odoo.FlatAppearance.BorderSize = 0
        Me.B_Load_To_Export_Odoo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.B_Load_To_Export_Odoo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_To_Export_Odoo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_To_Export_Odoo.ForeColor = System.Drawing.Color.White
        Me.B_Load_To_Export_Odoo.Location = New System.Drawing.Point(1420, 875)
        Me.B_Load_To_Export_Odoo.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Load_To_Export_Odoo.Name = "B_Load_To_Export_Odoo"
        Me.B_Load_To_Export_Odoo.Size = New System.Drawing.Size(203, 54)
        Me.B_Load_To_Export_Odoo.TabIndex = 18889
        Me.B_Load_To_Export_Odoo.Text = "Load To Export Odoo"
        Me.B_Load_To_Export_Odoo.UseVisualStyleBackColor = False
        '
        'B_Export_Odoo
        '
        Me.B_Export_Odoo.BackColor = System.Drawing.Color.Gray
        Me.B_Export_Odoo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Export_Odoo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Export_Odoo.FlatAppearance.BorderSize = 0
        Me.B_Export_Odoo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.B_Export_Odoo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Export_Odoo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Export_Odoo.ForeColor = System.Drawing.Color.White
        Me.B_Export_Odoo.Location = New System.Drawing.Point(1420, 937)
        Me.B_Export_Odoo.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Export_Odoo.Name = "B_Export_Odoo"
        Me.B_Export_Odoo.Size = New System.Drawing.Size(203, 54)
        Me.B_Export_Odoo.TabIndex = 18890
        Me.B_Export_Odoo.Text = "Export Odoo"
        Me.B_Export_Odoo.UseVisualStyleBackColor = False
        '
        'T_Other4
        '
        Me.T_Other4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other4.ForeColor = System.Drawing.Color.Black
        Me.T_Other4.Location = New System.Drawing.Point(2056, 385)
        Me.T_Other4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Other4.Name = "T_Other4"
        Me.T_Other4.Size = New System.Drawing.Size(206, 26)
        Me.T_Other4.TabIndex = 18897
        '
        'L_Other4
        '
        Me.L_Other4.AutoSize = True
        Me.L_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other4.Location = New System.Drawing.Point(2056, 363)
        Me.L_Other4.Name = "L_Other4"
        Me.L_Other4.Size = New System.Drawing.Size(60, 20)
        Me.L_Other4.TabIndex = 18898
        Me.L_Other4.Text = "Other4"
        '
        'L_Other3
        '
        Me.L_Other3.AutoSize = True
        Me.L_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other3.Location = New System.Drawing.Point(1839, 363)
        Me.L_Other3.Name = "L_Other3"
        Me.L_Other3.Size = New System.Drawing.Size(60, 20)
        Me.L_Other3.TabIndex = 18896
        Me.L_Other3.Text = "Other3"
        '
        'CB_Other2
        '
        Me.CB_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other2.ForeColor = System.Drawing.Color.Black
        Me.CB_Other2.FormattingEnabled = True
        Me.CB_Other2.Location = New System.Drawing.Point(2064, 315)
        Me.CB_Other2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Other2.Name = "CB_Other2"
        Me.CB_Other2.Size = New System.Drawing.Size(197, 28)
        Me.CB_Other2.TabIndex = 18893
        '
        'L_Other2
        '
        Me.L_Other2.AutoSize = True
        Me.L_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other2.Location = New System.Drawing.Point(2063, 292)
        Me.L_Other2.Name = "L_Other2"
        Me.L_Other2.Size = New System.Drawing.Size(60, 20)
        Me.L_Other2.TabIndex = 18894
        Me.L_Other2.Text = "Other2"
        '
        'CB_Other1
        '
        Me.CB_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other1.ForeColor = System.Drawing.Color.Black
        Me.CB_Other1.FormattingEnabled = True
        Me.CB_Other1.Location = New System.Drawing.Point(1840, 315)
        Me.CB_Other1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Other1.Name = "CB_Other1"
        Me.CB_Other1.Size = New System.Drawing.Size(199, 28)
        Me.CB_Other1.TabIndex = 18891
        '
        'L_Other1
        '
        Me.L_Other1.AutoSize = True
        Me.L_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other1.Location = New System.Drawing.Point(1840, 292)
        Me.L_Other1.Name = "L_Other1"
        Me.L_Other1.Size = New System.Drawing.Size(60, 20)
        Me.L_Other1.TabIndex = 18892
        Me.L_Other1.Text = "Other1"
        '
        'CB_Other3
        '
        Me.CB_Other3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other3.ForeColor = System.Drawing.Color.Black
        Me.CB_Other3.FormattingEnabled = True
        Me.CB_Other3.Location = New System.Drawing.Point(1837, 386)
        Me.CB_Other3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Other3.Name = "CB_Other3"
        Me.CB_Other3.Size = New System.Drawing.Size(197, 28)
        Me.CB_Other3.TabIndex = 18899
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1641, 803)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(180, 54)
        Me.Button2.TabIndex = 18900
        Me.Button2.Text = "Export Barcodes"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Inventory_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 922)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CB_Other3)
        Me.Controls.Add(Me.T_Other4)
        Me.Controls.Add(Me.L_Other4)
        Me.Controls.Add(Me.L_Other3)
        Me.Controls.Add(Me.CB_Other2)
        Me.Controls.Add(Me.L_Other2)
        Me.Controls.Add(Me.CB_Other1)
        Me.Controls.Add(Me.L_Other1)
        Me.Controls.Add(Me.B_Export_Odoo)
        Me.Controls.Add(Me.B_Load_To_Export_Odoo)
        Me.Controls.Add(Me.CB_Weight_After_Loss)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.CB_Origin)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CB_Price_Range)
        Me.Controls.Add(Me.CB_Filter_Suppliers)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.CB_Item_Type)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.B_Export2)
        Me.Controls.Add(Me.CB_Exclude_Filetered_Suppliers)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.T_S_SIZE)
        Me.Controls.Add(Me.DG_Summary)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.CB_Inventory_Type)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.L_Total_Weight)
        Me.Controls.Add(Me.T_EXTERNAL_REF_NUMBER)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.GP_CURRENCY)
        Me.Controls.Add(Me.T_Total_Selling_Price)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CB_Exclude_Other)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.DG_Totals)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Model)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_Total_Qty)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.B_Load_Inv_Report)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.P_Gold)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Reports_Inventory_New"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Gold.ResumeLayout(False)
        Me.P_Gold.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG_Totals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GP_CURRENCY.ResumeLayout(False)
        Me.GP_CURRENCY.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Inventory_Suppliers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
