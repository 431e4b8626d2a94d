<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Manufacturing_Giving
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Manufacturing_Giving))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Description = New System.Windows.Forms.ComboBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.RB_Other_Item = New System.Windows.Forms.RadioButton()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.RB_Gold_Item = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_Save_Print = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.T_Derived_Weight_18K = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.RB_Giving_Items = New System.Windows.Forms.RadioButton()
        Me.RB_Giving_Products = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.T_MO_ID = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Order_Description = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Worker = New System.Windows.Forms.ComboBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.P_PROD1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Start_Time = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_PCs = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_PC = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RB_Stones = New System.Windows.Forms.RadioButton()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.B_Delete = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.P_PROD1.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(218, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 24)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "Item Description"
        '
        'CB_Description
        '
        Me.CB_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.CB_Description.FormattingEnabled = True
        Me.CB_Description.Location = New System.Drawing.Point(213, 238)
        Me.CB_Description.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Description.Name = "CB_Description"
        Me.CB_Description.Size = New System.Drawing.Size(367, 32)
        Me.CB_Description.TabIndex = 190
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.LightGray
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(14, 309)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1797, 351)
        Me.DG.TabIndex = 197
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "DELETE"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 67
        '
        'RB_Other_Item
        '
        Me.RB_Other_Item.AutoSize = True
        Me.RB_Other_Item.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Other_Item.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Other_Item.Location = New System.Drawing.Point(14, 271)
        Me.RB_Other_Item.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Other_Item.Name = "RB_Other_Item"
        Me.RB_Other_Item.Size = New System.Drawing.Size(137, 27)
        Me.RB_Other_Item.TabIndex = 201
        Me.RB_Other_Item.Text = "Other Item"
        Me.RB_Other_Item.UseVisualStyleBackColor = True
        '
        'T_Weight
        '
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(707, 240)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(134, 29)
        Me.T_Weight.TabIndex = 198
        '
        'RB_Gold_Item
        '
        Me.RB_Gold_Item.AutoSize = True
        Me.RB_Gold_Item.Checked = True
        Me.RB_Gold_Item.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Item.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Gold_Item.Location = New System.Drawing.Point(14, 206)
        Me.RB_Gold_Item.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Gold_Item.Name = "RB_Gold_Item"
        Me.RB_Gold_Item.Size = New System.Drawing.Size(127, 27)
        Me.RB_Gold_Item.TabIndex = 200
        Me.RB_Gold_Item.TabStop = True
        Me.RB_Gold_Item.Text = "Gold Item"
        Me.RB_Gold_Item.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(607, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 24)
        Me.Label1.TabIndex = 196
        Me.Label1.Text = "QTY"
        '
        'T_Qty
        '
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(611, 241)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(66, 29)
        Me.T_Qty.TabIndex = 195
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(711, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 24)
        Me.Label2.TabIndex = 199
        Me.Label2.Text = "Total Weight"
        '
        'B_Add
        '
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.Enabled = False
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1651, 222)
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(159, 58)
        Me.B_Add.TabIndex = 194
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'B_Save_Print
        '
        Me.B_Save_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Print.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Save_Print.FlatAppearance.BorderSize = 0
        Me.B_Save_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Print.ForeColor = System.Drawing.Color.White
        Me.B_Save_Print.Location = New System.Drawing.Point(1328, 695)
        Me.B_Save_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Print.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Save_Print.Name = "B_Save_Print"
        Me.B_Save_Print.Size = New System.Drawing.Size(159, 58)
        Me.B_Save_Print.TabIndex = 18650
        Me.B_Save_Print.Text = "Save && Print"
        Me.B_Save_Print.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(891, 214)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 24)
        Me.Label12.TabIndex = 18652
        Me.Label12.Text = "Stock Type"
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"18K", "14K", "21K", "22K", "24K"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(878, 241)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(141, 32)
        Me.CB_Stock_Type.TabIndex = 18651
        Me.CB_Stock_Type.Text = "18K"
        '
        'T_Derived_Weight_18K
        '
        Me.T_Derived_Weight_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Derived_Weight_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Derived_Weight_18K.Location = New System.Drawing.Point(1048, 240)
        Me.T_Derived_Weight_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Derived_Weight_18K.Name = "T_Derived_Weight_18K"
        Me.T_Derived_Weight_18K.Size = New System.Drawing.Size(215, 29)
        Me.T_Derived_Weight_18K.TabIndex = 18653
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(1048, 217)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(208, 24)
        Me.Label7.TabIndex = 18654
        Me.Label7.Text = "Derived Weight (18K)"
        '
        'RB_Giving_Items
        '
        Me.RB_Giving_Items.AutoSize = True
        Me.RB_Giving_Items.Checked = True
        Me.RB_Giving_Items.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Giving_Items.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Giving_Items.Location = New System.Drawing.Point(171, 46)
        Me.RB_Giving_Items.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Giving_Items.Name = "RB_Giving_Items"
        Me.RB_Giving_Items.Size = New System.Drawing.Size(154, 27)
        Me.RB_Giving_Items.TabIndex = 203
        Me.RB_Giving_Items.TabStop = True
        Me.RB_Giving_Items.Text = "Giving Items"
        Me.RB_Giving_Items.UseVisualStyleBackColor = True
        '
        'RB_Giving_Products
        '
        Me.RB_Giving_Products.AutoSize = True
        Me.RB_Giving_Products.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Giving_Products.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Giving_Products.Location = New System.Drawing.Point(171, 17)
        Me.RB_Giving_Products.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Giving_Products.Name = "RB_Giving_Products"
        Me.RB_Giving_Products.Size = New System.Drawing.Size(182, 27)
        Me.RB_Giving_Products.TabIndex = 202
        Me.RB_Giving_Products.Text = "Giving Products"
        Me.RB_Giving_Products.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Giving_Items)
        Me.GroupBox1.Controls.Add(Me.RB_Giving_Products)
        Me.GroupBox1.Location = New System.Drawing.Point(861, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(417, 89)
        Me.GroupBox1.TabIndex = 18658
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Giving Type"
        '
        'T_MO_ID
        '
        Me.T_MO_ID.Enabled = False
        Me.T_MO_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_MO_ID.ForeColor = System.Drawing.Color.Black
        Me.T_MO_ID.Location = New System.Drawing.Point(376, 39)
        Me.T_MO_ID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_MO_ID.Name = "T_MO_ID"
        Me.T_MO_ID.Size = New System.Drawing.Size(135, 29)
        Me.T_MO_ID.TabIndex = 18663
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(385, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 24)
        Me.Label6.TabIndex = 18664
        Me.Label6.Text = "MO#"
        '
        'T_Order_Description
        '
        Me.T_Order_Description.Enabled = False
        Me.T_Order_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Order_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Order_Description.Location = New System.Drawing.Point(14, 39)
        Me.T_Order_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Order_Description.Name = "T_Order_Description"
        Me.T_Order_Description.Size = New System.Drawing.Size(342, 29)
        Me.T_Order_Description.TabIndex = 18661
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(175, 24)
        Me.Label4.TabIndex = 18662
        Me.Label4.Text = "Order Description"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(547, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 24)
        Me.Label5.TabIndex = 18660
        Me.Label5.Text = "Worker"
        '
        'CB_Worker
        '
        Me.CB_Worker.Enabled = False
        Me.CB_Worker.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.CB_Worker.FormattingEnabled = True
        Me.CB_Worker.Location = New System.Drawing.Point(538, 38)
        Me.CB_Worker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Worker.Name = "CB_Worker"
        Me.CB_Worker.Size = New System.Drawing.Size(278, 32)
        Me.CB_Worker.TabIndex = 18659
        '
        'B_Close
        '
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1631, 695)
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(159, 58)
        Me.B_Close.TabIndex = 18665
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'P_PROD1
        '
        Me.P_PROD1.Controls.Add(Me.Button1)
        Me.P_PROD1.Controls.Add(Me.T_Start_Time)
        Me.P_PROD1.Controls.Add(Me.Label8)
        Me.P_PROD1.Controls.Add(Me.T_PCs)
        Me.P_PROD1.Controls.Add(Me.Label10)
        Me.P_PROD1.Location = New System.Drawing.Point(14, 97)
        Me.P_PROD1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_PROD1.Name = "P_PROD1"
        Me.P_PROD1.Size = New System.Drawing.Size(538, 94)
        Me.P_PROD1.TabIndex = 18666
        Me.P_PROD1.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(362, 22)
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(159, 58)
        Me.Button1.TabIndex = 18768
        Me.Button1.Text = "Save Start Time"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_Start_Time
        '
        Me.T_Start_Time.Enabled = False
        Me.T_Start_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Start_Time.ForeColor = System.Drawing.Color.Black
        Me.T_Start_Time.Location = New System.Drawing.Point(139, 38)
        Me.T_Start_Time.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Start_Time.Name = "T_Start_Time"
        Me.T_Start_Time.Size = New System.Drawing.Size(175, 29)
        Me.T_Start_Time.TabIndex = 18737
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(139, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 24)
        Me.Label8.TabIndex = 18738
        Me.Label8.Text = "Start Time"
        '
        'T_PCs
        '
        Me.T_PCs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PCs.ForeColor = System.Drawing.Color.Black
        Me.T_PCs.Location = New System.Drawing.Point(14, 38)
        Me.T_PCs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_PCs.Name = "T_PCs"
        Me.T_PCs.Size = New System.Drawing.Size(99, 29)
        Me.T_PCs.TabIndex = 18733
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(27, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 24)
        Me.Label10.TabIndex = 18734
        Me.Label10.Text = "# PCs"
        '
        'T_Cost_Price
        '
        Me.T_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price.Location = New System.Drawing.Point(1298, 240)
        Me.T_Cost_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cost_Price.Name = "T_Cost_Price"
        Me.T_Cost_Price.Size = New System.Drawing.Size(134, 29)
        Me.T_Cost_Price.TabIndex = 18667
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1307, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 24)
        Me.Label9.TabIndex = 18668
        Me.Label9.Text = "Cost Price"
        '
        'T_Cost_Price_PC
        '
        Me.T_Cost_Price_PC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Cost_Price_PC.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_PC.Location = New System.Drawing.Point(1464, 242)
        Me.T_Cost_Price_PC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cost_Price_PC.Name = "T_Cost_Price_PC"
        Me.T_Cost_Price_PC.Size = New System.Drawing.Size(156, 29)
        Me.T_Cost_Price_PC.TabIndex = 18669
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(1459, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 24)
        Me.Label11.TabIndex = 18670
        Me.Label11.Text = "Cost Price / PC"
        '
        'RB_Stones
        '
        Me.RB_Stones.AutoSize = True
        Me.RB_Stones.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Stones.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_Stones.Location = New System.Drawing.Point(14, 238)
        Me.RB_Stones.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RB_Stones.Name = "RB_Stones"
        Me.RB_Stones.Size = New System.Drawing.Size(183, 27)
        Me.RB_Stones.TabIndex = 18671
        Me.RB_Stones.Text = "Precious Stones"
        Me.RB_Stones.UseVisualStyleBackColor = True
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1368, 17)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(253, 160)
        Me.PB_Gallery1.TabIndex = 1862
        Me.PB_Gallery1.TabStop = False
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1040, 695)
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(159, 58)
        Me.B_Delete.TabIndex = 18672
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Manufacturing_Giving
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 895)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.RB_Stones)
        Me.Controls.Add(Me.T_Cost_Price_PC)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.T_Cost_Price)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.P_PROD1)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.T_MO_ID)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Order_Description)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_Worker)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.T_Derived_Weight_18K)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.B_Save_Print)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.RB_Other_Item)
        Me.Controls.Add(Me.T_Weight)
        Me.Controls.Add(Me.RB_Gold_Item)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Description)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Operations_Manufacturing_Giving"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manufacturing Giving"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_PROD1.ResumeLayout(False)
        Me.P_PROD1.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents CB_Description As ComboBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents RB_Other_Item As RadioButton
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents RB_Gold_Item As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Add As Button
    Friend WithEvents B_Save_Print As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents T_Derived_Weight_18K As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents RB_Giving_Items As RadioButton
    Friend WithEvents RB_Giving_Products As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents T_MO_ID As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Order_Description As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_Worker As ComboBox
    Friend WithEvents B_Close As Button
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents P_PROD1 As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents T_Start_Time As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_PCs As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Cost_Price As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Cost_Price_PC As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents RB_Stones As RadioButton
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents B_Delete As Button
End Class
