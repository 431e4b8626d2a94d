<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Production_Others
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Others))
        Me.Label99 = New System.Windows.Forms.Label()
        Me.T_Weight_After = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.T_Weight_Before = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.T_Supplier = New System.Windows.Forms.TextBox()
        Me.T_Selling_Charge = New System.Windows.Forms.TextBox()
        Me.BP_Select = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Cost_Charge = New System.Windows.Forms.TextBox()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.L_Type = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.P_Settings = New System.Windows.Forms.Panel()
        Me.L1 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.Label()
        Me.T_Cost_Per_Stone_Secondary = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Cost_Per_Stone = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Number_Stone = New System.Windows.Forms.TextBox()
        Me.CB_Show_Production_Sheet = New System.Windows.Forms.CheckBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Settings.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(225, 136)
        Me.Label99.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(145, 20)
        Me.Label99.TabIndex = 18651
        Me.Label99.Text = "WEIGHT AFTER"
        '
        'T_Weight_After
        '
        Me.T_Weight_After.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_After.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_After.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_After.Location = New System.Drawing.Point(218, 158)
        Me.T_Weight_After.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_After.Name = "T_Weight_After"
        Me.T_Weight_After.Size = New System.Drawing.Size(172, 26)
        Me.T_Weight_After.TabIndex = 18650
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(29, 136)
        Me.Label100.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(158, 20)
        Me.Label100.TabIndex = 18649
        Me.Label100.Text = "WEIGHT BEFORE"
        '
        'T_Weight_Before
        '
        Me.T_Weight_Before.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Before.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Before.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Before.Location = New System.Drawing.Point(32, 158)
        Me.T_Weight_Before.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight_Before.Name = "T_Weight_Before"
        Me.T_Weight_Before.Size = New System.Drawing.Size(177, 26)
        Me.T_Weight_Before.TabIndex = 18648
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(27, 301)
        Me.Label91.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(165, 20)
        Me.Label91.TabIndex = 18647
        Me.Label91.Text = "SELLING CHARGE"
        '
        'T_Supplier
        '
        Me.T_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier.Location = New System.Drawing.Point(31, 68)
        Me.T_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Supplier.Name = "T_Supplier"
        Me.T_Supplier.ReadOnly = True
        Me.T_Supplier.Size = New System.Drawing.Size(358, 26)
        Me.T_Supplier.TabIndex = 18646
        Me.T_Supplier.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Selling_Charge
        '
        Me.T_Selling_Charge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Charge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Charge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Charge.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Charge.Location = New System.Drawing.Point(31, 325)
        Me.T_Selling_Charge.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Selling_Charge.Name = "T_Selling_Charge"
        Me.T_Selling_Charge.Size = New System.Drawing.Size(177, 26)
        Me.T_Selling_Charge.TabIndex = 4
        '
        'BP_Select
        '
        Me.BP_Select.BackColor = System.Drawing.Color.Transparent
        Me.BP_Select.BackgroundImage = CType(resources.GetObject("BP_Select.BackgroundImage"), System.Drawing.Image)
        Me.BP_Select.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Select.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Select.FlatAppearance.BorderSize = 0
        Me.BP_Select.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Select.ForeColor = System.Drawing.Color.Black
        Me.BP_Select.Location = New System.Drawing.Point(399, 59)
        Me.BP_Select.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Select.Name = "BP_Select"
        Me.BP_Select.Size = New System.Drawing.Size(64, 36)
        Me.BP_Select.TabIndex = 18652
        Me.BP_Select.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(27, 220)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 20)
        Me.Label1.TabIndex = 18654
        Me.Label1.Text = "COST CHARGE"
        '
        'T_Cost_Charge
        '
        Me.T_Cost_Charge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Charge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Charge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Charge.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Charge.Location = New System.Drawing.Point(31, 243)
        Me.T_Cost_Charge.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Charge.Name = "T_Cost_Charge"
        Me.T_Cost_Charge.Size = New System.Drawing.Size(177, 26)
        Me.T_Cost_Charge.TabIndex = 3
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(719, 355)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(159, 64)
        Me.B_Save.TabIndex = 6
        Me.B_Save.Text = "SAVE"
        Me.B_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Save.UseCompatibleTextRendering = True
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(896, 355)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(159, 64)
        Me.B_Cancel.TabIndex = 18656
        Me.B_Cancel.Text = "CANCEL"
        Me.B_Cancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Cancel.UseCompatibleTextRendering = True
        Me.B_Cancel.UseVisualStyleBackColor = True
        '
        'L_Type
        '
        Me.L_Type.AutoSize = True
        Me.L_Type.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Type.ForeColor = System.Drawing.Color.Black
        Me.L_Type.Location = New System.Drawing.Point(38, 9)
        Me.L_Type.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Type.Name = "L_Type"
        Me.L_Type.Size = New System.Drawing.Size(55, 20)
        Me.L_Type.TabIndex = 18657
        Me.L_Type.Text = "Type:"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(917, 179)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp.TabIndex = 18674
        Me.DG_Temp.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(559, 204)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.TabIndex = 18676
        Me.Label2.Text = "DESCRIPTION"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(559, 228)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(495, 99)
        Me.T_Description.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(229, 228)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 43)
        Me.Button1.TabIndex = 18677
        Me.Button1.Text = "COPY"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'P_Settings
        '
        Me.P_Settings.Controls.Add(Me.L1)
        Me.P_Settings.Controls.Add(Me.L2)
        Me.P_Settings.Controls.Add(Me.T_Cost_Per_Stone_Secondary)
        Me.P_Settings.Controls.Add(Me.Label4)
        Me.P_Settings.Controls.Add(Me.T_Cost_Per_Stone)
        Me.P_Settings.Controls.Add(Me.Label3)
        Me.P_Settings.Controls.Add(Me.T_Number_Stone)
        Me.P_Settings.Location = New System.Drawing.Point(559, 5)
        Me.P_Settings.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_Settings.Name = "P_Settings"
        Me.P_Settings.Size = New System.Drawing.Size(526, 89)
        Me.P_Settings.TabIndex = 18678
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.ForeColor = System.Drawing.Color.Black
        Me.L1.Location = New System.Drawing.Point(381, 16)
        Me.L1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(101, 20)
        Me.L1.TabIndex = 18685
        Me.L1.Text = "2ND CURR"
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.ForeColor = System.Drawing.Color.Black
        Me.L2.Location = New System.Drawing.Point(363, 36)
        Me.L2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(123, 20)
        Me.L2.TabIndex = 18684
        Me.L2.Text = "COST/STONE"
        '
        'T_Cost_Per_Stone_Secondary
        '
        Me.T_Cost_Per_Stone_Secondary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Per_Stone_Secondary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Per_Stone_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Per_Stone_Secondary.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Per_Stone_Secondary.Location = New System.Drawing.Point(363, 59)
        Me.T_Cost_Per_Stone_Secondary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Per_Stone_Secondary.Name = "T_Cost_Per_Stone_Secondary"
        Me.T_Cost_Per_Stone_Secondary.Size = New System.Drawing.Size(142, 26)
        Me.T_Cost_Per_Stone_Secondary.TabIndex = 18683
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(187, 36)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 20)
        Me.Label4.TabIndex = 18682
        Me.Label4.Text = "COST/STONE"
        '
        'T_Cost_Per_Stone
        '
        Me.T_Cost_Per_Stone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Per_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Per_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Per_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Per_Stone.Location = New System.Drawing.Point(192, 59)
        Me.T_Cost_Per_Stone.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cost_Per_Stone.Name = "T_Cost_Per_Stone"
        Me.T_Cost_Per_Stone.Size = New System.Drawing.Size(150, 26)
        Me.T_Cost_Per_Stone.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 36)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 20)
        Me.Label3.TabIndex = 18680
        Me.Label3.Text = "# STONE"
        '
        'T_Number_Stone
        '
        Me.T_Number_Stone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Number_Stone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Number_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Number_Stone.ForeColor = System.Drawing.Color.Black
        Me.T_Number_Stone.Location = New System.Drawing.Point(15, 59)
        Me.T_Number_Stone.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Number_Stone.Name = "T_Number_Stone"
        Me.T_Number_Stone.Size = New System.Drawing.Size(149, 26)
        Me.T_Number_Stone.TabIndex = 1
        '
        'CB_Show_Production_Sheet
        '
        Me.CB_Show_Production_Sheet.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Production_Sheet.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_Production_Sheet.Checked = True
        Me.CB_Show_Production_Sheet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_Production_Sheet.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Show_Production_Sheet.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Production_Sheet.Location = New System.Drawing.Point(559, 146)
        Me.CB_Show_Production_Sheet.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Show_Production_Sheet.Name = "CB_Show_Production_Sheet"
        Me.CB_Show_Production_Sheet.Size = New System.Drawing.Size(496, 38)
        Me.CB_Show_Production_Sheet.TabIndex = 18679
        Me.CB_Show_Production_Sheet.Text = "SHOW IN PRODUCTION SHEET"
        Me.CB_Show_Production_Sheet.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'CB_Status
        '
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Status.Location = New System.Drawing.Point(559, 374)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(111, 28)
        Me.CB_Status.TabIndex = 18685
        Me.CB_Status.Tag = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(559, 350)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 20)
        Me.Label5.TabIndex = 18686
        Me.Label5.Text = "STATUS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(27, 44)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 20)
        Me.Label6.TabIndex = 18687
        Me.Label6.Text = "SELECT SUPPLIER"
        '
        'Frm_Operations_Production_Others
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1150, 432)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_Status)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB_Show_Production_Sheet)
        Me.Controls.Add(Me.P_Settings)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.L_Type)
        Me.Controls.Add(Me.B_Cancel)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Cost_Charge)
        Me.Controls.Add(Me.BP_Select)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.T_Weight_After)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.T_Weight_Before)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.T_Supplier)
        Me.Controls.Add(Me.T_Selling_Charge)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Name = "Frm_Operations_Production_Others"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Details"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Settings.ResumeLayout(False)
        Me.P_Settings.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BP_Select As System.Windows.Forms.Button
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents T_Weight_After As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents T_Weight_Before As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents T_Supplier As System.Windows.Forms.TextBox
    Friend WithEvents T_Selling_Charge As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Cost_Charge As System.Windows.Forms.TextBox
    Friend WithEvents B_Save As System.Windows.Forms.Button
    Friend WithEvents B_Cancel As System.Windows.Forms.Button
    Friend WithEvents L_Type As System.Windows.Forms.Label
    Friend WithEvents DG_Temp As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_Description As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents P_Settings As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Cost_Per_Stone As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Number_Stone As System.Windows.Forms.TextBox
    Friend WithEvents CB_Show_Production_Sheet As System.Windows.Forms.CheckBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents T_Cost_Per_Stone_Secondary As System.Windows.Forms.TextBox
    Friend WithEvents CB_Status As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
