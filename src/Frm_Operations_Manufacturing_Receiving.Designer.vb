<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Manufacturing_Receiving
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Manufacturing_Receiving))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_MO_ID = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Order_Description = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Worker = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_Returning_Items = New System.Windows.Forms.RadioButton()
        Me.RB_Receiving_Products = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_PCs = New System.Windows.Forms.TextBox()
        Me.P_PROD1 = New System.Windows.Forms.Panel()
        Me.B_Skip_Time = New System.Windows.Forms.Button()
        Me.B_Load_Start_Time = New System.Windows.Forms.Button()
        Me.T_Start_Time_Derived = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Save_Time = New System.Windows.Forms.Button()
        Me.T_End_Time = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Derived_Weight = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Description = New System.Windows.Forms.ComboBox()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.P_PROD_2 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Total_Other_Cost_Per_PC = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_Other_Cost = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Labor_Value_Hour = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Total_Labor_PC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Labor_Cost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_Mins = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_F_Selling_Price_PC = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_F_Cost_Price_PC = New System.Windows.Forms.TextBox()
        Me.B_Move_Stock = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_F_Gold_Weight_Per_PC = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_F_Remaining_Gold_Weight = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_F_Total_Weight = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Derived_Cost_PC = New System.Windows.Forms.TextBox()
        Me.RB_Stones = New System.Windows.Forms.RadioButton()
        Me.RB_Other_Item = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Item = New System.Windows.Forms.RadioButton()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.P_PROD1.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_PROD_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_MO_ID
        '
        Me.T_MO_ID.Enabled = False
        Me.T_MO_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_MO_ID.ForeColor = System.Drawing.Color.Black
        Me.T_MO_ID.Location = New System.Drawing.Point(376, 35)
        Me.T_MO_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_MO_ID.Name = "T_MO_ID"
        Me.T_MO_ID.Size = New System.Drawing.Size(135, 29)
        Me.T_MO_ID.TabIndex = 18654
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(385, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 24)
        Me.Label6.TabIndex = 18655
        Me.Label6.Text = "MO#"
        '
        'T_Order_Description
        '
        Me.T_Order_Description.Enabled = False
        Me.T_Order_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Order_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Order_Description.Location = New System.Drawing.Point(14, 35)
        Me.T_Order_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Order_Description.Name = "T_Order_Description"
        Me.T_Order_Description.Size = New System.Drawing.Size(342, 29)
        Me.T_Order_Description.TabIndex = 18652
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 24)
        Me.Label4.TabIndex = 18653
        Me.Label4.Text = "Order Description"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(536, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 24)
        Me.Label5.TabIndex = 18651
        Me.Label5.Text = "Worker"
        '
        'CB_Worker
        '
        Me.CB_Worker.Enabled = False
        Me.CB_Worker.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.CB_Worker.FormattingEnabled = True
        Me.CB_Worker.Location = New System.Drawing.Point(536, 33)
        Me.CB_Worker.Name = "CB_Worker"
        Me.CB_Worker.Size = New System.Drawing.Size(278, 32)
        Me.CB_Worker.TabIndex = 18650
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RB_Returning_Items)
        Me.Panel1.Controls.Add(Me.RB_Receiving_Products)
        Me.Panel1.Location = New System.Drawing.Point(856, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(245, 75)
        Me.Panel1.TabIndex = 18656
        '
        'RB_Returning_Items
        '
        Me.RB_Returning_Items.AutoSize = True
        Me.RB_Returning_Items.Checked = True
        Me.RB_Returning_Items.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Returning_Items.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Returning_Items.Location = New System.Drawing.Point(14, 39)
        Me.RB_Returning_Items.Name = "RB_Returning_Items"
        Me.RB_Returning_Items.Size = New System.Drawing.Size(188, 27)
        Me.RB_Returning_Items.TabIndex = 203
        Me.RB_Returning_Items.TabStop = True
        Me.RB_Returning_Items.Text = "Returning Items"
        Me.RB_Returning_Items.UseVisualStyleBackColor = True
        '
        'RB_Receiving_Products
        '
        Me.RB_Receiving_Products.AutoSize = True
        Me.RB_Receiving_Products.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Receiving_Products.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Receiving_Products.Location = New System.Drawing.Point(14, 3)
        Me.RB_Receiving_Products.Name = "RB_Receiving_Products"
        Me.RB_Receiving_Products.Size = New System.Drawing.Size(214, 27)
        Me.RB_Receiving_Products.TabIndex = 202
        Me.RB_Receiving_Products.Text = "Receiving Products"
        Me.RB_Receiving_Products.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(27, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 24)
        Me.Label10.TabIndex = 18734
        Me.Label10.Text = "# PCs"
        '
        'T_PCs
        '
        Me.T_PCs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PCs.ForeColor = System.Drawing.Color.Black
        Me.T_PCs.Location = New System.Drawing.Point(13, 41)
        Me.T_PCs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PCs.Name = "T_PCs"
        Me.T_PCs.Size = New System.Drawing.Size(99, 29)
        Me.T_PCs.TabIndex = 18733
        '
        'P_PROD1
        '
        Me.P_PROD1.Controls.Add(Me.B_Skip_Time)
        Me.P_PROD1.Controls.Add(Me.B_Load_Start_Time)
        Me.P_PROD1.Controls.Add(Me.T_Start_Time_Derived)
        Me.P_PROD1.Controls.Add(Me.Label2)
        Me.P_PROD1.Controls.Add(Me.B_Save_Time)
        Me.P_PROD1.Controls.Add(Me.T_End_Time)
        Me.P_PROD1.Controls.Add(Me.Label1)
        Me.P_PROD1.Controls.Add(Me.T_PCs)
        Me.P_PROD1.Controls.Add(Me.Label10)
        Me.P_PROD1.Location = New System.Drawing.Point(14, 103)
        Me.P_PROD1.Name = "P_PROD1"
        Me.P_PROD1.Size = New System.Drawing.Size(938, 94)
        Me.P_PROD1.TabIndex = 18657
        Me.P_PROD1.Visible = False
        '
        'B_Skip_Time
        '
        Me.B_Skip_Time.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Skip_Time.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Skip_Time.FlatAppearance.BorderSize = 0
        Me.B_Skip_Time.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Skip_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Skip_Time.ForeColor = System.Drawing.Color.White
        Me.B_Skip_Time.Location = New System.Drawing.Point(842, 17)
        Me.B_Skip_Time.BackColor = System.Drawing.Color.Gray
        Me.B_Skip_Time.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Skip_Time.Name = "B_Skip_Time"
        Me.B_Skip_Time.Size = New System.Drawing.Size(93, 64)
        Me.B_Skip_Time.TabIndex = 18772
        Me.B_Skip_Time.Text = "Skip Time"
        Me.B_Skip_Time.UseVisualStyleBackColor = True
        '
        'B_Load_Start_Time
        '
        Me.B_Load_Start_Time.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Start_Time.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Load_Start_Time.FlatAppearance.BorderSize = 0
        Me.B_Load_Start_Time.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Start_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Start_Time.ForeColor = System.Drawing.Color.White
        Me.B_Load_Start_Time.Location = New System.Drawing.Point(141, 17)
        Me.B_Load_Start_Time.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Start_Time.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load_Start_Time.Name = "B_Load_Start_Time"
        Me.B_Load_Start_Time.Size = New System.Drawing.Size(159, 58)
        Me.B_Load_Start_Time.TabIndex = 18771
        Me.B_Load_Start_Time.Text = "Load Start Time"
        Me.B_Load_Start_Time.UseVisualStyleBackColor = True
        '
        'T_Start_Time_Derived
        '
        Me.T_Start_Time_Derived.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Start_Time_Derived.ForeColor = System.Drawing.Color.Black
        Me.T_Start_Time_Derived.Location = New System.Drawing.Point(331, 41)
        Me.T_Start_Time_Derived.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Start_Time_Derived.Name = "T_Start_Time_Derived"
        Me.T_Start_Time_Derived.Size = New System.Drawing.Size(177, 29)
        Me.T_Start_Time_Derived.TabIndex = 18769
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(327, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(182, 24)
        Me.Label2.TabIndex = 18770
        Me.Label2.Text = "Derived Start Time"
        '
        'B_Save_Time
        '
        Me.B_Save_Time.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Time.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save_Time.FlatAppearance.BorderSize = 0
        Me.B_Save_Time.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Time.ForeColor = System.Drawing.Color.White
        Me.B_Save_Time.Location = New System.Drawing.Point(731, 17)
        Me.B_Save_Time.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Time.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save_Time.Name = "B_Save_Time"
        Me.B_Save_Time.Size = New System.Drawing.Size(104, 64)
        Me.B_Save_Time.TabIndex = 18768
        Me.B_Save_Time.Text = "Save Time"
        Me.B_Save_Time.UseVisualStyleBackColor = True
        '
        'T_End_Time
        '
        Me.T_End_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_End_Time.ForeColor = System.Drawing.Color.Black
        Me.T_End_Time.Location = New System.Drawing.Point(527, 41)
        Me.T_End_Time.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_End_Time.Name = "T_End_Time"
        Me.T_End_Time.Size = New System.Drawing.Size(177, 29)
        Me.T_End_Time.TabIndex = 18737
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(555, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 24)
        Me.Label1.TabIndex = 18738
        Me.Label1.Text = "End Time"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(514, 216)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 24)
        Me.Label14.TabIndex = 18747
        Me.Label14.Text = "Derived Weight"
        '
        'T_Derived_Weight
        '
        Me.T_Derived_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Derived_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Derived_Weight.Location = New System.Drawing.Point(513, 265)
        Me.T_Derived_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Derived_Weight.Name = "T_Derived_Weight"
        Me.T_Derived_Weight.Size = New System.Drawing.Size(143, 29)
        Me.T_Derived_Weight.TabIndex = 18746
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(410, 241)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 24)
        Me.Label13.TabIndex = 18745
        Me.Label13.Text = "QTY"
        '
        'T_Qty
        '
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(395, 265)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(99, 29)
        Me.T_Qty.TabIndex = 18744
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(22, 239)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 24)
        Me.Label12.TabIndex = 18743
        Me.Label12.Text = "Item Description"
        '
        'CB_Description
        '
        Me.CB_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.CB_Description.FormattingEnabled = True
        Me.CB_Description.Location = New System.Drawing.Point(22, 264)
        Me.CB_Description.Name = "CB_Description"
        Me.CB_Description.Size = New System.Drawing.Size(345, 32)
        Me.CB_Description.TabIndex = 18742
        '
        'DG_Details
        '
        Me.DG_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Details.BackgroundColor = System.Drawing.Color.LightGray
        Me.DG_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Details.Location = New System.Drawing.Point(14, 309)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 57
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(938, 368)
        Me.DG_Details.TabIndex = 18740
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = ""
        Me.DataGridViewButtonColumn2.MinimumWidth = 7
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = "Select Item"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn2.Width = 26
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(847, 241)
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(114, 58)
        Me.B_Add.TabIndex = 18741
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'P_PROD_2
        '
        Me.P_PROD_2.Controls.Add(Me.Label16)
        Me.P_PROD_2.Controls.Add(Me.T_Total_Other_Cost_Per_PC)
        Me.P_PROD_2.Controls.Add(Me.Label11)
        Me.P_PROD_2.Controls.Add(Me.T_Total_Other_Cost)
        Me.P_PROD_2.Controls.Add(Me.Label9)
        Me.P_PROD_2.Controls.Add(Me.T_Labor_Value_Hour)
        Me.P_PROD_2.Controls.Add(Me.Label8)
        Me.P_PROD_2.Controls.Add(Me.T_Total_Labor_PC)
        Me.P_PROD_2.Controls.Add(Me.Label7)
        Me.P_PROD_2.Controls.Add(Me.T_Total_Labor_Cost)
        Me.P_PROD_2.Controls.Add(Me.Label3)
        Me.P_PROD_2.Controls.Add(Me.T_Total_Mins)
        Me.P_PROD_2.Controls.Add(Me.Label24)
        Me.P_PROD_2.Controls.Add(Me.Label23)
        Me.P_PROD_2.Controls.Add(Me.T_F_Selling_Price_PC)
        Me.P_PROD_2.Controls.Add(Me.Label22)
        Me.P_PROD_2.Controls.Add(Me.T_F_Cost_Price_PC)
        Me.P_PROD_2.Controls.Add(Me.B_Move_Stock)
        Me.P_PROD_2.Controls.Add(Me.Label21)
        Me.P_PROD_2.Controls.Add(Me.T_F_Gold_Weight_Per_PC)
        Me.P_PROD_2.Controls.Add(Me.Label20)
        Me.P_PROD_2.Controls.Add(Me.T_F_Remaining_Gold_Weight)
        Me.P_PROD_2.Controls.Add(Me.Label19)
        Me.P_PROD_2.Controls.Add(Me.Label18)
        Me.P_PROD_2.Controls.Add(Me.T_F_Total_Weight)
        Me.P_PROD_2.Location = New System.Drawing.Point(970, 103)
        Me.P_PROD_2.Name = "P_PROD_2"
        Me.P_PROD_2.Size = New System.Drawing.Size(573, 532)
        Me.P_PROD_2.TabIndex = 18657
        Me.P_PROD_2.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(165, 294)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 24)
        Me.Label16.TabIndex = 18778
        Me.Label16.Text = "Other Cost per PC"
        '
        'T_Total_Other_Cost_Per_PC
        '
        Me.T_Total_Other_Cost_Per_PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Other_Cost_Per_PC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Other_Cost_Per_PC.Location = New System.Drawing.Point(142, 318)
        Me.T_Total_Other_Cost_Per_PC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Other_Cost_Per_PC.Name = "T_Total_Other_Cost_Per_PC"
        Me.T_Total_Other_Cost_Per_PC.Size = New System.Drawing.Size(250, 29)
        Me.T_Total_Other_Cost_Per_PC.TabIndex = 18777
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(363, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(187, 24)
        Me.Label11.TabIndex = 18776
        Me.Label11.Text = "Derived Other Cost"
        '
        'T_Total_Other_Cost
        '
        Me.T_Total_Other_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Other_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Other_Cost.Location = New System.Drawing.Point(397, 107)
        Me.T_Total_Other_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Other_Cost.Name = "T_Total_Other_Cost"
        Me.T_Total_Other_Cost.Size = New System.Drawing.Size(138, 29)
        Me.T_Total_Other_Cost.TabIndex = 18775
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(179, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(181, 24)
        Me.Label9.TabIndex = 18774
        Me.Label9.Text = "Labor Value /Hour"
        '
        'T_Labor_Value_Hour
        '
        Me.T_Labor_Value_Hour.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Labor_Value_Hour.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Value_Hour.Location = New System.Drawing.Point(201, 41)
        Me.T_Labor_Value_Hour.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Labor_Value_Hour.Name = "T_Labor_Value_Hour"
        Me.T_Labor_Value_Hour.Size = New System.Drawing.Size(138, 29)
        Me.T_Labor_Value_Hour.TabIndex = 18773
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(41, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 24)
        Me.Label8.TabIndex = 18772
        Me.Label8.Text = "Total Labor / PC"
        '
        'T_Total_Labor_PC
        '
        Me.T_Total_Labor_PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Labor_PC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor_PC.Location = New System.Drawing.Point(31, 256)
        Me.T_Total_Labor_PC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Labor_PC.Name = "T_Total_Labor_PC"
        Me.T_Total_Labor_PC.Size = New System.Drawing.Size(191, 29)
        Me.T_Total_Labor_PC.TabIndex = 18771
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(389, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(162, 24)
        Me.Label7.TabIndex = 18770
        Me.Label7.Text = "Total Labor Cost"
        '
        'T_Total_Labor_Cost
        '
        Me.T_Total_Labor_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Labor_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor_Cost.Location = New System.Drawing.Point(397, 41)
        Me.T_Total_Labor_Cost.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Labor_Cost.Name = "T_Total_Labor_Cost"
        Me.T_Total_Labor_Cost.Size = New System.Drawing.Size(138, 29)
        Me.T_Total_Labor_Cost.TabIndex = 18769
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(21, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 24)
        Me.Label3.TabIndex = 18768
        Me.Label3.Text = "Total Mins"
        '
        'T_Total_Mins
        '
        Me.T_Total_Mins.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Mins.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Mins.Location = New System.Drawing.Point(10, 41)
        Me.T_Total_Mins.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Mins.Name = "T_Total_Mins"
        Me.T_Total_Mins.Size = New System.Drawing.Size(138, 29)
        Me.T_Total_Mins.TabIndex = 18767
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(56, 358)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(342, 29)
        Me.Label24.TabIndex = 18766
        Me.Label24.Text = "STEP3: Export Item to Stock"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(303, 394)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(173, 24)
        Me.Label23.TabIndex = 18765
        Me.Label23.Text = "Selling Price / PC"
        '
        'T_F_Selling_Price_PC
        '
        Me.T_F_Selling_Price_PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_F_Selling_Price_PC.ForeColor = System.Drawing.Color.Black
        Me.T_F_Selling_Price_PC.Location = New System.Drawing.Point(307, 418)
        Me.T_F_Selling_Price_PC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_F_Selling_Price_PC.Name = "T_F_Selling_Price_PC"
        Me.T_F_Selling_Price_PC.Size = New System.Drawing.Size(177, 29)
        Me.T_F_Selling_Price_PC.TabIndex = 18764
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(62, 394)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 24)
        Me.Label22.TabIndex = 18763
        Me.Label22.Text = "Cost Price / PC"
        '
        'T_F_Cost_Price_PC
        '
        Me.T_F_Cost_Price_PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_F_Cost_Price_PC.ForeColor = System.Drawing.Color.Black
        Me.T_F_Cost_Price_PC.Location = New System.Drawing.Point(62, 418)
        Me.T_F_Cost_Price_PC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_F_Cost_Price_PC.Name = "T_F_Cost_Price_PC"
        Me.T_F_Cost_Price_PC.Size = New System.Drawing.Size(162, 29)
        Me.T_F_Cost_Price_PC.TabIndex = 18762
        '
        'B_Move_Stock
        '
        Me.B_Move_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Move_Stock.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Move_Stock.FlatAppearance.BorderSize = 0
        Me.B_Move_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Move_Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Move_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Move_Stock.Location = New System.Drawing.Point(163, 470)
        Me.B_Move_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Move_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Move_Stock.Name = "B_Move_Stock"
        Me.B_Move_Stock.Size = New System.Drawing.Size(288, 58)
        Me.B_Move_Stock.TabIndex = 18754
        Me.B_Move_Stock.Text = "Save and Move to Stock (Print Barcodes)"
        Me.B_Move_Stock.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(285, 232)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(195, 24)
        Me.Label21.TabIndex = 18761
        Me.Label21.Text = "Gold Weight per PC"
        '
        'T_F_Gold_Weight_Per_PC
        '
        Me.T_F_Gold_Weight_Per_PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_F_Gold_Weight_Per_PC.ForeColor = System.Drawing.Color.Black
        Me.T_F_Gold_Weight_Per_PC.Location = New System.Drawing.Point(285, 256)
        Me.T_F_Gold_Weight_Per_PC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_F_Gold_Weight_Per_PC.Name = "T_F_Gold_Weight_Per_PC"
        Me.T_F_Gold_Weight_Per_PC.Size = New System.Drawing.Size(250, 29)
        Me.T_F_Gold_Weight_Per_PC.TabIndex = 18760
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(285, 150)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(231, 24)
        Me.Label20.TabIndex = 18759
        Me.Label20.Text = "Remaining Gold Weight"
        '
        'T_F_Remaining_Gold_Weight
        '
        Me.T_F_Remaining_Gold_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_F_Remaining_Gold_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_F_Remaining_Gold_Weight.Location = New System.Drawing.Point(285, 174)
        Me.T_F_Remaining_Gold_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_F_Remaining_Gold_Weight.Name = "T_F_Remaining_Gold_Weight"
        Me.T_F_Remaining_Gold_Weight.Size = New System.Drawing.Size(250, 29)
        Me.T_F_Remaining_Gold_Weight.TabIndex = 18758
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(195, 174)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 29)
        Me.Label19.TabIndex = 18757
        Me.Label19.Text = "== >"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(41, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(127, 24)
        Me.Label18.TabIndex = 18756
        Me.Label18.Text = "Total Weight"
        '
        'T_F_Total_Weight
        '
        Me.T_F_Total_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_F_Total_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_F_Total_Weight.Location = New System.Drawing.Point(31, 174)
        Me.T_F_Total_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_F_Total_Weight.Name = "T_F_Total_Weight"
        Me.T_F_Total_Weight.Size = New System.Drawing.Size(157, 29)
        Me.T_F_Total_Weight.TabIndex = 18755
        '
        'B_Close
        '
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1123, 734)
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(238, 58)
        Me.B_Close.TabIndex = 18748
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(245, 734)
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(288, 58)
        Me.B_Save.TabIndex = 18767
        Me.B_Save.Text = "Save && Print"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(22, 681)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(639, 24)
        Me.Label15.TabIndex = 18773
        Me.Label15.Text = "* If Item's cost was defined in Giving process it will be retrieved automatically"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(679, 216)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(129, 24)
        Me.Label17.TabIndex = 18775
        Me.Label17.Text = "Derived Cost"
        '
        'T_Derived_Cost_PC
        '
        Me.T_Derived_Cost_PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Derived_Cost_PC.ForeColor = System.Drawing.Color.Black
        Me.T_Derived_Cost_PC.Location = New System.Drawing.Point(683, 264)
        Me.T_Derived_Cost_PC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Derived_Cost_PC.Name = "T_Derived_Cost_PC"
        Me.T_Derived_Cost_PC.Size = New System.Drawing.Size(131, 29)
        Me.T_Derived_Cost_PC.TabIndex = 18774
        '
        'RB_Stones
        '
        Me.RB_Stones.AutoSize = True
        Me.RB_Stones.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Stones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Stones.Location = New System.Drawing.Point(175, 203)
        Me.RB_Stones.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Stones.Name = "RB_Stones"
        Me.RB_Stones.Size = New System.Drawing.Size(183, 27)
        Me.RB_Stones.TabIndex = 18778
        Me.RB_Stones.Text = "Precious Stones"
        Me.RB_Stones.UseVisualStyleBackColor = True
        '
        'RB_Other_Item
        '
        Me.RB_Other_Item.AutoSize = True
        Me.RB_Other_Item.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Other_Item.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Other_Item.Location = New System.Drawing.Point(369, 203)
        Me.RB_Other_Item.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Other_Item.Name = "RB_Other_Item"
        Me.RB_Other_Item.Size = New System.Drawing.Size(137, 27)
        Me.RB_Other_Item.TabIndex = 18777
        Me.RB_Other_Item.Text = "Other Item"
        Me.RB_Other_Item.UseVisualStyleBackColor = True
        '
        'RB_Gold_Item
        '
        Me.RB_Gold_Item.AutoSize = True
        Me.RB_Gold_Item.Checked = True
        Me.RB_Gold_Item.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Item.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Gold_Item.Location = New System.Drawing.Point(22, 203)
        Me.RB_Gold_Item.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Gold_Item.Name = "RB_Gold_Item"
        Me.RB_Gold_Item.Size = New System.Drawing.Size(127, 27)
        Me.RB_Gold_Item.TabIndex = 18776
        Me.RB_Gold_Item.TabStop = True
        Me.RB_Gold_Item.Text = "Gold Item"
        Me.RB_Gold_Item.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(569, 236)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(75, 24)
        Me.Label25.TabIndex = 18779
        Me.Label25.Text = "Per PC"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(736, 238)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 24)
        Me.Label26.TabIndex = 18780
        Me.Label26.Text = "Per PC"
        '
        'Frm_Operations_Manufacturing_Receiving
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1613, 865)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.RB_Stones)
        Me.Controls.Add(Me.RB_Other_Item)
        Me.Controls.Add(Me.RB_Gold_Item)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T_Derived_Cost_PC)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.P_PROD_2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T_Derived_Weight)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_Description)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.P_PROD1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.T_MO_ID)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Order_Description)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_Worker)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Manufacturing_Receiving"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manufacturing Receiving"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_PROD1.ResumeLayout(False)
        Me.P_PROD1.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_PROD_2.ResumeLayout(False)
        Me.P_PROD_2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_MO_ID As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Order_Description As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_Worker As ComboBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RB_Returning_Items As RadioButton
    Friend WithEvents RB_Receiving_Products As RadioButton
    Friend WithEvents Label10 As Label
    Friend WithEvents T_PCs As TextBox
    Friend WithEvents P_PROD1 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Derived_Weight As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Description As ComboBox
    Friend WithEvents B_Add As Button
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents T_End_Time As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents P_PROD_2 As Panel
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents T_F_Selling_Price_PC As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents T_F_Cost_Price_PC As TextBox
    Friend WithEvents B_Move_Stock As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents T_F_Gold_Weight_Per_PC As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_F_Remaining_Gold_Weight As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_F_Total_Weight As TextBox
    Friend WithEvents B_Close As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents B_Save_Time As Button
    Friend WithEvents T_Start_Time_Derived As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Load_Start_Time As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Labor_Value_Hour As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Total_Labor_PC As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Labor_Cost As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_Mins As TextBox
    Friend WithEvents B_Skip_Time As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Total_Other_Cost As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Total_Other_Cost_Per_PC As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_Derived_Cost_PC As TextBox
    Friend WithEvents RB_Stones As RadioButton
    Friend WithEvents RB_Other_Item As RadioButton
    Friend WithEvents RB_Gold_Item As RadioButton
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
End Class
